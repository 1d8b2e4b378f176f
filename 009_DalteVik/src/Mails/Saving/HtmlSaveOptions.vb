' HTML save options for mail. The constructor fixes the format to Html and passes the object to
' HtmlSaveOptions.SetDefaultValues, and ConvertSaveOptions turns it into Aspose HTML options.
Option Strict On
Option Explicit On
Option Infer Off

Namespace Mails.Saving
    Public Class HtmlSaveOptions
        Inherits SaveOptions
        Implements MELVANIA.Documents.Saving.IHtmlSaveOptions

        Public Sub New()
            MyBase.New(MELVANIA.Documents.Saving.SaveFormat.Html)
            MELVANIA.Documents.Saving.HtmlSaveOptions.SetDefaultValues(Me)
        End Sub

        Protected Overrides Function ConvertSaveOptions() As Object
            ' The conversion starts from Aspose's default HTML options. ExportImagesAsBase64
            ' decides whether resources are embedded, and the formatting flags come from the
            ' overridable GetHtmlFormatOptions.
            Dim saveOptions As Aspose.Email.HtmlSaveOptions = Aspose.Email.SaveOptions.DefaultHtml
            saveOptions.EmbedResources = Me.ExportImagesAsBase64
            saveOptions.HtmlFormatOptions = Me.GetHtmlFormatOptions()
            Return saveOptions
        End Function

        Friend Overridable Function GetHtmlFormatOptions() As Aspose.Email.HtmlFormatOptions
            ' Both flags are combined with Or into one value, and a subclass can override this
            ' method to choose others.
            Return Aspose.Email.HtmlFormatOptions.WriteHeader Or Aspose.Email.HtmlFormatOptions.DisplayAsOutlook
        End Function

        Public Property ExportImagesAsBase64 As Boolean Implements MELVANIA.Documents.Saving.IHtmlSaveOptions.ExportImagesAsBase64

        Public Property ImageFolder As String Implements MELVANIA.Documents.Saving.IHtmlSaveOptions.ImageFolder
    End Class
End Namespace
