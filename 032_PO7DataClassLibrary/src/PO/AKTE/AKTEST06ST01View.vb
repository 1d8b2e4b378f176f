' Makes the AKTEST06ST01 view, table, row and row view come out as the derived classes declared
' here rather than the base-type classes. A table builds rows through NewRow and copies of itself
' through Clone. CreateView picks a view constructor from the runtime type of the parent row it is
' given: an AKTEST06 row or row view, or a row or row view of this same level. The view's
' protected NewRow wraps each inner table row in an AKTEST06ST01RowView. Each RowType names the
' class that its matching NewRow creates, so the two must change together.
Imports ObroFen.Data

Namespace PO.AKTE

  Public Class AKTEST06ST01View
    Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST06ST01View

    ''' <summary>
    ''' Builds a view over the whole table with no parent row; CreateView takes this path when
    ''' parentRow is Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As AKTEST06ST01Table)
      MyBase.New(mt)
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

    Public Sub New(
            ByVal parentRow As AKTEST06ST01View.AKTEST06ST01RowView,
            ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(
            ByVal parentRow As AKTEST06ST01View.AKTEST06ST01Table.AKTEST06ST01Row,
            ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' DirectCast throws InvalidCastException if the row handed in is not an AKTEST06ST01Row, so
    ''' only rows of this table's derived type may reach this view.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      Return New AKTEST06ST01RowView(Me, DirectCast(innerRow, AKTEST06ST01Table.AKTEST06ST01Row))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(AKTEST06ST01RowView)
      End Get
    End Property

    Public Class AKTEST06ST01Table
      Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST06ST01View.AKTEST06ST01Table

      Protected Sub New()
      End Sub

      Public Sub New(ByVal parentTable As AKTEST06View.AKTEST06Table)
        MyBase.New(parentTable)
      End Sub

      Public Overrides Function Clone() As ModelTable
        ' The protected parameterless constructor gives an empty instance with no parent table,
        ' and the base InitClone fills it, so the copy keeps this derived type.
        Return MyBase.InitClone(New AKTEST06ST01Table())
      End Function

      Protected Overrides Sub CreateChildTables()
        ' The BENLAND child table gets this table as its parent table through its constructor.
        Dim BENLANDTable As PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST06ST01View.BENLANDTable = New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST06ST01View.BENLANDTable(Me)
      End Sub

      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
        ' The checks run top to bottom and the first match wins, and TypeOf also matches
        ' subclasses. An AKTEST06RowView, for example, goes to the row-view constructor, while a
        ' row of any other type falls through to MyBase.CreateView.
        If parentRow Is Nothing Then Return New AKTEST06ST01View(Me)
        If TypeOf parentRow Is AKTEST06View.AKTEST06RowView Then Return New AKTEST06ST01View(DirectCast(parentRow, AKTEST06View.AKTEST06RowView), parentRelation)
        If TypeOf parentRow Is AKTEST06View.AKTEST06Table.AKTEST06Row Then Return New AKTEST06ST01View(DirectCast(parentRow, AKTEST06View.AKTEST06Table.AKTEST06Row), parentRelation)
        If TypeOf parentRow Is AKTEST06ST01View.AKTEST06ST01RowView Then Return New AKTEST06ST01View(DirectCast(parentRow, AKTEST06ST01View.AKTEST06ST01RowView), parentRelation)
        If TypeOf parentRow Is AKTEST06ST01View.AKTEST06ST01Table.AKTEST06ST01Row Then Return New AKTEST06ST01View(DirectCast(parentRow, AKTEST06ST01View.AKTEST06ST01Table.AKTEST06ST01Row), parentRelation)
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        ' The new row is bound to this table before the base InitRow processes it, and InitRow's
        ' result is what callers get.
        Return MyBase.InitRow(New AKTEST06ST01Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(AKTEST06ST01Row)
        End Get
      End Property

      Public Class AKTEST06ST01Row
        Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST06ST01View.AKTEST06ST01Table.AKTEST06ST01Row

        Public Sub New(ByVal table As AKTEST06ST01Table)
          MyBase.New(table)
        End Sub

      End Class

    End Class

    Public Class AKTEST06ST01RowView
      Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST06ST01View.AKTEST06ST01RowView

      Public Sub New(ByVal container As AKTEST06ST01View, ByVal innerRow As AKTEST06ST01View.AKTEST06ST01Table.AKTEST06ST01Row)
        MyBase.New(container, innerRow)
      End Sub

    End Class

  End Class

End Namespace
