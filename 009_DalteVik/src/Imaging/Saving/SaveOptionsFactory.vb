' Creates image save options from a format, from a mime type, or from the mime type of a stream
' that is also a file. Only PDF, JPEG and PNG options can be created.
Namespace Imaging.Saving
    Public Class SaveOptionsFactory

        Public Shared Function Create(saveFormat As MELVANIA.Documents.Saving.SaveFormat) As MELVANIA.Documents.Saving.ISaveOptions
            Select Case saveFormat
                Case MELVANIA.Documents.Saving.SaveFormat.Pdf : Return New PdfSaveOptions
                Case MELVANIA.Documents.Saving.SaveFormat.Jpeg : Return New JpegSaveOptions
                Case MELVANIA.Documents.Saving.SaveFormat.Png : Return New PngSaveOptions
                Case Else
                    ' Original and any other format throw here, passing the supported list to the
                    ' exception.
                    Throw New MELVANIA.Documents.Saving.SaveFormatNotSupportedException(saveFormat, SaveOptions.SupportedSaveFormats)
            End Select
        End Function

        ''' <summary>
        ''' instantiate a ISaveOptions with the given mimeType.
        ''' </summary>
        ''' <seealso cref="BS.Documents.MimeTypes"/>
        Public Shared Function CreateByMimeType(mimeType As String) As DalteVik.Imaging.Saving.SaveOptions
            ' The cast holds because every type Create returns derives from the imaging
            ' SaveOptions. A mime type that converts to another format throws inside Create.
            Return DirectCast(Create(MELVANIA.Documents.Saving.SaveFormatConverter.ConvertFromMimeType(mimeType)), DalteVik.Imaging.Saving.SaveOptions)
        End Function

        Public Shared Function Create(image As DalteVik.Imaging.Image, stream As System.IO.Stream) As DalteVik.Imaging.Saving.SaveOptions
            ' Only a stream that also implements IFile carries a mime type. Any other stream
            ' throws SaveFormatNotSupportedException with Original as the format.
            Dim file As MELVANIA.IO.IFile = TryCast(stream, MELVANIA.IO.IFile)
            If file IsNot Nothing Then
                Return CreateByMimeType(file.MimeType)
            Else
                Throw New MELVANIA.Documents.Saving.SaveFormatNotSupportedException(MELVANIA.Documents.Saving.SaveFormat.Original)
            End If
        End Function

    End Class
End Namespace
