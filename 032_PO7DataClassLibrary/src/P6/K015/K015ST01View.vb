' Gives the K015ST01 child of K015 its own view, table, row and row-view classes, so the model
' creates these types instead of their base types. The table is built under a K015Table. Its
' CreateView picks a view constructor by the runtime type of the parent row, and the view's NewRow
' wraps each table row in a K015ST01RowView. Clone and NewRow on the table hand fresh instances to
' the inherited InitClone and InitRow.
Imports ObroFen.Data

Namespace P6.K015

'~View Node 
Public Class K015ST01View
  Inherits PO7DataClassLibrary.BaseTypes.P6.K015.K015ST01View

  Public Sub New(ByVal mt As K015ST01View.K015ST01Table)
    MyBase.New(mt)
  End Sub

  ''' <summary>
  ''' The four parent-row constructors scope a view under either a K015 row or another K015ST01 row,
  ''' each given as a row view or as a raw table row. The relation is passed to the base unchanged.
  ''' </summary>
  Public Sub New(ByVal parentRow As K015View.K015RowView, ByVal relation As ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As K015View.K015Table.K015Row, ByVal relation As ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As K015ST01View.K015ST01RowView, ByVal relation As ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As K015ST01View.K015ST01Table.K015ST01Row, ByVal relation As ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  ''' <summary>
  ''' Reports True whatever rows or parent the view has.
  ''' </summary>
  Public Overrides ReadOnly Property IsGUICompatible As Boolean
    Get
      Dim rc As Boolean
      rc = True
      Return rc
    End Get
  End Property

  Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
    ' DirectCast throws InvalidCastException when the inner row is not a K015ST01Row, so this view
    ' accepts only rows of its own table type.
    Return New K015ST01RowView(Me, DirectCast(innerRow, K015ST01Table.K015ST01Row))
  End Function

  Public Overrides ReadOnly Property RowType As System.Type
    Get
      Return GetType(K015ST01RowView)
    End Get
  End Property

#Region "Inner Classes"


Public Class K015ST01Table
  Inherits PO7DataClassLibrary.BaseTypes.P6.K015.K015ST01View.K015ST01Table
  ''' <summary>
  ''' This constructor is protected and takes no parent table, so Clone can make a bare instance
  ''' before handing it to InitClone.
  ''' </summary>
  Protected Sub New()
  End Sub

  Public Sub New(ByVal parentTable As K015View.K015Table)
    MyBase.New(parentTable)
  End Sub

  Public Overrides Function Clone() As ObroFen.Data.ModelTable
    Return InitClone(New K015ST01Table)
  End Function

  Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
    ' The type checks run top to bottom and the first match wins. For example, a K015Row parent
    ' reaches the third branch and yields a view built from that row and parentRelation. With no
    ' parent row the relation is ignored and the view covers this whole table; any other row type
    ' is left to the base.
    If parentRow Is Nothing Then
      Return New K015ST01View(Me)
    ElseIf TypeOf parentRow Is K015View.K015RowView Then
      Return New K015ST01View(CType(parentRow, K015View.K015RowView), parentRelation)
    ElseIf TypeOf parentRow Is K015View.K015Table.K015Row Then
      Return New K015ST01View(CType(parentRow, K015View.K015Table.K015Row), parentRelation)
    ElseIf TypeOf parentRow Is K015ST01View.K015ST01RowView Then
      Return New K015ST01View(CType(parentRow, K015ST01View.K015ST01RowView), parentRelation)
    ElseIf TypeOf parentRow Is K015ST01View.K015ST01Table.K015ST01Row Then
      Return New K015ST01View(CType(parentRow, K015ST01View.K015ST01Table.K015ST01Row), parentRelation)
    Else
      Return MyBase.CreateView(parentRelation, parentRow)
    End If
  End Function

  Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
    Return InitRow(New K015ST01Row(Me))
  End Function

  Public Overrides ReadOnly Property RowType As System.Type
    Get
      Return GetType(K015ST01Row)
    End Get
  End Property

  Public Class K015ST01Row
    Inherits PO7DataClassLibrary.BaseTypes.P6.K015.K015ST01View.K015ST01Table.K015ST01Row

    Public Sub New(ByVal table As K015ST01Table)
      MyBase.New(table)
    End Sub

  End Class
End Class

Public Class K015ST01RowView
  Inherits PO7DataClassLibrary.BaseTypes.P6.K015.K015ST01View.K015ST01RowView

  ''' <summary>
  ''' The view's NewRow supplies both the container and the inner row it wraps.
  ''' </summary>
  Public Sub New(ByVal container As K015ST01View, ByVal innerRow As K015ST01View.K015ST01Table.K015ST01Row)
    MyBase.New(container, innerRow)
  End Sub

End Class

#End Region

End Class

End Namespace
