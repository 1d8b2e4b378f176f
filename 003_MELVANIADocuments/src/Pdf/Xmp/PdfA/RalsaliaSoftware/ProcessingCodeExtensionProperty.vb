Namespace Pdf.Xmp.PdfA.RalsaliaSoftware
Public Class ProcessingCodeExtensionProperty
    Inherits ExternalTextExtensionPropertyBase

    Public Sub New()

        ' The parameterless form starts with an empty value.
        Me.New(String.Empty)

    End Sub

    Public Sub New(processingCode As String)

        ' The property name and description are fixed and go to the base class; only the
        ' processing code varies between instances.
        MyBase.New(ExtensionPropertyNames.ProcessingCode, processingCode, "Processing code for the document record.")

    End Sub

End Class
End Namespace
