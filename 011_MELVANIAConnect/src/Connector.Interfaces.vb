Partial Public Class Connector
    Implements IImportConnector, IExportConnector, Connector.IDocumentDataSource, MELVANIA.Data.IDocumentContext

    ''' <summary>
    ''' A source of records that can be deleted by context and id.
    ''' </summary>
    Public Interface IDocumentDataSource
        Sub DeleteDocument(context As String, id As String)
    End Interface

End Class
