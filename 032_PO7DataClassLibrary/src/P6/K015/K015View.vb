' Defines the top-level K015 view with its table, row and row-view types; the table sits on a
' K015Document rather than under a parent row. Building a view from a document first creates a
' K015Table for it. That table's CreateChildTables then constructs the K015ST01 child table and
' four base-library child tables, each with this table as parent. Rows reach callers wrapped as
' K015RowView through the view's NewRow.
Imports ObroFen.Data

Namespace P6.K015

'~View Node 
Public Class K015View
  Inherits PO7DataClassLibrary.BaseTypes.P6.K015.K015View

  ''' <summary>
  ''' This chains to the table constructor, so every view made this way gets its own new K015Table
  ''' for the document.
  ''' </summary>
  Public Sub New(ByVal document As PO7DataClassLibrary.P6.K015.K015Document)
    Me.New(New K015Table(document))
  End Sub

  Public Sub New(ByVal mt As K015Table)
    MyBase.New(mt)
  End Sub

  Public Sub New(ByVal parentRow As K015RowView, ByVal relation As ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As K015Table.K015Row, ByVal relation As ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  ''' <summary>
  ''' Reports True unconditionally, the same as the K015ST01 child view.
  ''' </summary>
  Public Overrides ReadOnly Property IsGUICompatible As Boolean
    Get
      Dim rc As Boolean
      rc = True
      Return rc
    End Get
  End Property

  Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
    ' DirectCast raises InvalidCastException for any inner row that is not a K015Row.
    Return New K015RowView(Me, DirectCast(innerRow, K015Table.K015Row))
  End Function

  Public Overrides ReadOnly Property RowType As System.Type
    Get
      Return GetType(K015RowView)
    End Get
  End Property

#Region "Inner Classes"


  Public Class K015Table
    Inherits PO7DataClassLibrary.BaseTypes.P6.K015.K015View.K015Table
    ''' <summary>
    ''' Clone uses this constructor to get an instance without a document before passing it to
    ''' InitClone.
    ''' </summary>
    Protected Sub New()
    End Sub

    Public Sub New(ByVal document As K015Document)
      MyBase.New(document)
    End Sub

    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New K015Table)
    End Function

    ''' <summary>
    ''' Only the K015ST01 table here comes from this namespace; the other four are constructed
    ''' straight from the base library types. Each constructor receives Me as its parent table.
    ''' </summary>
    Protected Overrides Sub CreateChildTables()
      'If children tables are queried in deriving types, they must implement them themselves.
      Dim tiffView As K015ST01View.K015ST01Table = New K015ST01View.K015ST01Table(Me)
      Dim adrsView As New PO7DataClassLibrary.BaseTypes.P6.K015.K015View.ADRSFKTTable(Me)
      Dim ereichView As New PO7DataClassLibrary.BaseTypes.P6.K015.K015View.BEREICHTable(Me)
      Dim userView2 As New PO7DataClassLibrary.BaseTypes.P6.K015.K015View.USERDATAENIDBERTable(Me)
      Dim userView As New PO7DataClassLibrary.BaseTypes.P6.K015.K015View.USERDATZUIDBERTable(Me)
    End Sub

    Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
      ' Unlike the child tables, this ignores both arguments. Every call returns a new root view
      ' over this table, even when a parent row is given.
      Return New K015View(Me)
    End Function

    Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
      Return InitRow(New K015Row(Me))
    End Function

    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(K015Row)
      End Get
    End Property

    Public Class K015Row
      Inherits PO7DataClassLibrary.BaseTypes.P6.K015.K015View.K015Table.K015Row

      Public Sub New(ByVal table As K015Table)
        MyBase.New(table)
      End Sub

    End Class
  End Class

  Public Class K015RowView
    Inherits PO7DataClassLibrary.BaseTypes.P6.K015.K015View.K015RowView

    Public Sub New(ByVal container As K015View, ByVal innerRow As K015View.K015Table.K015Row)
      MyBase.New(container, innerRow)
    End Sub

  End Class

#End Region

End Class

End Namespace
