' Form field widget with a settable partial name and a read-only full name.
Namespace Pdf.Forms

    Public Interface IField
        Inherits Annotations.IWidgetAnnotation

        ReadOnly Property FullName As String

        Property PartialName As String

    End Interface

End Namespace
