' Makes the AKTEST06 view, table, row and row view come out as the derived classes declared here.
' When the table is set up, CreateChildTables hangs three child tables under it, one of which is
' the derived AKTEST06ST01Table. CreateView chooses a constructor from the parent row's runtime
' type: an AKTE row or row view, or a row or row view of this level. The view wraps each inner row
' in an AKTEST06RowView, and each RowType reports the class that the matching NewRow instantiates.
Imports ObroFen.Data

Namespace PO.AKTE

  Public Class AKTEST06View
    Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST06View

    ''' <summary>
    ''' Builds an unparented view over the whole table; this is the result of CreateView when no
    ''' parent row is given.
    ''' </summary>
    Public Sub New(ByVal mt As AKTEST06Table)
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
            ByVal parentRow As AKTEST06View.AKTEST06RowView,
            ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(
            ByVal parentRow As AKTEST06View.AKTEST06Table.AKTEST06Row,
            ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      ' The cast fails with InvalidCastException for any inner row that is not an AKTEST06Row,
      ' which ties this view to rows made by AKTEST06Table.NewRow.
      Return New AKTEST06RowView(Me, DirectCast(innerRow, AKTEST06Table.AKTEST06Row))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(AKTEST06RowView)
      End Get
    End Property

    Public Class AKTEST06Table
      Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST06View.AKTEST06Table

      Protected Sub New()
      End Sub

      Public Sub New(ByVal parentTable As AKTEView.AKTETable)
        MyBase.New(parentTable)
      End Sub

      Public Overrides Function Clone() As ModelTable
        ' Clone goes through the protected empty constructor so the copy is an AKTEST06Table, and
        ' the base InitClone populates it.
        Return MyBase.InitClone(New AKTEST06Table())
      End Function

      Protected Overrides Sub CreateChildTables()
        ' The children are built in this order, each with this table as its parent table. The
        ' first one is the derived class from this namespace, so its rows and views are the
        ' derived AKTEST06ST01 types.
        Dim AKTEST06ST01Table As AKTEST06ST01View.AKTEST06ST01Table = New AKTEST06ST01View.AKTEST06ST01Table(Me)
        Dim AGREEMENTTable As PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST06View.AGREEMENTTable = New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST06View.AGREEMENTTable(Me)
        Dim NAMINGSTATETable As PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST06View.NAMINGSTATETable = New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST06View.NAMINGSTATETable(Me)
      End Sub

      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
        ' The first matching TypeOf wins, and subclasses match too. An AKTERow, for example, takes
        ' the AKTERow constructor, while a parent of an unlisted type is left to
        ' MyBase.CreateView.
        If parentRow Is Nothing Then Return New AKTEST06View(Me)
        If TypeOf parentRow Is AKTEView.AKTERowView Then Return New AKTEST06View(DirectCast(parentRow, AKTEView.AKTERowView), parentRelation)
        If TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then Return New AKTEST06View(DirectCast(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
        If TypeOf parentRow Is AKTEST06View.AKTEST06RowView Then Return New AKTEST06View(DirectCast(parentRow, AKTEST06View.AKTEST06RowView), parentRelation)
        If TypeOf parentRow Is AKTEST06View.AKTEST06Table.AKTEST06Row Then Return New AKTEST06View(DirectCast(parentRow, AKTEST06View.AKTEST06Table.AKTEST06Row), parentRelation)
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        ' Binds the new row to this table, then returns whatever the base InitRow makes of it.
        Return MyBase.InitRow(New AKTEST06Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(AKTEST06Row)
        End Get
      End Property

      Public Class AKTEST06Row
        Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST06View.AKTEST06Table.AKTEST06Row

        Public Sub New(ByVal table As AKTEST06Table)
          MyBase.New(table)
        End Sub

      End Class

    End Class

    Public Class AKTEST06RowView
      Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST06View.AKTEST06RowView

      Public Sub New(ByVal container As AKTEST06View, ByVal innerRow As AKTEST06View.AKTEST06Table.AKTEST06Row)
        MyBase.New(container, innerRow)
      End Sub

    End Class

  End Class

End Namespace
