' Annotation carrying a mutable list of quadrilaterals.
Namespace Pdf.Annotations

    Public Interface IQuadrilateralAnnotation
        Inherits IAnnotation

        Property Quadrilaterals As IList(Of IQuadrilateral)

    End Interface

End Namespace
