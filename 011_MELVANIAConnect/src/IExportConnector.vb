''' <summary>
''' A connector that hands out new empty records and tells whether a record exists.
''' </summary>
Public Interface IExportConnector

    Function NewDocument(context As String) As MELVANIA.Data.IDataDocument
    Function ExistsDocument(context As String, id As String) As Boolean
    Function ExistsDocument(doc As MELVANIA.Data.IDocument) As Boolean

End Interface
