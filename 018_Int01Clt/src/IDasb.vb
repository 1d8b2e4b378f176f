''' <summary>
''' Query contract over model documents: a filter string and context yield a DataTable, a query
''' document or a list document, with optional Hashtable parameters; it also opens documents by pKey
''' and starts workflows by id.
''' </summary>
Public Interface IDasb
    Inherits IModelDocumentProvider

    Function GetListFromModalQuery(ByVal filtdat As String, ByVal Context As String, Optional ByVal htParams As Hashtable = Nothing) As DataTable
    Function GetQeryDocument(ByVal galbeto As String, ByVal qeryPkey As String) As IDataDocument
    Function DoQuery4ListDocument(ByVal filtdat As String, ByVal Context As String, Optional ByVal htParams As Hashtable = Nothing, Optional ByVal Filter As DataTable = Nothing) As IListDocument
    Sub OpenDocument(ByVal galbeto As String, ByVal pkey As String, Optional ByVal params As Hashtable = Nothing)
    Sub StartWorkflow(ByVal workFlowId As String, ByVal params As Hashtable)
End Interface
