' Supplies the concrete view, table, row and row-view types for ADRSST04 data under
' ADRSView.ADRSTable, each forwarding construction to its BaseTypes counterpart. Its factory
' overrides make the framework create these derived types. Views come from the table's CreateView,
' which dispatches on the runtime type of the parent row. Rows come from NewRow, which runs a new
' ADRSST04Row through InitRow, and the view wraps each inner row in an ADRSST04RowView. The
' table's only child is a TXTIDTable.
Imports ObroFen.Common
Imports ObroFen.Data
Namespace PO.ADRS
  Public Class ADRSST04View
    Inherits BaseTypes.PO.ADRS.ADRSST04View


    ''' <summary>
    ''' Unscoped view over the whole table; CreateView returns this form when there is no parent
    ''' row.
    ''' </summary>
    Public Sub New(mt As ADRSST04Table)
      MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' These relation constructors narrow the view to one parent's child rows. The parent can be an
    ''' ADRSView row or an ADRSST04 row, as a row view or as a table row.
    ''' </summary>
    Public Sub New(parentRow As ADRSView.ADRSRowView, relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As ADRSView.ADRSTable.ADRSRow, relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As ADRSST04RowView, relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As ADRSST04Table.ADRSST04Row, relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' Called by the base view for every inner row, so consumers always see ADRSST04RowView
    ''' wrappers.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New ADRSST04RowView(Me, innerRow)
    End Function

    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(ADRSST04RowView)
      End Get
    End Property

    Public Class ADRSST04Table
      Inherits BaseTypes.PO.ADRS.ADRSST04View.ADRSST04Table

      ''' <summary>
      ''' Needed only by Clone: InitClone receives this empty instance and copies the table state
      ''' into it.
      ''' </summary>
      Protected Sub New()

      End Sub

      Public Sub New(parentTable As ADRSView.ADRSTable)
        MyBase.New(parentTable)
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New ADRSST04Table())
      End Function

      ''' <summary>
      ''' Passing Me makes this table the parent of the new TXTIDTable; the local variable is never
      ''' read.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()
        Dim ADRSST04_TXTID = New TXTIDTable(Me)
      End Sub

      ''' <summary>
      ''' Parent types are checked in order, first the view rows and then the table rows. Unknown
      ''' parent types go to the base method. A Nothing parent yields an unscoped view and ignores
      ''' parentRelation.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New ADRSST04View(Me)
        ElseIf TypeOf parentRow Is ADRSView.ADRSRowView Then
          Return New ADRSST04View(CType(parentRow, ADRSView.ADRSRowView), parentRelation)
        ElseIf TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then
          Return New ADRSST04View(CType(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
        ElseIf TypeOf parentRow Is ADRSST04RowView Then
          Return New ADRSST04View(CType(parentRow, ADRSST04RowView), parentRelation)
        ElseIf TypeOf parentRow Is ADRSST04Table.ADRSST04Row Then
          Return New ADRSST04View(CType(parentRow, ADRSST04Table.ADRSST04Row), parentRelation)
        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      ''' <summary>
      ''' The new ADRSST04Row is passed through InitRow, and its result is returned.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New ADRSST04Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(ADRSST04Row)
        End Get
      End Property

      Public Class ADRSST04Row
        Inherits BaseTypes.PO.ADRS.ADRSST04View.ADRSST04Table.ADRSST04Row

        Public Sub New(ByVal table As ADRSST04Table)
          MyBase.New(table)
        End Sub
      End Class
    End Class

    Public Class ADRSST04RowView
      Inherits BaseTypes.PO.ADRS.ADRSST04View.ADRSST04RowView
      Public Sub New(ByVal container As ADRSST04View, ByVal innerRow As ADRSST04Table.ADRSST04Row)
        MyBase.New(container, innerRow)
      End Sub
    End Class
  End Class

End Namespace
