Namespace Pdf
  Partial Public Class Merger(Of T As MergerItem)

    ''' <summary>
    ''' The item's file when it is a PDF already (left to the item), else the file converted to
    ''' PDF (disposed with the result).
    ''' </summary>
    Private Function GetOrCreatePdfItem(item As T) As MELVANIA.Core.Disposable(Of MELVANIA.IO.IFile)
      If MELVANIA.Documents.Mapping.FileTypes.MimeTypes.IsPortableDocumentFormat(item.MimeType) Then
        Return New MELVANIA.Core.Disposable(Of MELVANIA.IO.IFile)(item, False)
      End If
      Return New MELVANIA.Core.Disposable(Of MELVANIA.IO.IFile)(ConvertItem(item), True)
    End Function

  End Class
End Namespace
