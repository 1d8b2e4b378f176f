' Subclasses the ADRSST01 base types from PO7DataClassLibrary.BaseTypes: a view, its nested table
' and row classes, and a row view that wraps each table row. The table acts as factory. CreateView
' chooses a view constructor from the parent row's runtime type, NewRow builds rows, and
' CreateChildTables places a COMBOBOXDEF table and a COMBOVARFIELD table beneath it. RowType on
' the view and on the table must keep naming the classes that their NewRow methods create.
Namespace PO.ADRS

Public Class ADRSST01View : Inherits PO7DataClassLibrary.BaseTypes.PO.ADRS.ADRSST01View


  ''' <summary>
  ''' View built from the table alone, with no parent row or relation; CreateView uses it when
  ''' parentRow is Nothing.
  ''' </summary>
  Public Sub New(ByVal mt As ADRSST01Table)
    MyBase.New(mt)
  End Sub

  ''' <summary>
  ''' This and the next three overloads take a parent row plus the relation that links it. The
  ''' parent may be a row view or a raw row, of ADRS or of ADRSST01 itself.
  ''' </summary>
  Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As ObroFen.Data.ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As ObroFen.Data.ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As ADRSST01View.ADRSST01RowView, ByVal relation As ObroFen.Data.ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As ADRSST01View.ADRSST01Table.ADRSST01Row, ByVal relation As ObroFen.Data.ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  Public Overrides ReadOnly Property IsGUICompatible() As Boolean
    Get
      Return True
    End Get
  End Property


  ''' <summary>
  ''' Wraps an inner row in an ADRSST01RowView owned by this view. CType throws InvalidCastException
  ''' for any other row class and passes Nothing through unchanged.
  ''' </summary>
  Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
    Return New ADRSST01RowView(Me, CType(innerRow, ADRSST01Table.ADRSST01Row))
  End Function


  Public Overrides ReadOnly Property RowType() As System.Type
    Get
      Return GetType(ADRSST01RowView)
    End Get
  End Property

#Region "ADRSST01Table"

  Public Class ADRSST01Table : Inherits PO7DataClassLibrary.BaseTypes.PO.ADRS.ADRSST01View.ADRSST01Table

    ''' <summary>
    ''' Protected, so only Clone and subclasses can make a table without a parent table.
    ''' </summary>
    Protected Sub New()
    End Sub

    Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
      MyBase.New(parentTable)
    End Sub

    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      ' The copy starts from the parameterless constructor, so it has no parent here; InitClone
      ' receives it and returns the clone.
      Return InitClone(New ADRSST01Table)
    End Function

    Protected Overrides Sub CreateChildTables()
      ' Me becomes the parentTable argument; COMBOBOXDEFTable's public constructor accepts exactly
      ' an ADRSST01Table.
      Dim dummy0 As New COMBOBOXDEFView.COMBOBOXDEFTable(Me)
      Dim dummy1 As New PO7DataClassLibrary.BaseTypes.PO.ADRS.ADRSST01View.COMBOVARFIELDTable(Me)
    End Sub

    Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
      ' Nothing is tested first, which gives a view over the table and ignores parentRelation. An
      ' ADRSRowView, for example, reaches the next branch with the relation passed on. Row types
      ' not listed here fall through to MyBase.CreateView.
      If parentRow Is Nothing Then
        Return New ADRSST01View(Me)
      ElseIf TypeOf parentRow Is ADRSView.ADRSRowView Then
        Return New ADRSST01View(DirectCast(parentRow, ADRSView.ADRSRowView), parentRelation)
      ElseIf TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then
        Return New ADRSST01View(DirectCast(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
      ElseIf TypeOf parentRow Is ADRSST01View.ADRSST01RowView Then
        Return New ADRSST01View(DirectCast(parentRow, ADRSST01View.ADRSST01RowView), parentRelation)
      ElseIf TypeOf parentRow Is ADRSST01View.ADRSST01Table.ADRSST01Row Then
        Return New ADRSST01View(DirectCast(parentRow, ADRSST01View.ADRSST01Table.ADRSST01Row), parentRelation)
      Else
        Return MyBase.CreateView(parentRelation, parentRow)
      End If
    End Function


    ''' <summary>
    ''' Creates a new row in this table.
    ''' </summary>
    ''' <returns>A new row in memory.</returns>
    Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
      Return InitRow(New ADRSST01Row(Me))
    End Function


    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(ADRSST01Row)
      End Get
    End Property

#Region "ADRSST01Row"

    Public Class ADRSST01Row : Inherits PO7DataClassLibrary.BaseTypes.PO.ADRS.ADRSST01View.ADRSST01Table.ADRSST01Row

      ''' <summary>
      ''' Only an ADRSST01Table can own this row, which matches the table's NewRow.
      ''' </summary>
      Public Sub New(ByVal table As ADRSST01Table)
        MyBase.New(table)
      End Sub

    End Class

#End Region

  End Class

#End Region


#Region "ADRSST01RowView"

  Public Class ADRSST01RowView : Inherits PO7DataClassLibrary.BaseTypes.PO.ADRS.ADRSST01View.ADRSST01RowView

    ''' <summary>
    ''' Pairs the container view with the inner table row it wraps; both go straight to the base
    ''' constructor.
    ''' </summary>
    Public Sub New(ByVal container As ADRSST01View, ByVal innerRow As ADRSST01View.ADRSST01Table.ADRSST01Row)
      MyBase.New(container, innerRow)
    End Sub

  End Class

#End Region

End Class

End Namespace
