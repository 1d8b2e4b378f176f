Option Explicit On
Option Strict On

Imports System.Data.DataTable
Imports ObroFen

Imports PatConstants
Imports System.Collections

Public Interface IQeryProvider

    'Der DefaultFilter wird nur überschrieben,also geladen, wenn entweder: NichtReject oder owner=GalbetoView
    'NULL noDefltFltr -> laden
    'False noDefltFltr -> nicht laden
    'True noDefltFltr -> laden

    'geänderte targetfirm und targetcontext aufgrund Startmode der Client (ClientMode nicht verwenden) 
    Sub InitQuery(ByVal targetfirm As String, ByVal targetcontext As String, ByVal querypkey As String _
                  , ByVal menuitem As String _
                  , ByVal rejectchanges As Boolean _
                  , Optional ByVal firstCall As Boolean = False _
                  , Optional params As Hashtable = Nothing _
                  )

    ''' <summary>
    ''' docParams defaults to Nothing and includeListDefinition to False, so by default the list
    ''' definition is not requested.
    ''' </summary>
    Sub GetDirectList(ByVal galbeto As String, ByVal Listpkey As String, ByVal queryPkey As String, Optional ByVal docParams As Hashtable = Nothing, Optional ByVal includeListDefinition As Boolean = False)

    Sub RefreshQueries(ByVal targetfirm As String, ByVal targetcontext As String, ByVal querypkey As String, ByVal menuitem As String)

    Sub ClearFilterCache()

    ''' <summary>
    ''' if pkey is empty, then default row  (row with pkey = "usage")
    ''' is displayed. 
    ''' </summary>
    ''' <param name="galbeto"></param>
    ''' <param name="pkey"></param>
    ''' <param name="callBack"></param>
    ''' <remarks></remarks>
    Sub GetDocument(ByVal galbeto As String, ByVal pkey As String,
   ByVal callBack As Action(Of IDataDocument, enumReturnCode))

    ''' <summary>
    ''' Both GetListing overloads report through the callback, with the document and an
    ''' enumReturnCode, instead of returning a value. Callers must handle failures there.
    ''' </summary>
    Sub GetListing(ByVal galbeto As String, filterName As String, filterCondition As String,
                   ByVal callBack As Action(Of IDataDocument, enumReturnCode))

    ''' <summary>
    ''' This overload takes the filter as a Hashtable plus a list key, instead of a filter name
    ''' and condition string.
    ''' </summary>
    Sub GetListing(galbeto As String, filter As Hashtable, listPkey As String,
                   ByVal callBack As Action(Of IDataDocument, enumReturnCode))
End Interface
