' Declares a client cache holding plain entries by string key, data documents by firm, context and
' pKey, and model documents and rows by firm and context with an optional pKey. Document reads
' take flags for waiting on loading and for fetching a missing document from the server, and the
' Async overloads hand the model document to a callback instead of returning it. Removal works per
' key, per firm and context pair, or for listed pKeys.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Public Interface ICacheDataProvider
    Function ReadFromCache(ByVal key As String) As Object
    Function RemoveFromCache(ByVal key As String) As Object
    Sub AddToCache(ByVal key As String, ByVal value As Object)
    ''' <summary>
    ''' The default indexer answers whether a key is present, not what is stored; read values with
    ''' ReadFromCache or TryGetValue.
    ''' </summary>
    Default ReadOnly Property CacheContainsKey(ByVal key As String) As Boolean

    Sub AddDocumentToCache(ByVal doc As IDataDocument, Optional ByVal alternativeKey As String = Nothing)
    ''' <summary>
    ''' ParamArray overload for several documents at once; only the single-document overload accepts
    ''' an alternativeKey.
    ''' </summary>
    Sub AddDocumentToCache(ByVal ParamArray docs As IDataDocument())
    Function ReadDocumentFromCache(ByVal firm As String, ByVal context As String, ByVal pkey As String, Optional ByVal readFromServerAndAddIfNotExists As Boolean = False, Optional ByVal waitForLoaded As Boolean = True) As IDataDocument
    Function ReadDocumentsFromCache(ByVal firm As String, ByVal context As String, ByVal readFromServerAndAddIfNotExists As Boolean, ByVal waitForLoaded As Boolean, ByVal ParamArray pkeys As String()) As IDataDocument()
    Sub RemoveDocumentsFromCache(ByVal firm As String, ByVal context As String)
    Sub RemoveDocumentsFromCache(ByVal firm As String, ByVal context As String, ByVal ParamArray pkeys As String())
    ReadOnly Property CacheContainsDocument(ByVal firm As String, ByVal context As String, ByVal pkey As String) As Boolean

    Function ReadModelDocumentFromCache(ByVal firm As String, ByVal context As String, Optional ByVal waitForLoaded As Boolean = True, Optional ByVal asRawData As Boolean = False) As ModelDocument
    Function ReadModelDocumentFromCache(ByVal firm As String, ByVal context As String, ByVal pKey As String, Optional ByVal waitForLoaded As Boolean = True, Optional ByVal asRawData As Boolean = False) As ModelDocument
    Sub ReadModelDocumentFromCacheAsync(ByVal firm As String, ByVal context As String, ByVal loadedCallback As Action(Of ModelDocument), Optional ByVal asRawData As Boolean = False)
    Sub ReadModelDocumentFromCacheAsync(ByVal firm As String, ByVal context As String, ByVal pKey As String, ByVal loadedCallback As Action(Of ModelDocument), Optional ByVal asRawData As Boolean = False)
    ''' <summary>
    ''' getRow picks which row of the cached ModelDocument is returned.
    ''' </summary>
    Function ReadModelRowFromCache(ByVal firm As String, ByVal context As String, ByVal getRow As Func(Of ModelDocument, ModelRowBase), Optional ByVal waitForLoaded As Boolean = True, Optional ByVal asRawData As Boolean = False) As ModelRowBase
    Function ReadModelRowFromCache(ByVal firm As String, ByVal context As String, ByVal pKey As String, ByVal getRow As Func(Of ModelDocument, ModelRowBase), Optional ByVal waitForLoaded As Boolean = True, Optional ByVal asRawData As Boolean = False) As ModelRowBase
    ''' <summary>
    ''' One step past ReadModelRowFromCache: columnName selects the value from the row that getRow
    ''' chose.
    ''' </summary>
    Function ReadValueOfModelRowFromCache(ByVal firm As String, ByVal context As String, ByVal getRow As Func(Of ModelDocument, ModelRowBase), ByVal columnName As String, Optional ByVal waitForLoaded As Boolean = True, Optional ByVal asRawData As Boolean = False) As Object
    Sub RemoveModelDocumentFromCache(ByVal firm As String, ByVal context As String)

    Function ReadGlobalTranslation(ByVal className As String, ByVal getRow As Func(Of ModelDocument, ModelRowBase), Optional ByVal waitForLoaded As Boolean = True) As ModelRowBase
    Sub RemoveGlobalTranslationFromCache(ByVal className As String)

    ''' <summary>
    ''' Typed read that returns success as the Boolean result and the value through the ByRef
    ''' parameter.
    ''' </summary>
    Function TryGetValue(Of T)(ByVal key As String, ByRef value As T) As Boolean
End Interface
