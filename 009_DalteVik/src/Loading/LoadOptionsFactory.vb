' Builds the load options object that fits a file's type. Lookups by path and by MIME type both
' resolve to a FileType, and Create maps that to its generic family. It then returns that family's
' own LoadOptions class, passing in a load format converted from the exact file type for every
' family except Pdf. A family with no branch throws NotSupportedException.
Imports MELVANIA.Documents.Loading
Imports MELVANIA.Documents.Mapping
Namespace Loading
Public Class LoadOptionsFactory

  Public Shared Function CreateByPath(ByVal path As String) As ILoadOptions
    Return Create(FileTypes.Types.GetFileTypeByFilePath(path))
  End Function

  Public Shared Function CreateByMimeType(ByVal mimeType As String) As ILoadOptions
    Return Create(FileTypes.Types.GetFileTypeByMimeType(mimeType))
  End Function

  Public Shared Function Create(ByVal fileType As FileTypes.FileType) As ILoadOptions

    Select Case FileTypes.Types.GetGenericType(fileType)
      Case FileTypes.GenericType.Pdf
        ' The Pdf options take no load format, so the exact file type is not passed on here.
        Return New DalteVik.Pdf.LoadOptions()

      Case FileTypes.GenericType.Words
        Return New DalteVik.Words.LoadOptions(Words.LoadFormatConverter.ConvertFromFileType(fileType))

      Case FileTypes.GenericType.Cells
        Return New Cells.LoadOptions(Cells.LoadFormatConverter.ConvertFromFileType(fileType))

      Case FileTypes.GenericType.Slides
        Return New Slides.LoadOptions(Slides.LoadFormatConverter.ConvertFromFileType(fileType))

      Case FileTypes.GenericType.Mails
        Return New Mails.Loading.LoadOptions(Mails.LoadFormatConverter.ConvertFromFileType(fileType))

      ' Generic types that have no branch above, such as Text, Html or Imaging, end up here.
      Case Else
        Throw New NotSupportedException()
    End Select
  End Function


End Class
End Namespace
