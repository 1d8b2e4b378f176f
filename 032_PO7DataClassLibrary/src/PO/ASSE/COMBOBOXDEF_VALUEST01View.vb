' Fills in the VALUEST01 level with concrete view, table, row and row-view classes, each a thin
' subclass that forwards its constructor arguments to BaseTypes. A COMBOBOXDEF_VALUEST01Table is
' one of the tables a COMBOBOXDEFTable creates beneath itself. It adds no child tables of its own
' here. CreateView maps a parent row to a view constructor by run-time type, and the view presents
' each table row through a COMBOBOXDEF_VALUEST01RowView.
Imports ObroFen.Data


Namespace PO.ASSE


  Public Class COMBOBOXDEF_VALUEST01View
    Inherits PO7DataClassLibrary.BaseTypes.PO.ASSE.COMBOBOXDEF_VALUEST01View


    ''' <summary>
    ''' Used when there is no parent row, so the view covers the table as a whole.
    ''' </summary>
    Public Sub New(ByVal mt As COMBOBOXDEF_VALUEST01Table)
      MyBase.New(mt)
    End Sub


    ''' <summary>
    ''' A view limited by relation to one COMBOBOXDEF parent, which may arrive as a row view or as a
    ''' plain table row.
    ''' </summary>
    Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Overloads Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property


    ''' <summary>
    ''' A VALUEST01 row can also serve as the parent, nesting one VALUEST01 view under a row of the
    ''' same table.
    ''' </summary>
    Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST01RowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    ''' <summary>
    ''' Rows from any table other than COMBOBOXDEF_VALUEST01Table make the DirectCast throw
    ''' InvalidCastException, so no row view is created for them.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView(Me, DirectCast(innerRow, COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(COMBOBOXDEF_VALUEST01RowView)
      End Get
    End Property
    Public Class COMBOBOXDEF_VALUEST01Table
      Inherits PO7DataClassLibrary.BaseTypes.PO.ASSE.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table
      Protected Sub New()
        MyBase.New()
      End Sub
      Public Sub New(ByVal parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
        MyBase.New(parentTable)
      End Sub
      ''' <summary>
      ''' InitClone copies this table's state into a new, parentless instance made by the protected
      ''' constructor.
      ''' </summary>
      Public Overrides Function Clone() As ModelTable
        Return InitClone(New COMBOBOXDEF_VALUEST01Table())
      End Function

      ''' <summary>
      ''' The tests run in order and the first match wins: Nothing gives the whole-table view, and a
      ''' COMBOBOXDEFTable.COMBOBOXDEFRow parent reaches the third branch and gives a view tied to
      ''' that row and parentRelation. Anything unmatched is passed to the base.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ModelView
        If parentRow Is Nothing Then
          Return New COMBOBOXDEF_VALUEST01View(Me)
        ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
          Return New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
        ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
          Return New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
        ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView Then
          Return New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView), parentRelation)
        ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row Then
          Return New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row), parentRelation)
        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function
      ''' <summary>
      ''' Creates a row owned by this table and runs it through InitRow before returning it.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New COMBOBOXDEF_VALUEST01Row(Me))
      End Function
      ''' <summary>
      ''' This table reports COMBOBOXDEF_VALUEST01Row as its row class, while the view reports the
      ''' row-view class.
      ''' </summary>
      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(COMBOBOXDEF_VALUEST01Row)
        End Get
      End Property

      Public Class COMBOBOXDEF_VALUEST01Row
        Inherits PO7DataClassLibrary.BaseTypes.PO.ASSE.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row
        Public Sub New(ByVal table As COMBOBOXDEF_VALUEST01Table)
          MyBase.New(table)
        End Sub
      End Class

    End Class
    Public Class COMBOBOXDEF_VALUEST01RowView
      Inherits PO7DataClassLibrary.BaseTypes.PO.ASSE.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView
      Public Sub New(ByVal container As COMBOBOXDEF_VALUEST01View, ByVal innerRow As COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row)
        MyBase.New(container, innerRow)
      End Sub
    End Class
  End Class


End Namespace
