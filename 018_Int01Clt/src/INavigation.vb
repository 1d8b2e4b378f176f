''' <summary>
''' Opens a document by pkey and runs a full-text search from a parameter Hashtable and panel.
''' Results arrive through GotFullTextSearchResult with a context, a DataSet and a waiting flag.
''' </summary>
Public Interface INavigation
    Event GotFullTextSearchResult(ByVal sender As INavigation, ByVal e As IFullTextSearchEventArgs)

    Sub OpenDocument(ByVal galbeto As String, ByVal pkey As String)
    ReadOnly Property Firm() As String
	Sub ExecuteFullTextSearch(ByVal htparams As Hashtable, ByVal panel As IViewPanel)


    Interface IFullTextSearchEventArgs
        Property Context() As String
        Property Result() As DataSet
        Property WaitingForResults() As Boolean
    End Interface
End Interface
