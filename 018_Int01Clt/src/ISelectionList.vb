' Combines IQueryDataProvider and ISelectedDataProvider with membership checks, selection by key,
' key list or direction, moving to the previous or next item, access to the list document, and
' removal by key. Several members have overloads that also take an IListContextView.
Option Explicit On
Option Strict On

Imports PatConstants

Public Interface ISelectionList
    Inherits IQueryDataProvider, ISelectedDataProvider

#Region "Query"
    ''' <summary>
    ''' Check if Listitem is selected
    ''' </summary>
    ''' <param name="pkey">Primary key</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function ContainsItem(ByVal pkey As String) As Boolean
    Function ContainsItem(ByVal cv As IListContextView, ByVal pkey As String) As Boolean

#End Region 'Query

#Region "Select"

    Function SelectItems(ByVal pkeys As String) As Boolean

Function SelectItem(ByVal pkey As String) As Boolean
''' <summary>
''' bringToFront defaults to True, so a caller must pass False explicitly to select without bringing
''' the list forward.
''' </summary>
Function SelectItem(ByVal cv As IListContextView, ByVal pkey As String, Optional ByVal bringToFront As Boolean = True) As Boolean

''' <summary>
''' returnToLastIndex defaults to False.
''' </summary>
Function SelectListItem(ByVal direction As enumListPnlItemSelection, Optional returnToLastIndex As Boolean = False) As Boolean

    Function SelectPrevious() As Boolean

    Function SelectNext() As Boolean

    Function ListDocument() As IListDocument

#End Region 'Select

    'Remove selected items after copy/cut/paste from list
    Function RemoveItem(ByVal PKey As String) As Boolean

End Interface
