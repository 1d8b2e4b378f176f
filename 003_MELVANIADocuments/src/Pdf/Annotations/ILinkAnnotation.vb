' Link annotation that is also an action and quadrilateral annotation, with a settable URI action
' and a read-only Link string.
Namespace Pdf.Annotations

    Public Interface ILinkAnnotation
        Inherits Annotations.IAnnotation, Annotations.IActionAnnotation, IQuadrilateralAnnotation

        Property UriAction As Actions.IUriAction

        ReadOnly Property Link As String

    End Interface

End Namespace
