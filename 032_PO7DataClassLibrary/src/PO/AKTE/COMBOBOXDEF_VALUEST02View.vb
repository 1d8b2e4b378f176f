' Makes the COMBOBOXDEF_VALUEST02 view, table, row and row view come out as the derived classes
' declared here. Its parent level is COMBOBOXDEF: the public table constructor takes a
' COMBOBOXDEFTable, and views can be parented by a COMBOBOXDEF row or row view, or by a row or row
' view of this level. CreateView selects among these by the parent row's runtime type. The view's
' NewRow wraps inner rows as COMBOBOXDEF_VALUEST02RowView, and each RowType names the class that
' its NewRow creates.
Imports ObroFen.Data

Namespace PO.AKTE

  Public Class COMBOBOXDEF_VALUEST02View
    Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.COMBOBOXDEF_VALUEST02View

    ''' <summary>
    ''' Builds a parentless view over the whole table; this is the view CreateView returns when
    ''' parentRow is Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As COMBOBOXDEF_VALUEST02Table)
      MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' Used when the parent is a row view of the COMBOBOXDEF level rather than its underlying table
    ''' row.
    ''' </summary>
    Public Sub New(
            ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView,
            ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(
            ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow,
            ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(
            ByVal parentRow As COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView,
            ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(
            ByVal parentRow As COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row,
            ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      ' DirectCast throws InvalidCastException for any inner row that is not a
      ' COMBOBOXDEF_VALUEST02Row, so only rows of this table may be wrapped.
      Return New COMBOBOXDEF_VALUEST02RowView(Me, DirectCast(innerRow, COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row))
    End Function

    ''' <summary>
    ''' Kept in step with the class that NewRow above creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(COMBOBOXDEF_VALUEST02RowView)
      End Get
    End Property

    Public Class COMBOBOXDEF_VALUEST02Table
      Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table

      Protected Sub New()
      End Sub

      Public Sub New(ByVal parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
        MyBase.New(parentTable)
      End Sub

      Public Overrides Function Clone() As ModelTable
        ' The protected empty constructor yields an instance of this derived type with no parent
        ' table, and the base InitClone fills it as the copy.
        Return MyBase.InitClone(New COMBOBOXDEF_VALUEST02Table())
      End Function

      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
        ' Branches are tried in order and the first TypeOf match returns, subclasses included. A
        ' COMBOBOXDEFRow parent, for example, takes the second typed branch, and anything unlisted
        ' goes to MyBase.CreateView.
        If parentRow Is Nothing Then Return New COMBOBOXDEF_VALUEST02View(Me)
        If TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then Return New COMBOBOXDEF_VALUEST02View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
        If TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then Return New COMBOBOXDEF_VALUEST02View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
        If TypeOf parentRow Is COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView Then Return New COMBOBOXDEF_VALUEST02View(DirectCast(parentRow, COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView), parentRelation)
        If TypeOf parentRow Is COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row Then Return New COMBOBOXDEF_VALUEST02View(DirectCast(parentRow, COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row), parentRelation)
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        ' The row is created against this table, and the base InitRow's result is returned.
        Return MyBase.InitRow(New COMBOBOXDEF_VALUEST02Row(Me))
      End Function

      ''' <summary>
      ''' Must match the class that NewRow instantiates.
      ''' </summary>
      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(COMBOBOXDEF_VALUEST02Row)
        End Get
      End Property

      Public Class COMBOBOXDEF_VALUEST02Row
        Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row

        Public Sub New(ByVal table As COMBOBOXDEF_VALUEST02Table)
          MyBase.New(table)
        End Sub

      End Class

    End Class

    Public Class COMBOBOXDEF_VALUEST02RowView
      Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView

      Public Sub New(ByVal container As COMBOBOXDEF_VALUEST02View, ByVal innerRow As COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row)
        MyBase.New(container, innerRow)
      End Sub

    End Class

  End Class

End Namespace
