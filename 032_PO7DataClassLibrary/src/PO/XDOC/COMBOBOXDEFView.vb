' Puts concrete view, table, row and row-view classes for the COMBOBOXDEF level of the XDOC model
' on top of the generated classes in PO7DataClassLibrary.BaseTypes. The table sits under an
' XDOCST04 table and builds three COMBOBOXDEF_VALUEST tables below itself. Rows flow in a fixed
' pairing: the table's NewRow makes raw COMBOBOXDEFRow objects, and the view's NewRow wraps each
' one in a COMBOBOXDEFRowView. CreateView picks a view constructor from the runtime type of the
' parent row.
Namespace PO.XDOC
  Public Class COMBOBOXDEFView
    Inherits PO7DataClassLibrary.BaseTypes.PO.XDOC.COMBOBOXDEFView
    ''' <summary>
    ''' Builds a view over the whole table with no parent row; CreateView takes this path when it
    ''' receives Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As COMBOBOXDEFTable)
      MyBase.New(mt)
    End Sub
    ''' <summary>
    ''' The parent-row constructors come in pairs, one for the row-view wrapper and one for the raw
    ''' row, so callers can pass either form; each hands the relation to the base unchanged.
    ''' </summary>
    Public Sub New(ByVal parentRow As XDOCST04View.XDOCST04RowView,
                   ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As XDOCST04View.XDOCST04Table.XDOCST04Row,
                   ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    ''' <summary>
    ''' A COMBOBOXDEF row is accepted as parent too, so a view at this level can be opened under a
    ''' row of its own type.
    ''' </summary>
    Public Sub New(ByVal parentRow As COMBOBOXDEFRowView,
                   ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As COMBOBOXDEFTable.COMBOBOXDEFRow,
                   ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property
    ''' <summary>
    ''' The ModelRowBase argument is converted implicitly to COMBOBOXDEFTable.COMBOBOXDEFRow here,
    ''' so an inner row of any other type raises a cast error at run time.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New COMBOBOXDEFRowView(Me, innerRow)
    End Function
    ''' <summary>
    ''' Matches the wrapper class that NewRow creates above.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(COMBOBOXDEFRowView)
      End Get
    End Property


    Public Class COMBOBOXDEFTable
      Inherits PO7DataClassLibrary.BaseTypes.PO.XDOC.COMBOBOXDEFView.COMBOBOXDEFTable

      ''' <summary>
      ''' Creates a table with no parent table; Clone is its only caller in this class.
      ''' </summary>
      Protected Sub New()
      End Sub

      Public Sub New(ByVal parentTable As XDOCST04View.XDOCST04Table)
        MyBase.New(parentTable)
      End Sub

      Public Overloads Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New COMBOBOXDEFTable)
      End Function

      ''' <summary>
      ''' Each child table is constructed with this table as its parent argument.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()
        Dim comboboxdef_valuest00Table As New COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table(Me)
        Dim comboboxdef_valuest01Table As New COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table(Me)
        Dim comboboxdef_valuest02Table As New COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table(Me)
      End Sub
      ''' <summary>
      ''' Tests the parent row's runtime type in a fixed order and calls the matching typed
      ''' constructor. For example, a raw XDOCST04Row fails the row-view test and is handled by the
      ''' next branch.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        If (parentRow Is Nothing) Then
          Return New COMBOBOXDEFView(Me)
        ElseIf (TypeOf (parentRow) Is XDOCST04View.XDOCST04RowView) Then
          Return New COMBOBOXDEFView(CType(parentRow, XDOCST04View.XDOCST04RowView), parentRelation)
        ElseIf (TypeOf (parentRow) Is XDOCST04View.XDOCST04Table.XDOCST04Row) Then
          Return New COMBOBOXDEFView(CType(parentRow, XDOCST04View.XDOCST04Table.XDOCST04Row), parentRelation)
        ElseIf (TypeOf (parentRow) Is COMBOBOXDEFRowView) Then
          Return New COMBOBOXDEFView(CType(parentRow, COMBOBOXDEFRowView), parentRelation)
        ElseIf (TypeOf (parentRow) Is COMBOBOXDEFTable.COMBOBOXDEFRow) Then
          Return New COMBOBOXDEFView(CType(parentRow, COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
        End If
        ' Any parent row that is not one of the four types above is handled by the base
        ' implementation.
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function
      ''' <summary>
      ''' The row is created for this table and then passed through InitRow before it is returned.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New COMBOBOXDEFRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(COMBOBOXDEFRow)
        End Get
      End Property

      Public Class COMBOBOXDEFRow
        Inherits PO7DataClassLibrary.BaseTypes.PO.XDOC.COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow

        Public Sub New(ByVal table As COMBOBOXDEFTable)
          MyBase.New(table)
        End Sub
      End Class

    End Class
    Public Class COMBOBOXDEFRowView
      Inherits PO7DataClassLibrary.BaseTypes.PO.XDOC.COMBOBOXDEFView.COMBOBOXDEFRowView


      Public Sub New(ByVal container As COMBOBOXDEFView, ByVal innerRow As COMBOBOXDEFTable.COMBOBOXDEFRow)
        MyBase.New(container, innerRow)
      End Sub

    End Class
  End Class
End Namespace
