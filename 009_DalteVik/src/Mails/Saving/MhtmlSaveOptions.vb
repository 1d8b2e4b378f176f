' MHTML save options for mail. The constructor passes the object to
' HtmlSaveOptions.SetDefaultValues, and each conversion returns a fresh Aspose MhtSaveOptions with
' library defaults.
Option Strict On
Option Explicit On
Option Infer Off

Namespace Mails.Saving
    Public Class MhtmlSaveOptions
        Inherits SaveOptions
        Implements MELVANIA.Documents.Saving.IHtmlSaveOptions

        Public Sub New()
            MELVANIA.Documents.Saving.HtmlSaveOptions.SetDefaultValues(Me)
        End Sub

        Protected Overrides Function ConvertSaveOptions() As Object
            Return New Aspose.Email.MhtSaveOptions()
        End Function

        Public Property ExportImagesAsBase64 As Boolean Implements MELVANIA.Documents.Saving.IHtmlSaveOptions.ExportImagesAsBase64

        Public Property ImageFolder As String Implements MELVANIA.Documents.Saving.IHtmlSaveOptions.ImageFolder
    End Class
End Namespace
