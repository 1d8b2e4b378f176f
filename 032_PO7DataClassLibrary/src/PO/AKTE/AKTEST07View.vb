' Makes the AKTEST07 view, table, row and row view come out as the derived classes declared here.
' On setup, CreateChildTables creates three child tables, including the derived AKTEST07ST01Table,
' each parented to this table. CreateView picks a view constructor from the parent row's runtime
' type: an AKTE row or row view, or a row or row view of this level. The view wraps each inner
' AKTEST07Row as an AKTEST07RowView, and the RowType properties report the classes that the NewRow
' methods create.
Imports ObroFen.Data

Namespace PO.AKTE

  Public Class AKTEST07View
    Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST07View

    ''' <summary>
    ''' Builds a view over all rows of the table with no parent; CreateView uses this for a Nothing
    ''' parent.
    ''' </summary>
    Public Sub New(ByVal mt As AKTEST07Table)
      MyBase.New(mt)
    End Sub

    Public Sub New(
            ByVal parentRow As AKTEView.AKTERowView,
            ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(
            ByVal parentRow As AKTEView.AKTETable.AKTERow,
            ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(
            ByVal parentRow As AKTEST07View.AKTEST07RowView,
            ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(
            ByVal parentRow As AKTEST07View.AKTEST07Table.AKTEST07Row,
            ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      ' Throws InvalidCastException if the inner row is not an AKTEST07Row, so this view only
      ' works over rows created by AKTEST07Table.
      Return New AKTEST07RowView(Me, DirectCast(innerRow, AKTEST07Table.AKTEST07Row))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(AKTEST07RowView)
      End Get
    End Property

    Public Class AKTEST07Table
      Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST07View.AKTEST07Table

      Protected Sub New()
      End Sub

      Public Sub New(ByVal parentTable As AKTEView.AKTETable)
        MyBase.New(parentTable)
      End Sub

      Public Overrides Function Clone() As ModelTable
        ' The copy is made from the protected empty constructor so it stays an AKTEST07Table, and
        ' the base InitClone populates it.
        Return MyBase.InitClone(New AKTEST07Table())
      End Function

      Protected Overrides Sub CreateChildTables()
        ' Child tables are created in this order, each given this table as parent. The first is
        ' the derived ST01 table, so its views and rows are the derived classes.
        Dim AKTEST07ST01Table As AKTEST07ST01View.AKTEST07ST01Table = New AKTEST07ST01View.AKTEST07ST01Table(Me)
        Dim ADRSIDTable As PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST07View.ADRSIDTable = New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST07View.ADRSIDTable(Me)
        Dim ANSPRECHPARTNERTable As PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST07View.ANSPRECHPARTNERTable = New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST07View.ANSPRECHPARTNERTable(Me)
      End Sub

      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
        ' The first true check returns, and subclasses of a listed type also match. For example,
        ' an AKTEST07RowView parent uses the row-view constructor, while an unlisted type falls to
        ' MyBase.CreateView.
        If parentRow Is Nothing Then Return New AKTEST07View(Me)
        If TypeOf parentRow Is AKTEView.AKTERowView Then Return New AKTEST07View(DirectCast(parentRow, AKTEView.AKTERowView), parentRelation)
        If TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then Return New AKTEST07View(DirectCast(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
        If TypeOf parentRow Is AKTEST07View.AKTEST07RowView Then Return New AKTEST07View(DirectCast(parentRow, AKTEST07View.AKTEST07RowView), parentRelation)
        If TypeOf parentRow Is AKTEST07View.AKTEST07Table.AKTEST07Row Then Return New AKTEST07View(DirectCast(parentRow, AKTEST07View.AKTEST07Table.AKTEST07Row), parentRelation)
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        ' The new row is tied to this table and finished by the base InitRow.
        Return MyBase.InitRow(New AKTEST07Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(AKTEST07Row)
        End Get
      End Property

      Public Class AKTEST07Row
        Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST07View.AKTEST07Table.AKTEST07Row

        Public Sub New(ByVal table As AKTEST07Table)
          MyBase.New(table)
        End Sub

      End Class

    End Class

    Public Class AKTEST07RowView
      Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST07View.AKTEST07RowView

      Public Sub New(ByVal container As AKTEST07View, ByVal innerRow As AKTEST07View.AKTEST07Table.AKTEST07Row)
        MyBase.New(container, innerRow)
      End Sub

    End Class

  End Class

End Namespace
