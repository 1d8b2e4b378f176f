' Extends IDataDocument with the data behind a query: possible filters and lists as DataTables
' with matching DataView properties, field-info lists per target context, and add and update
' methods for filters and lists. Change events are declared in a second Partial block of the same
' interface.
Option Explicit On
Option Strict On

Imports System.Collections

Imports System.Data
Imports System.Windows.Forms

Imports ObroFen
Imports PatConstants

Public Interface IQery
    Inherits IDataDocument

#Region "Implementation"

    Sub RefreshValueList()

    ''' <summary>
    ''' The target IViewPanel and a Hashtable of parameters travel with the context and key.
    ''' </summary>
    Sub DocumentRequest(ByVal context As String, ByVal pkey As String, ByVal view As IViewPanel, ByVal htParams As Hashtable)

#End Region 'Implementation

#Region "Properties"

    Property FilterRowsFieldinfoList() As DataTable

    Property PossibleFilter() As DataTable
    Property PossibleLists() As DataTable
    ReadOnly Property PossibleFilterView() As DataView
    ReadOnly Property PossibleListsView() As DataView


    Function GetFieldInfoList(ByVal targetcontext As String) As DataTable

    ReadOnly Property HideFiltListSelection() As Boolean
    ReadOnly Property UserId() As String
    Property SelectedListPKey() As String

#End Region 'Properties

    Sub AddPossibleFilter(ByVal pkey As String, ByVal desc As String, ByVal userid As String)
    ''' <summary>
    ''' Only the filter update has an addIfMissing flag, which defaults to False; UpdatePossibleList
    ''' offers no such option.
    ''' </summary>
    Sub UpdatePossibleFilter(ByVal pkey As String, ByVal desc As String, ByVal userid As String, Optional ByVal addIfMissing As Boolean = False)
    Sub AddPossibleList(ByVal pkey As String, ByVal desc As String)
    Sub UpdatePossibleList(ByVal pkey As String, ByVal desc As String)

End Interface

#Region "Eventhandlers"
Partial Public Interface IQery

    ''' <summary>
    ''' VB merges this Partial declaration with the IQery block above into one interface, so
    ''' implementers must provide these events as well.
    ''' </summary>
    Event PossibleFilterChanged(ByVal sender As Object, ByVal e As EventArgs)
    Event PossibleListsChanged(ByVal sender As Object, ByVal e As EventArgs)
End Interface

#End Region '#Eventhandlers
