' Supplies the concrete view, table, row and row-view types for ADRSST03 data, which hangs below
' ADRSView.ADRSTable. Each class forwards construction to its BaseTypes counterpart and overrides
' the factory members, so the framework builds these derived types instead of the base ones. The
' table's CreateView picks a view constructor from the runtime type of the parent row. Table
' NewRow passes a fresh ADRSST03Row through InitRow, and the view's NewRow wraps each inner row in
' an ADRSST03RowView. ADRSView's component descriptors read and write single values through an
' ADRSST03View filtered on ADRSCOMPID_VALUEDB.
Imports ObroFen.Common
Imports ObroFen.Data
Namespace PO.ADRS
  Public Class ADRSST03View
    Inherits BaseTypes.PO.ADRS.ADRSST03View

    ''' <summary>
    ''' Unscoped view over a whole table with no parent row; CreateView uses it when parentRow is
    ''' Nothing.
    ''' </summary>
    Public Sub New(mt As ADRSST03Table)
      MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' The four relation constructors scope the view to the child rows of one parent. The parent
    ''' may be an ADRSView row or one of this type's own rows, given either as a row view or as a
    ''' raw table row.
    ''' </summary>
    Public Sub New(parentRow As ADRSView.ADRSRowView, relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As ADRSView.ADRSTable.ADRSRow, relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As ADRSST03RowView, relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As ADRSST03Table.ADRSST03Row, relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' The base view calls this for each inner row, so the rows it hands out are ADRSST03RowView
    ''' instances and not base row views.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New ADRSST03RowView(Me, innerRow)
    End Function

    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(ADRSST03RowView)
      End Get
    End Property

    Public Class ADRSST03Table
      Inherits BaseTypes.PO.ADRS.ADRSST03View.ADRSST03Table

      ''' <summary>
      ''' Used only by Clone, which passes the empty instance to InitClone to be filled.
      ''' </summary>
      Protected Sub New()

      End Sub

      Public Sub New(parentTable As ADRSView.ADRSTable)
        MyBase.New(parentTable)
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New ADRSST03Table())
      End Function

      ''' <summary>
      ''' The child table gets this table as its parent through its constructor; the local is not
      ''' read again.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()
        Dim Z_ADRSCOMPID = New ADRSCOMPIDTable(Me)
      End Sub

      ''' <summary>
      ''' View row types are tested before table row types, and any other parent type falls back to
      ''' the base implementation. With no parent row the relation argument is ignored and an
      ''' unscoped view is returned.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New ADRSST03View(Me)
        ElseIf TypeOf parentRow Is ADRSView.ADRSRowView Then
          Return New ADRSST03View(CType(parentRow, ADRSView.ADRSRowView), parentRelation)
        ElseIf TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then
          Return New ADRSST03View(CType(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
        ElseIf TypeOf parentRow Is ADRSST03RowView Then
          Return New ADRSST03View(CType(parentRow, ADRSST03RowView), parentRelation)
        ElseIf TypeOf parentRow Is ADRSST03Table.ADRSST03Row Then
          Return New ADRSST03View(CType(parentRow, ADRSST03Table.ADRSST03Row), parentRelation)
        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function


      ''' <summary>
      ''' The typed row goes through InitRow, whose result is what callers receive.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New ADRSST03Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(ADRSST03Row)
        End Get
      End Property

      Public Class ADRSST03Row
        Inherits BaseTypes.PO.ADRS.ADRSST03View.ADRSST03Table.ADRSST03Row

        Public Sub New(ByVal table As ADRSST03Table)
          MyBase.New(table)
        End Sub
      End Class
    End Class

    Public Class ADRSST03RowView
      Inherits BaseTypes.PO.ADRS.ADRSST03View.ADRSST03RowView
      Public Sub New(ByVal container As ADRSST03View, ByVal innerRow As ADRSST03Table.ADRSST03Row)
        MyBase.New(container, innerRow)
      End Sub
    End Class

  End Class

End Namespace
