''' <summary>
''' Single-method contract that receives search text through DoSearch.
''' </summary>
Public Interface ISearchEngineProvider

    Sub DoSearch(ByVal searchText As String)

End Interface
