' Makes the AKTEST07ST01 view, table, row and row view come out as the derived classes declared
' here. The table creates rows with NewRow and copies with Clone, and CreateChildTables attaches a
' PERSFNCT child table. CreateView maps the parent row's runtime type to a view constructor: an
' AKTEST07 row or row view, or a row or row view of this level. The view's NewRow wraps inner rows
' as AKTEST07ST01RowView, which matches its RowType.
Imports ObroFen.Data

Namespace PO.AKTE

  Public Class AKTEST07ST01View
    Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST07ST01View

    ''' <summary>
    ''' Builds a view over the entire table without a parent row; CreateView returns this form when
    ''' parentRow is Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As AKTEST07ST01Table)
      MyBase.New(mt)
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

    Public Sub New(
            ByVal parentRow As AKTEST07ST01View.AKTEST07ST01RowView,
            ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(
            ByVal parentRow As AKTEST07ST01View.AKTEST07ST01Table.AKTEST07ST01Row,
            ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      ' The DirectCast accepts only AKTEST07ST01Row instances and throws InvalidCastException for
      ' any other row type.
      Return New AKTEST07ST01RowView(Me, DirectCast(innerRow, AKTEST07ST01Table.AKTEST07ST01Row))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(AKTEST07ST01RowView)
      End Get
    End Property

    Public Class AKTEST07ST01Table
      Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST07ST01View.AKTEST07ST01Table

      Protected Sub New()
      End Sub

      Public Sub New(ByVal parentTable As AKTEST07View.AKTEST07Table)
        MyBase.New(parentTable)
      End Sub

      Public Overrides Function Clone() As ModelTable
        ' The empty protected constructor produces a parentless instance of this derived type, and
        ' the base InitClone fills it as the copy.
        Return MyBase.InitClone(New AKTEST07ST01Table())
      End Function

      Protected Overrides Sub CreateChildTables()
        ' The PERSFNCT child table receives this table as its parent table.
        Dim PERSFNCTTable As PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST07ST01View.PERSFNCTTable = New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST07ST01View.PERSFNCTTable(Me)
      End Sub

      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
        ' Tests are ordered and the first true one returns, and TypeOf also accepts subclasses. An
        ' AKTEST07ST01Row parent, for example, reaches the last typed branch, while an unlisted
        ' type goes to MyBase.CreateView.
        If parentRow Is Nothing Then Return New AKTEST07ST01View(Me)
        If TypeOf parentRow Is AKTEST07View.AKTEST07RowView Then Return New AKTEST07ST01View(DirectCast(parentRow, AKTEST07View.AKTEST07RowView), parentRelation)
        If TypeOf parentRow Is AKTEST07View.AKTEST07Table.AKTEST07Row Then Return New AKTEST07ST01View(DirectCast(parentRow, AKTEST07View.AKTEST07Table.AKTEST07Row), parentRelation)
        If TypeOf parentRow Is AKTEST07ST01View.AKTEST07ST01RowView Then Return New AKTEST07ST01View(DirectCast(parentRow, AKTEST07ST01View.AKTEST07ST01RowView), parentRelation)
        If TypeOf parentRow Is AKTEST07ST01View.AKTEST07ST01Table.AKTEST07ST01Row Then Return New AKTEST07ST01View(DirectCast(parentRow, AKTEST07ST01View.AKTEST07ST01Table.AKTEST07ST01Row), parentRelation)
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        ' The row is constructed against this table and then passed through the base InitRow,
        ' whose result is returned.
        Return MyBase.InitRow(New AKTEST07ST01Row(Me))
      End Function

      ''' <summary>
      ''' Must name the same class that NewRow instantiates above.
      ''' </summary>
      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(AKTEST07ST01Row)
        End Get
      End Property

      Public Class AKTEST07ST01Row
        Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST07ST01View.AKTEST07ST01Table.AKTEST07ST01Row

        Public Sub New(ByVal table As AKTEST07ST01Table)
          MyBase.New(table)
        End Sub

      End Class

    End Class

    Public Class AKTEST07ST01RowView
      Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST07ST01View.AKTEST07ST01RowView

      Public Sub New(ByVal container As AKTEST07ST01View, ByVal innerRow As AKTEST07ST01View.AKTEST07ST01Table.AKTEST07ST01Row)
        MyBase.New(container, innerRow)
      End Sub

    End Class

  End Class

End Namespace
