' Creates save options for mail messages from a save format, a MIME type or a load format. A MIME
' lookup first resolves the file type so that PDF, MSG and EML get dedicated options, and any
' other type falls back to the save-format path. One overload also checks the message's encodings
' to choose Unicode MSG. Requests the save-format path does not handle end in
' SaveFormatNotSupportedException with the accepted formats.
Option Strict On
Option Explicit On
Option Infer Off

Imports DalteVik.Mails.EncodingExtensions
Imports MELVANIA.Documents.Mapping.FileTypes
Imports MELVANIA.Documents.Saving

Namespace Mails.Saving
    Public Class SaveOptionsFactory

        ''' <summary>
        ''' Handles only Pdf, Html and Mhtml. Original and every other format throw, with
        ''' SaveOptions.SupportedSaveFormats as the expected list.
        ''' </summary>
        Public Shared Function Create(ByVal saveFormat As SaveFormat) As MELVANIA.Documents.Saving.ISaveOptions
            Select Case saveFormat
                Case SaveFormat.Pdf
                    Return New PdfSaveOptions
                Case SaveFormat.Html
                    Return New HtmlSaveOptions
                Case SaveFormat.Mhtml
                    Return New MhtmlSaveOptions
                Case Else
                    Throw New SaveFormatNotSupportedException(saveFormat, SaveOptions.SupportedSaveFormats)
            End Select
        End Function

        ''' <summary>
        ''' Msg and OfficeMsg both give non-Unicode MsgSaveOptions here. The overload that takes the
        ''' message decides between plain and Unicode MSG.
        ''' </summary>
        Public Shared Function CreateByMimeType(ByVal mimeType As String) As MELVANIA.Documents.Saving.ISaveOptions
            Dim fileType As FileType = Types.GetFileTypeItemByMimeType(mimeType).FileType
            Select Case fileType
                Case FileType.Pdf
                    Return New PdfSaveOptions()
                Case FileType.Msg, FileType.OfficeMsg
                    Return New Saving.MsgSaveOptions
                Case FileType.Eml
                    Return New EmlSaveOptions
                Case Else
                    Try
                        ' Other MIME types are converted to a SaveFormat and passed to Create. A
                        ' rejection is rethrown naming the requested MIME type instead of the
                        ' format, and it keeps the expected formats from the first exception.
                        Return Create(MELVANIA.Documents.Saving.SaveFormatConverter.ConvertFromMimeType(mimeType))
                    Catch ex As MELVANIA.Documents.Saving.SaveFormatNotSupportedException
                        Throw New MELVANIA.Documents.Saving.SaveFormatNotSupportedException(mimeType, ex.ExpectedSaveFormats.ToArray())
                    End Try
            End Select
        End Function


        ''' <summary>
        ''' Gets the save options of the given mime type
        ''' </summary>
        ''' <param name="mimeType">Mime type of save options to get</param>
        ''' <returns>Save options of the given mime type</returns>
        ''' <remarks>
        ''' Same as Create but returns the appropriate Msg or Unicode-Msg-Save-Option
        ''' </remarks>
        Public Shared Function CreateByMimeType(ByVal document As MailMessage, ByVal mimeType As String) As MELVANIA.Documents.Saving.ISaveOptions
            ' Differs from the overload above only in the MSG branch.
            Dim fileType As FileType = Types.GetFileTypeItemByMimeType(mimeType).FileType
            Select Case fileType
                Case FileType.Pdf
                    Return New PdfSaveOptions()
                Case FileType.Msg, FileType.OfficeMsg
                    ' Unicode MSG is chosen only when the subject, body and preferred text
                    ' encodings are all Encoding.UTF8. A single non-UTF-8 encoding gives plain
                    ' MsgSaveOptions.
                    If document.IsUnicodeMessage Then
                        Return New MsgUnicodeSaveOptions
                    Else
                        Return New Saving.MsgSaveOptions
                    End If
                Case FileType.Eml
                    Return New EmlSaveOptions
                Case Else
                    Try
                        Return Create(MELVANIA.Documents.Saving.SaveFormatConverter.ConvertFromMimeType(mimeType))
                    Catch ex As MELVANIA.Documents.Saving.SaveFormatNotSupportedException
                        Throw New MELVANIA.Documents.Saving.SaveFormatNotSupportedException(mimeType, ex.ExpectedSaveFormats.ToArray())
                    End Try
            End Select
        End Function

        ''' <summary>
        ''' Only MSG and MHT have options of their own, and every other load format is saved as EML.
        ''' </summary>
        Public Shared Function CreateByLoadFormat(ByVal loadFormat As LoadFormat) As MELVANIA.Documents.Saving.ISaveOptions
            Select Case loadFormat
                Case LoadFormat.MSG
                    Return New MsgSaveOptions()
                Case LoadFormat.MHT
                    Return New MhtmlSaveOptions()
                Case Else
                    Return New EmlSaveOptions()
            End Select
        End Function
    End Class
End Namespace
