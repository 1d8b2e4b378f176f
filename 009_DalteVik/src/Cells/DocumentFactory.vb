' Builds an Aspose.Cells workbook from a file path or a stream by creating a new
' CellsDocumentLoader for each call and passing the load options through unchanged.
Imports Aspose.Cells

Namespace Cells
  Friend Class DocumentFactory
    Friend Shared Function Load(Path As String, loadOptions As Aspose.Cells.LoadOptions) As Workbook
      Return (New Loading.CellsDocumentLoader).LoadDocument(Path, loadOptions)
    End Function
    Friend Shared Function Load(stream As IO.Stream, loadOptions As Aspose.Cells.LoadOptions) As Workbook
      Return (New Loading.CellsDocumentLoader).LoadDocument(stream, loadOptions)
    End Function
  End Class
End Namespace
