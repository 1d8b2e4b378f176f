' These types derive from their counterparts in MELVANIA.Connect.Searching and add no behaviour of
' their own. Each constructor passes its arguments straight to the base constructor. The two
' methods on SearchResult forward to the ISearchResultExtensions methods, with the instance as the
' first argument. The Obsolete attributes point callers to the Searching types, while existing
' code built against these names keeps compiling.
Imports System
Imports System.Linq
Imports System.Collections.Generic
Imports MELVANIA.Connect.Searching

''' <summary>
''' The debugger shows an instance as its Key and Value joined by a dash.
''' </summary>
<DebuggerDisplay("{Key} - {Value}")>
<Obsolete("06.05.2022 jdo: Use MELVANIA.Connect.Searching.SearchResult (MELVANIA.Connect.Core.dll) instead!")>
Public Class SearchResult
    Inherits MELVANIA.Connect.Searching.SearchResult

    Public Sub New(context As String, key As String)
        MyBase.New(context, key)
    End Sub

    Public Sub New(context As String, key As String, value As String)
        MyBase.New(context, key, value)
    End Sub

    <Obsolete("06.05.2022 jdo: Use MELVANIA.Connect.Searching.ISearchResultExtensions instead!")>
    Public Function IsExtensionFieldNullOrEmpty(key As String) As Boolean
        Return Searching.ISearchResultExtensions.ISearchResultExtensions.IsExtensionFieldNullOrEmpty(Me, key)
    End Function

    <Obsolete("06.05.2022 jdo: Use MELVANIA.Connect.Searching.ISearchResultExtensions instead!")>
    Public Function TryGetExtensionField(key As String, ByRef result As Searching.ExtendedSearchResultProperty, _
                                         Optional checkIsNullOrEmpty As Boolean = False) As Boolean
        ' result is passed ByRef, so the caller receives whatever the extension method assigns,
        ' together with its Boolean result.
        Return Searching.ISearchResultExtensions.ISearchResultExtensions.TryGetExtensionField(Me, key, result, checkIsNullOrEmpty)
    End Function

    <DebuggerDisplay("{Key} - {Value}")>
    <Obsolete("06.05.2022 jdo: Use MELVANIA.Connect.Searching.ExtendedSearchResultProperty instead!")>
    Public Class ExtendedProperty
        Inherits ExtendedSearchResultProperty

        Public Sub New(key As String, value As Object)
            MyBase.New(key, value)
        End Sub

        Public Sub New(key As String, value As Object, header As String)
            MyBase.New(key, value, header)
        End Sub
    End Class

    <Obsolete("06.05.2022 jdo: Use MELVANIA.Connect.Searching.ExtendedSearchResultPropertyCollection instead!")>
    Public Class ExtendedPropertyCollection
        Inherits ExtendedSearchResultPropertyCollection
    End Class

End Class

<Obsolete("06.05.2022 jdo: Use MELVANIA.Connect.Searching.SearchResult (MELVANIA.Connect.Core.dll) instead!")>
Public Class SearchResultCollection
    Inherits SearchResultCollection(Of ISearchResult)

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(items As IEnumerable(Of ISearchResult))
        ' ToList copies the sequence into a list, because the base constructor takes an IList.
        MyBase.New(items.ToList())
    End Sub

    Public Sub New(items As IList(Of ISearchResult))
        MyBase.New(items)
    End Sub

    ''' <summary>
    ''' Empty is a single shared instance created once for the type.
    ''' </summary>
    Public Shared ReadOnly Empty As New SearchResultCollection

End Class

<Obsolete("06.05.2022 jdo: Use MELVANIA.Connect.Searching.SearchResult (MELVANIA.Connect.Core.dll) instead!")>
Public Class SearchResultCollection(Of TSearchResult As ISearchResult)
    Inherits Searching.SearchResultCollection(Of TSearchResult)

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(items As IList(Of TSearchResult))
        MyBase.New(items)
    End Sub

    ''' <summary>
    ''' The new SearchResult is cast to TSearchResult. When TSearchResult is a type SearchResult
    ''' cannot convert to, the CType throws InvalidCastException.
    ''' </summary>
    Public Overloads Sub Add(context As String, key As String, value As String)
        Dim oSearchResult As ISearchResult = New SearchResult(context, key, value)
        MyBase.Add(CType(oSearchResult, TSearchResult))
    End Sub

End Class
