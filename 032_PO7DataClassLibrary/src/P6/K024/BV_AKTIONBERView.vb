' Supplies the derived view, table, row and row-view classes for BV_AKTIONBER, a child table of
' K024. A BV_AKTIONBERTable is constructed under a K024Table, and its CreateChildTables builds
' nine child tables of base-library types. Its CreateView chooses a view constructor by the
' runtime type of the parent row. It accepts K024 rows or BV_AKTIONBER rows, in either row or
' row-view form. The view wraps each table row in a BV_AKTIONBERRowView through NewRow, while
' Clone and NewRow on the table pass new instances to the inherited InitClone and InitRow.
Imports ObroFen.Data

Namespace P6.K024

'~View Node 
Public Class BV_AKTIONBERView
  Inherits PO7DataClassLibrary.BaseTypes.P6.K024.BV_AKTIONBERView

  ''' <summary>
  ''' Builds an unscoped view over the whole table; CreateView uses this when no parent row is
  ''' given.
  ''' </summary>
  Public Sub New(ByVal mt As BV_AKTIONBERView.BV_AKTIONBERTable)
    MyBase.New(mt)
  End Sub

  Public Sub New(ByVal parentRow As K024View.K024RowView, ByVal relation As ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As K024View.K024Table.K024Row, ByVal relation As ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  ''' <summary>
  ''' A BV_AKTIONBER row may itself be the parent, so a view of this table can be scoped under a row
  ''' of the same table through the given relation.
  ''' </summary>
  Public Sub New(ByVal parentRow As BV_AKTIONBERView.BV_AKTIONBERRowView, ByVal relation As ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As BV_AKTIONBERView.BV_AKTIONBERTable.BV_AKTIONBERRow, ByVal relation As ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  ''' <summary>
  ''' Always True, independent of the view's contents or parent.
  ''' </summary>
  Public Overrides ReadOnly Property IsGUICompatible As Boolean
    Get
      Dim rc As Boolean
      rc = True
      Return rc
    End Get
  End Property

  Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
    ' The cast throws InvalidCastException if the container hands in a row from any other table
    ' type.
    Return New BV_AKTIONBERRowView(Me, DirectCast(innerRow, BV_AKTIONBERTable.BV_AKTIONBERRow))
  End Function

  Public Overrides ReadOnly Property RowType As System.Type
    Get
      Return GetType(BV_AKTIONBERRowView)
    End Get
  End Property

#Region "Inner Classes"


  Public Class BV_AKTIONBERTable
    Inherits PO7DataClassLibrary.BaseTypes.P6.K024.BV_AKTIONBERView.BV_AKTIONBERTable
    ''' <summary>
    ''' Clone relies on this parentless protected constructor to obtain an empty instance for
    ''' InitClone.
    ''' </summary>
    Protected Sub New()
    End Sub

    Public Sub New(ByVal parentTable As K024View.K024Table)
      MyBase.New(parentTable)
    End Sub

    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New BV_AKTIONBERTable)
    End Function

    ''' <summary>
    ''' The nine child tables are created in this order, each receiving this table as its parent.
    ''' After AKTIONBER come two groups of four tables with mirrored names, one group starting with
    ''' F and one with L.
    ''' </summary>
    Protected Overrides Sub CreateChildTables()
      'If children tables are queried in deriving types, they must implement them themselves.
      Dim aktionView As New PO7DataClassLibrary.BaseTypes.P6.K024.BV_AKTIONBERView.AKTIONBERTable(Me)
      Dim fzdifferentiellView As New PO7DataClassLibrary.BaseTypes.P6.K024.BV_AKTIONBERView.FZDIFFIDBERTable(Me)
      Dim fzdifferentiellView2 As New PO7DataClassLibrary.BaseTypes.P6.K024.BV_AKTIONBERView.FZDIFFBERTable(Me)
      Dim fzdifferentiellView3 As New PO7DataClassLibrary.BaseTypes.P6.K024.BV_AKTIONBERView.FZDIFFEINHBERTable(Me)
      Dim fzfreinheitView As New PO7DataClassLibrary.BaseTypes.P6.K024.BV_AKTIONBERView.FRNDSLBERTable(Me)
      Dim lzdifferentiellView As New PO7DataClassLibrary.BaseTypes.P6.K024.BV_AKTIONBERView.LZDIFFIDBERTable(Me)
      Dim lzdifferentiellView2 As New PO7DataClassLibrary.BaseTypes.P6.K024.BV_AKTIONBERView.LZDIFFBERTable(Me)
      Dim lzdifferentiellView3 As New PO7DataClassLibrary.BaseTypes.P6.K024.BV_AKTIONBERView.LZDIFFEINHBERTable(Me)
      Dim lzfreinheitView As New PO7DataClassLibrary.BaseTypes.P6.K024.BV_AKTIONBERView.LRNDSLBERTable(Me)
    End Sub

    Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
      ' For a BV_AKTIONBERRowView parent the fourth branch matches, and the new view is scoped
      ' under that row with parentRelation. A Nothing parent gives the unscoped view and drops the
      ' relation. Parent types not listed fall through to the base implementation.
      If parentRow Is Nothing Then
        Return New BV_AKTIONBERView(Me)
      ElseIf TypeOf parentRow Is K024View.K024RowView Then
        Return New BV_AKTIONBERView(CType(parentRow, K024View.K024RowView), parentRelation)
      ElseIf TypeOf parentRow Is K024View.K024Table.K024Row Then
        Return New BV_AKTIONBERView(CType(parentRow, K024View.K024Table.K024Row), parentRelation)
      ElseIf TypeOf parentRow Is BV_AKTIONBERView.BV_AKTIONBERRowView Then
        Return New BV_AKTIONBERView(CType(parentRow, BV_AKTIONBERView.BV_AKTIONBERRowView), parentRelation)
      ElseIf TypeOf parentRow Is BV_AKTIONBERView.BV_AKTIONBERTable.BV_AKTIONBERRow Then
        Return New BV_AKTIONBERView(CType(parentRow, BV_AKTIONBERView.BV_AKTIONBERTable.BV_AKTIONBERRow), parentRelation)
      Else
        Return MyBase.CreateView(parentRelation, parentRow)
      End If
    End Function

    Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
      ' The new row is bound to this table before InitRow receives it.
      Return InitRow(New BV_AKTIONBERRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(BV_AKTIONBERRow)
      End Get
    End Property

    Public Class BV_AKTIONBERRow
      Inherits PO7DataClassLibrary.BaseTypes.P6.K024.BV_AKTIONBERView.BV_AKTIONBERTable.BV_AKTIONBERRow

      Public Sub New(ByVal table As BV_AKTIONBERTable)
        MyBase.New(table)
      End Sub

    End Class
  End Class

  Public Class BV_AKTIONBERRowView
    Inherits PO7DataClassLibrary.BaseTypes.P6.K024.BV_AKTIONBERView.BV_AKTIONBERRowView

    ''' <summary>
    ''' Pairs one inner row with the view that contains it; the view's NewRow is the caller that
    ''' supplies both.
    ''' </summary>
    Public Sub New(ByVal container As BV_AKTIONBERView, ByVal innerRow As BV_AKTIONBERView.BV_AKTIONBERTable.BV_AKTIONBERRow)
      MyBase.New(container, innerRow)
    End Sub

  End Class

#End Region

End Class

End Namespace
