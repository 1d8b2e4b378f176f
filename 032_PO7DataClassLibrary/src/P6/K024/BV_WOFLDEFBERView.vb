' Supplies the derived view, table, row and row-view classes for BV_WOFLDEFBER, a child table of
' K024. The table is constructed under a K024Table and, when CreateChildTables runs, builds two
' child tables of base-library types. CreateView maps the parent row's runtime type to the
' matching view constructor. The view's NewRow wraps each table row in a BV_WOFLDEFBERRowView.
' Clone and NewRow on the table pass new instances to the inherited InitClone and InitRow.
Imports ObroFen.Data

Namespace P6.K024

'~View Node 
Public Class BV_WOFLDEFBERView
  Inherits PO7DataClassLibrary.BaseTypes.P6.K024.BV_WOFLDEFBERView

  ''' <summary>
  ''' Builds the unscoped view that CreateView returns when no parent row is given.
  ''' </summary>
  Public Sub New(ByVal mt As BV_WOFLDEFBERView.BV_WOFLDEFBERTable)
    MyBase.New(mt)
  End Sub

  Public Sub New(ByVal parentRow As K024View.K024RowView, ByVal relation As ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As K024View.K024Table.K024Row, ByVal relation As ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  ''' <summary>
  ''' Rows of this same table are accepted as parents, so a BV_WOFLDEFBER view can be nested under a
  ''' BV_WOFLDEFBER row through the relation.
  ''' </summary>
  Public Sub New(ByVal parentRow As BV_WOFLDEFBERView.BV_WOFLDEFBERRowView, ByVal relation As ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As BV_WOFLDEFBERView.BV_WOFLDEFBERTable.BV_WOFLDEFBERRow, ByVal relation As ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  ''' <summary>
  ''' Returns True regardless of state.
  ''' </summary>
  Public Overrides ReadOnly Property IsGUICompatible As Boolean
    Get
      Dim rc As Boolean
      rc = True
      Return rc
    End Get
  End Property

  Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
    ' DirectCast throws InvalidCastException unless the inner row is a BV_WOFLDEFBERRow.
    Return New BV_WOFLDEFBERRowView(Me, DirectCast(innerRow, BV_WOFLDEFBERTable.BV_WOFLDEFBERRow))
  End Function

  Public Overrides ReadOnly Property RowType As System.Type
    Get
      Return GetType(BV_WOFLDEFBERRowView)
    End Get
  End Property

#Region "Inner Classes"


  Public Class BV_WOFLDEFBERTable
    Inherits PO7DataClassLibrary.BaseTypes.P6.K024.BV_WOFLDEFBERView.BV_WOFLDEFBERTable
    ''' <summary>
    ''' Protected and parentless, so only code in this class hierarchy, such as Clone, can create an
    ''' instance with no K024Table behind it.
    ''' </summary>
    Protected Sub New()
    End Sub

    Public Sub New(ByVal parentTable As K024View.K024Table)
      MyBase.New(parentTable)
    End Sub

    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New BV_WOFLDEFBERTable)
    End Function

    ''' <summary>
    ''' The two child tables are created in this order, each with this table as parent.
    ''' </summary>
    Protected Overrides Sub CreateChildTables()
      'If children tables are queried in deriving types, they must implement them themselves.
      Dim artView As New PO7DataClassLibrary.BaseTypes.P6.K024.BV_WOFLDEFBERView.ARTELTable(Me)
      Dim beftextcodView As New PO7DataClassLibrary.BaseTypes.P6.K024.BV_WOFLDEFBERView.BEFCODEELTable(Me)
    End Sub

    Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
      ' The first matching branch decides. For example, a K024RowView parent hits the second
      ' branch and becomes the parent of the new view with parentRelation. A Nothing parent
      ' ignores the relation and covers the whole table, and other row types go to the base.
      If parentRow Is Nothing Then
        Return New BV_WOFLDEFBERView(Me)
      ElseIf TypeOf parentRow Is K024View.K024RowView Then
        Return New BV_WOFLDEFBERView(CType(parentRow, K024View.K024RowView), parentRelation)
      ElseIf TypeOf parentRow Is K024View.K024Table.K024Row Then
        Return New BV_WOFLDEFBERView(CType(parentRow, K024View.K024Table.K024Row), parentRelation)
      ElseIf TypeOf parentRow Is BV_WOFLDEFBERView.BV_WOFLDEFBERRowView Then
        Return New BV_WOFLDEFBERView(CType(parentRow, BV_WOFLDEFBERView.BV_WOFLDEFBERRowView), parentRelation)
      ElseIf TypeOf parentRow Is BV_WOFLDEFBERView.BV_WOFLDEFBERTable.BV_WOFLDEFBERRow Then
        Return New BV_WOFLDEFBERView(CType(parentRow, BV_WOFLDEFBERView.BV_WOFLDEFBERTable.BV_WOFLDEFBERRow), parentRelation)
      Else
        Return MyBase.CreateView(parentRelation, parentRow)
      End If
    End Function

    Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
      ' The row is constructed against this table and then passed through InitRow before it is
      ' returned.
      Return InitRow(New BV_WOFLDEFBERRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(BV_WOFLDEFBERRow)
      End Get
    End Property

    Public Class BV_WOFLDEFBERRow
      Inherits PO7DataClassLibrary.BaseTypes.P6.K024.BV_WOFLDEFBERView.BV_WOFLDEFBERTable.BV_WOFLDEFBERRow

      Public Sub New(ByVal table As BV_WOFLDEFBERTable)
        MyBase.New(table)
      End Sub

    End Class
  End Class

  Public Class BV_WOFLDEFBERRowView
    Inherits PO7DataClassLibrary.BaseTypes.P6.K024.BV_WOFLDEFBERView.BV_WOFLDEFBERRowView

    ''' <summary>
    ''' Receives the view that contains it and the table row it wraps, both supplied by the view's
    ''' NewRow.
    ''' </summary>
    Public Sub New(ByVal container As BV_WOFLDEFBERView, ByVal innerRow As BV_WOFLDEFBERView.BV_WOFLDEFBERTable.BV_WOFLDEFBERRow)
      MyBase.New(container, innerRow)
    End Sub

  End Class

#End Region

End Class

End Namespace
