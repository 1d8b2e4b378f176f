' Maps mime types and file paths to a mail LoadFormat through the shared FileType table, and maps
' a LoadFormat back to a mime type.
Namespace Mails

    Public Class LoadFormatConverter
        Public Shared Function ConvertFromMimeType(mimeType As String) As LoadFormat
            Return ConvertFromFileType(MELVANIA.Documents.Mapping.FileTypes.Types.GetFileTypeByMimeType(mimeType))
        End Function

        Public Shared Function ConvertFromPath(path As String) As LoadFormat
            Return ConvertFromFileType(MELVANIA.Documents.Mapping.FileTypes.Types.GetFileTypeByFilePath(path))
        End Function

        Public Shared Function ConvertFromFileType(fileType As MELVANIA.Documents.Mapping.FileTypes.FileType) As LoadFormat
            ' MSG and OUTLOOK give MSG, MHT and MHTML give MHT, and EMLX gives EMLX. Every other
            ' file type, including unrecognised ones, falls back to EML.
            Select Case fileType
                Case MELVANIA.Documents.Mapping.FileTypes.FileType.MSG, MELVANIA.Documents.Mapping.FileTypes.FileType.OUTLOOK
                    Return LoadFormat.MSG
                Case MELVANIA.Documents.Mapping.FileTypes.FileType.MHT, MELVANIA.Documents.Mapping.FileTypes.FileType.MHTML
                    Return LoadFormat.MHT
                Case MELVANIA.Documents.Mapping.FileTypes.FileType.EMLX
                    Return LoadFormat.EMLX
                Case Else

                    Return LoadFormat.EML
            End Select
        End Function

        Public Shared Function ConvertToMimeType(loadFormat As LoadFormat) As String
            Select Case loadFormat
                Case Mails.LoadFormat.MSG

                    Return "application/vnd.ms-outlook"
                Case Mails.LoadFormat.MHT, Mails.LoadFormat.EMLX

                    ' The extension is built from the enum name, so LoadFormat.EMLX is looked up
                    ' as ".EMLX".
                    Return MELVANIA.Documents.Mapping.FileTypes.Types.GetMimeTypeByExtension("." & loadFormat.ToString)
                Case Else

                    ' EML and any other value map to the generic RFC 822 message type.
                    Return "message/rfc822"
            End Select
        End Function
    End Class
End Namespace
