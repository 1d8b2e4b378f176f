' Base class for mail save options. It defaults to Html and accepts only Original, Pdf, Html and
' Mhtml.
Option Strict On
Option Explicit On
Option Infer Off

Imports MELVANIA.Documents.Saving

Namespace Mails.Saving
    Public Class SaveOptions
        Inherits DalteVik.SaveOptions

        Friend Sub New()
            MyBase.New(SaveFormat.Html)
        End Sub

        Friend Sub New(ByVal saveFormat As SaveFormat)
            MyBase.New(saveFormat)
        End Sub

        Public Shared ReadOnly Property SupportedSaveFormats As MELVANIA.Documents.Saving.SaveFormat() = {SaveFormat.Original, SaveFormat.Pdf, SaveFormat.Html, SaveFormat.Mhtml}

        Protected Overrides Sub VerifySaveFormat(ByVal saveFormat As SaveFormat)
            MELVANIA.Documents.Saving.SaveOptions.VerifySaveFormat(saveFormat, SaveOptions.SupportedSaveFormats)
        End Sub

        ''' <summary>
        ''' Delegates to SaveOptionsFactory.Create. Original has no case there and raises
        ''' SaveFormatNotSupportedException, and OriginalSaveOptions supplies its own override of
        ''' this method.
        ''' </summary>
        Protected Overrides Function ConvertSaveOptions() As Object
            Return SaveOptionsFactory.Create(MyBase.SaveFormat).ConvertSaveOptions()
        End Function
    End Class
End Namespace
