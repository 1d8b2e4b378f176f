' Supplies the derived view, table, row and row-view classes for REAKTBER, a child table of K024.
' The table is constructed under a K024Table, and CreateView turns a parent row into a view by
' checking its runtime type against four row classes. The view's NewRow wraps each table row in a
' REAKTBERRowView. Unlike the two BV tables beside it, this table does not override
' CreateChildTables.
Imports ObroFen.Data

Namespace P6.K024

'~View Node 
Public Class REAKTBERView
  Inherits PO7DataClassLibrary.BaseTypes.P6.K024.REAKTBERView

  ''' <summary>
  ''' Builds the unscoped view over the whole table, which CreateView returns for a Nothing parent.
  ''' </summary>
  Public Sub New(ByVal mt As REAKTBERView.REAKTBERTable)
    MyBase.New(mt)
  End Sub

  Public Sub New(ByVal parentRow As K024View.K024RowView, ByVal relation As ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As K024View.K024Table.K024Row, ByVal relation As ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  ''' <summary>
  ''' A REAKTBER row can itself be the parent, so these views can nest under rows of the same table
  ''' via the relation.
  ''' </summary>
  Public Sub New(ByVal parentRow As REAKTBERView.REAKTBERRowView, ByVal relation As ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As REAKTBERView.REAKTBERTable.REAKTBERRow, ByVal relation As ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  ''' <summary>
  ''' Always True, whatever the view holds.
  ''' </summary>
  Public Overrides ReadOnly Property IsGUICompatible As Boolean
    Get
      Dim rc As Boolean
      rc = True
      Return rc
    End Get
  End Property

  Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
    ' The cast throws InvalidCastException for any inner row other than a REAKTBERRow.
    Return New REAKTBERRowView(Me, DirectCast(innerRow, REAKTBERTable.REAKTBERRow))
  End Function

  Public Overrides ReadOnly Property RowType As System.Type
    Get
      Return GetType(REAKTBERRowView)
    End Get
  End Property

#Region "Inner Classes"


  Public Class REAKTBERTable
    Inherits PO7DataClassLibrary.BaseTypes.P6.K024.REAKTBERView.REAKTBERTable
    ''' <summary>
    ''' This parentless protected constructor exists for Clone, which needs a bare instance to pass
    ''' to InitClone.
    ''' </summary>
    Protected Sub New()
    End Sub

    Public Sub New(ByVal parentTable As K024View.K024Table)
      MyBase.New(parentTable)
    End Sub

    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New REAKTBERTable)
    End Function

    Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
      ' The branches are tried in order. For example, a REAKTBERRow parent passes the first three
      ' checks and matches the fourth, giving a view under that row with parentRelation. A Nothing
      ' parent discards the relation, and unlisted types are resolved by the base.
      If parentRow Is Nothing Then
        Return New REAKTBERView(Me)
      ElseIf TypeOf parentRow Is K024View.K024RowView Then
        Return New REAKTBERView(CType(parentRow, K024View.K024RowView), parentRelation)
      ElseIf TypeOf parentRow Is K024View.K024Table.K024Row Then
        Return New REAKTBERView(CType(parentRow, K024View.K024Table.K024Row), parentRelation)
      ElseIf TypeOf parentRow Is REAKTBERView.REAKTBERRowView Then
        Return New REAKTBERView(CType(parentRow, REAKTBERView.REAKTBERRowView), parentRelation)
      ElseIf TypeOf parentRow Is REAKTBERView.REAKTBERTable.REAKTBERRow Then
        Return New REAKTBERView(CType(parentRow, REAKTBERView.REAKTBERTable.REAKTBERRow), parentRelation)
      Else
        Return MyBase.CreateView(parentRelation, parentRow)
      End If
    End Function

    Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
      Return InitRow(New REAKTBERRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(REAKTBERRow)
      End Get
    End Property

    Public Class REAKTBERRow
      Inherits PO7DataClassLibrary.BaseTypes.P6.K024.REAKTBERView.REAKTBERTable.REAKTBERRow

      Public Sub New(ByVal table As REAKTBERTable)
        MyBase.New(table)
      End Sub

    End Class
  End Class

  Public Class REAKTBERRowView
    Inherits PO7DataClassLibrary.BaseTypes.P6.K024.REAKTBERView.REAKTBERRowView

    ''' <summary>
    ''' The container and inner row come from the view's NewRow, which creates one of these for each
    ''' table row.
    ''' </summary>
    Public Sub New(ByVal container As REAKTBERView, ByVal innerRow As REAKTBERView.REAKTBERTable.REAKTBERRow)
      MyBase.New(container, innerRow)
    End Sub

  End Class

#End Region

End Class

End Namespace
