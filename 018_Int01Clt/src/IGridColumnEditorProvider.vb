''' <summary>
''' Single member exports a table to a CSV file at the given path.
''' </summary>
Public Interface IGridColumnEditorProvider
    Sub tableToCSV(ByVal Path As String)
End Interface
