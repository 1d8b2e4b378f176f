' Defines the plain-text save options base, its factory and its verifier, all limited to PDF and
' HTML output through one shared list of formats.
Imports MELVANIA.Documents
Imports MELVANIA.Documents.Saving

Namespace Text.Saving
Public Class SaveOptions
    Inherits MELVANIA.Documents.Saving.SaveOptions

#Region "Save Formats"
    ''' <summary>
    ''' The verifier check below and the factory both read this single list, so adding a format here
    ''' changes both.
    ''' </summary>
    Public Shared ReadOnly Property SupportedSaveFormats As SaveFormat() = {SaveFormat.Pdf,
                                                                            SaveFormat.Html}

    Protected Overrides Sub VerifySaveFormat(saveFormat As SaveFormat)

        MELVANIA.Documents.Saving.SaveOptions.VerifySaveFormat(saveFormat, SupportedSaveFormats)

    End Sub
#End Region

    Public Sub New(saveFormat As SaveFormat)

        MyBase.New(saveFormat)

    End Sub

    ''' <summary>
    ''' The format is turned into a MIME type, the factory builds the concrete options for it, and
    ''' that object's conversion is returned. A base instance created for PDF therefore converts
    ''' like the concrete PDF subclass.
    ''' </summary>
    Protected Overrides Function ConvertSaveOptions() As Object

        With CType(New SaveOptionsFactory, ISaveOptionsFactory)

            Return .Create(MELVANIA.Documents.Saving.SaveFormatConverter.ConvertToMimeType(SaveFormat)).ConvertSaveOptions

        End With

    End Function

End Class

Public Class SaveOptionsFactory
    Inherits SaveOptionsFactoryBase

    Protected Overrides Function GetSupportedSaveFormats() As IEnumerable(Of SaveFormat)

        Return SaveOptions.SupportedSaveFormats

    End Function

    Protected Overrides Function CreatePdfSaveOptions() As IPdfSaveOptions

        Return New PdfSaveOptions

    End Function

    Protected Overrides Function CreateHtmlSaveOptions() As IHtmlSaveOptions

        Return New HtmlSaveOptions

    End Function

End Class

Public Class SaveOptionsVerifier
    Inherits SaveOptionsVerifierBase(Of SaveOptions)

    Public Sub New(saveOptionsFactory As ISaveOptionsFactory)

        ' Verification goes through a converter built over the given factory.
        MyBase.New(New SaveOptionsConverter(saveOptionsFactory))

    End Sub

End Class
End Namespace
