' Defines a child table of PFAM rows and a view onto it. PFAMST02Table holds eight stored columns
' and owns the PFAMST02ST01 table through a PKEY-to-REFPKEY relation, and PFAMST02Row gives typed
' access to its columns and its child rows. PFAMST02View wraps that table and exposes only APPDATE
' and APPNUMBER as view columns, which PFAMST02RowView reads and writes. When the table is built
' with a parent, the order is: add columns, create child tables, register the relation, then call
' InitClass. Child rows are found through an index on the child's REFPKEY column, keyed by the
' parent row's PKEY.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports PatConstants


Namespace BaseTypes.PI.PFAM

Partial Public Class PFAMST02View
  Inherits ObroFen.Data.Specialized.ModelView

#Region " View "
  ''' <summary>
  ''' These view columns stay Nothing until CreateColumns runs, and the accessor properties below
  ''' return them as they are.
  ''' </summary>
  Protected _PFAMST02_APPDATEColumn As ModelColumn(Of Date, Date)
  Protected _PFAMST02_APPNUMBERColumn As ModelColumn(Of String, String)

  ''' <summary>
  ''' This builds the view with no parent row. CreateView uses it when it is called without a parent
  ''' row.
  ''' </summary>
  Public Sub New(mt As PFAMST02View.PFAMST02Table)
    MyBase.New("PFAM_PFAMST02", mt)
  End Sub

  ''' <summary>
  ''' Each of the four parent-row constructors passes the same view name, the parent row and the
  ''' relation to the base view. CreateView picks among them by the parent row's runtime type.
  ''' </summary>
  Public Sub New(parentRow As PFAMView.PFAMRowView, relation As ModelRelation)
    MyBase.New("PFAM_PFAMST02", parentRow, relation)
  End Sub

  Public Sub New(parentRow As PFAMView.PFAMTable.PFAMRow, relation As ModelRelation)
    MyBase.New("PFAM_PFAMST02", parentRow, relation)
  End Sub

  Public Sub New(parentRow As PFAMST02View.PFAMST02RowView, relation As ModelRelation)
    MyBase.New("PFAM_PFAMST02", parentRow, relation)
  End Sub

  Public Sub New(parentRow As PFAMST02View.PFAMST02Table.PFAMST02Row, relation As ModelRelation)
    MyBase.New("PFAM_PFAMST02", parentRow, relation)
  End Sub

  Protected Overrides Sub CreateColumns()
    ' The table is looked up by its name, "PFAMST02". DirectCast throws if that entry is some
    ' other table type.
    Dim table = DirectCast(_tables.Value("PFAMST02"), PFAMST02View.PFAMST02Table)
    ' Each view column is bound to the matching base-table column. The date column gets
    ' Date.MinValue as its last argument, while the string column below gets Nothing.
    _PFAMST02_APPDATEColumn = New ModelColumn(Of Date, Date)("PFAMST02_APPDATE", table.APPDATEColumn, Nothing, Date.MinValue)
    MyBase.Columns.Add(_PFAMST02_APPDATEColumn)
    _PFAMST02_APPNUMBERColumn = New ModelColumn(Of String, String)("PFAMST02_APPNUMBER", table.APPNUMBERColumn, Nothing, Nothing)
    MyBase.Columns.Add(_PFAMST02_APPNUMBERColumn)
  End Sub

  Public ReadOnly Property PFAMST02_APPDATEColumn As ModelColumn(Of Date, Date)
    Get
      Return _PFAMST02_APPDATEColumn
    End Get
  End Property

  Public ReadOnly Property PFAMST02_APPNUMBERColumn As ModelColumn(Of String, String)
    Get
      Return _PFAMST02_APPNUMBERColumn
    End Get
  End Property

  ''' <summary>
  ''' The base hands in an inner row, which must be a PFAMST02Row, or the DirectCast throws. That
  ''' row is wrapped in the row-view type that RowType reports.
  ''' </summary>
  Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
    Return New PFAMST02View.PFAMST02RowView(Me, DirectCast(innerRow, PFAMST02View.PFAMST02Table.PFAMST02Row))
  End Function

  Public Overrides ReadOnly Property RowType As Type
    Get
      Return GetType(PFAMST02View.PFAMST02RowView)
    End Get
  End Property
#End Region

#Region " Base Table "
  Public Class PFAMST02Table
    Inherits ObroFen.Data.Specialized.ModelTable


#Region " Columns"
    Public ReadOnly PKEYColumn As ModelColumn(Of String)
    Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)
    Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)
    Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
    Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
    Public ReadOnly IDXColumn As ModelColumn(Of Integer)
    Public ReadOnly APPNUMBERColumn As ModelColumn(Of String)
    Public ReadOnly APPDATEColumn As ModelColumn(Of Date)

#End Region

#Region " Constructor "
    ''' <summary>
    ''' Only Clone uses this constructor. It builds the same columns but creates no child tables and
    ''' no relation, so a clone has no PFAMST02ST01 child.
    ''' </summary>
    Protected Sub New()
      MyBase.New("PFAMST02")

      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
      USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
      REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
      IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
      APPNUMBERColumn = New ModelColumn(Of String)("APPNUMBER", Nothing)
      APPDATEColumn = New ModelColumn(Of Date)("APPDATE", Nothing)

      ' The order of the adds in AddColumns sets the column order in Columns. InitClass runs last,
      ' after every column exists.
      Me.AddColumns()
      Me.InitClass()
    End Sub

    ''' <summary>
    ''' This constructor attaches the table under a PFAM table and sets up its own PFAMST02ST01
    ''' child.
    ''' </summary>
    Public Sub New(parentTable As PFAMView.PFAMTable)
      MyBase.New("PFAMST02", parentTable)

      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
      USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
      REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
      IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
      APPNUMBERColumn = New ModelColumn(Of String)("APPNUMBER", Nothing)
      APPDATEColumn = New ModelColumn(Of Date)("APPDATE", Nothing)

      Me.AddColumns()
      ' The relation below finds the child's REFPKEY column by the table name "PFAMST02ST01". So
      ' the child tables must exist before CreateRelation runs.
      Me.CreateChildTables()
      ' The relation links this table's PKEY to the child's REFPKEY. The child-row accessors in
      ' PFAMST02Row query that same pair of columns.
      Me.CreateRelation("PFAMST02_PFAMST02ST01", Me.Columns.Column("PKEY"), Me.Column("PFAMST02ST01", "REFPKEY"), True)

      Me.InitClass()
    End Sub

    ''' <summary>
    ''' The clone starts from the parameterless constructor, and InitClone then fills it from this
    ''' table.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return MyBase.InitClone(New PFAMST02Table())
    End Function

    Protected Sub AddColumns()
      Me.Columns.Add(PKEYColumn)
      Me.Columns.Add(USERDATZUIDBERColumn)
      Me.Columns.Add(USERDATAENIDBERColumn)
      Me.Columns.Add(REFPKEYColumn)
      Me.Columns.Add(REFPKEYMAINColumn)
      Me.Columns.Add(IDXColumn)
      Me.Columns.Add(APPNUMBERColumn)
      Me.Columns.Add(APPDATEColumn)
    End Sub

    ''' <summary>
    ''' The child table is built with this table as its parent, and only that constructor call is
    ''' made here. An override must still create a table named PFAMST02ST01, or the relation lookup
    ''' in the constructor fails.
    ''' </summary>
    Protected Overridable Sub CreateChildTables()
      Dim tmpTableVar_PFAMST02ST01_PFAMST02 As New PFAMST02ST01View.PFAMST02ST01Table(Me)
    End Sub
#End Region

#Region " Public Overrides "

    ''' <summary>
    ''' The checks run from the most specific cases to the fallback. Nothing gives a view without a
    ''' parent. The PFAM and PFAMST02 row and row-view types map to their matching constructors. Any
    ''' other row type goes to the base implementation.
    ''' </summary>
    Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
      If parentRow Is Nothing Then Return New PFAMST02View(Me)
      If TypeOf parentRow Is PFAMView.PFAMRowView Then
        Return New PFAMST02View(CType(parentRow, PFAMView.PFAMRowView), parentRelation)
      ElseIf TypeOf parentRow Is PFAMView.PFAMTable.PFAMRow Then
        Return New PFAMST02View(CType(parentRow, PFAMView.PFAMTable.PFAMRow), parentRelation)
      ElseIf TypeOf parentRow Is PFAMST02View.PFAMST02RowView Then
        Return New PFAMST02View(CType(parentRow, PFAMST02View.PFAMST02RowView), parentRelation)
      ElseIf TypeOf parentRow Is PFAMST02View.PFAMST02Table.PFAMST02Row Then
        Return New PFAMST02View(CType(parentRow, PFAMST02View.PFAMST02Table.PFAMST02Row), parentRelation)
      Else
        Return MyBase.CreateView(parentRelation, parentRow)
      End If
    End Function

    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      ' Every new row's primary key starts as its RowIdentifier, so the row has a key before any
      ' caller sets PKEY.
      result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    ''' <summary>
    ''' The row is built against this table and passed through InitRow, so its PKEY is already
    ''' filled when it is returned.
    ''' </summary>
    Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
      Return InitRow(New PFAMST02Row(Me))
    End Function

    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(PFAMST02Row)
      End Get
    End Property

    Public Overrides ReadOnly Property TableKind As enumTableKind
      Get
        Return enumTableKind.ktPO5
      End Get
    End Property
#End Region

#Region " Table Row"
    Public Class PFAMST02Row
      Inherits ObroFen.Data.ModelRow

      Public Sub New(table As PFAMST02Table)
        MyBase.New(table)
      End Sub

      ''' <summary>
      ''' Every accessor casts _container to PFAMST02Table and reads or writes through that table's
      ''' column field. So a row only works while its container is that table type.
      ''' </summary>
      Public Property PKEY As String
        Get
          Return Me.[Get](DirectCast(Me._container, PFAMST02Table).PKEYColumn)
        End Get
        Set
          Me.Set(DirectCast(Me._container, PFAMST02Table).PKEYColumn, Value)
        End Set
      End Property
      Public Property USERDATZUIDBER As String
        Get
          Return Me.[Get](DirectCast(Me._container, PFAMST02Table).USERDATZUIDBERColumn)
        End Get
        Set
          Me.Set(DirectCast(Me._container, PFAMST02Table).USERDATZUIDBERColumn, Value)
        End Set
      End Property
      Public Property USERDATAENIDBER As String
        Get
          Return Me.[Get](DirectCast(Me._container, PFAMST02Table).USERDATAENIDBERColumn)
        End Get
        Set
          Me.Set(DirectCast(Me._container, PFAMST02Table).USERDATAENIDBERColumn, Value)
        End Set
      End Property
      Public Property REFPKEY As String
        Get
          Return Me.[Get](DirectCast(Me._container, PFAMST02Table).REFPKEYColumn)
        End Get
        Set
          Me.Set(DirectCast(Me._container, PFAMST02Table).REFPKEYColumn, Value)
        End Set
      End Property
      Public Property REFPKEYMAIN As String
        Get
          Return Me.[Get](DirectCast(Me._container, PFAMST02Table).REFPKEYMAINColumn)
        End Get
        Set
          Me.Set(DirectCast(Me._container, PFAMST02Table).REFPKEYMAINColumn, Value)
        End Set
      End Property
      Public Property IDX As Integer
        Get
          Return Me.[Get](DirectCast(Me._container, PFAMST02Table).IDXColumn)
        End Get
        Set
          Me.Set(DirectCast(Me._container, PFAMST02Table).IDXColumn, Value)
        End Set
      End Property
      Public Property APPNUMBER As String
        Get
          Return Me.[Get](DirectCast(Me._container, PFAMST02Table).APPNUMBERColumn)
        End Get
        Set
          Me.Set(DirectCast(Me._container, PFAMST02Table).APPNUMBERColumn, Value)
        End Set
      End Property
      Public Property APPDATE As Date
        Get
          Return Me.[Get](DirectCast(Me._container, PFAMST02Table).APPDATEColumn)
        End Get
        Set
          Me.Set(DirectCast(Me._container, PFAMST02Table).APPDATEColumn, Value)
        End Set
      End Property

#Region " Child Rows"

      ''' <summary>
      ''' This returns the rowIndex-th child row whose REFPKEY equals this row's PKEY. When
      ''' ensureRow is True and the index is past the end, rows are appended until it exists. For
      ''' example, with 2 children and rowIndex 4, rows with IDX 2, 3 and 4 are added, and the one
      ''' with IDX 4 is returned.
      ''' </summary>
      Default Public ReadOnly Property PFAMST02ST01_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As PFAMST02ST01View.PFAMST02ST01Table.PFAMST02ST01Row
        Get
          Dim tbl = DirectCast(Me.GetSafeChildTableProperties("PFAMST02ST01"), PFAMST02ST01View.PFAMST02ST01Table)
          ' The child's REFPKEY index returns the collection of children for this PKEY. The loop
          ' below relies on that collection growing as AddRow adds rows, since its exit test reads
          ' result.Count again.
          Dim result = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY)
          If result.Count > rowIndex Then Return DirectCast(result(rowIndex), PFAMST02ST01View.PFAMST02ST01Table.PFAMST02ST01Row)
          If ensureRow Then
            Dim newRow As PFAMST02ST01View.PFAMST02ST01Table.PFAMST02ST01Row
            Do
              newRow = DirectCast(tbl.NewRow, PFAMST02ST01View.PFAMST02ST01Table.PFAMST02ST01Row)
              ' Format "N" gives 32 hexadecimal digits with no hyphens. It replaces whatever key
              ' NewRow put on the child row.
              newRow.PKEY = Guid.NewGuid.ToString("N")
              newRow.REFPKEY = Me.PKEY
              ' IDX takes the count before the add, so appended rows are numbered one after
              ' another from the existing count.
              newRow.IDX = result.Count
              tbl.AddRow(newRow)
            Loop Until result.Count > rowIndex
            Return newRow
          End If

          ' When ensureRow is False and rowIndex is at or past the child count, Nothing is
          ' returned instead of an exception.
          Return Nothing
        End Get
      End Property

      ''' <summary>
      ''' This uses the same REFPKEY index lookup as the default property, but it yields every child
      ''' of this row, cast to the typed row, and adds nothing.
      ''' </summary>
      Public ReadOnly Property PFAMST02ST01_Rows As IEnumerable(Of PFAMST02ST01View.PFAMST02ST01Table.PFAMST02ST01Row)
        Get
          Dim tbl = DirectCast(Me.GetSafeChildTableProperties("PFAMST02ST01"), PFAMST02ST01View.PFAMST02ST01Table)
          Return tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of PFAMST02ST01View.PFAMST02ST01Table.PFAMST02ST01Row)()
        End Get
      End Property
#End Region

    End Class
#End Region

  End Class
#End Region

#Region " Row View"
  Partial Public Class PFAMST02RowView
    Inherits ObroFen.Data.ModelRowView

#Region "Columns"

    ''' <summary>
    ''' DisplayName sets the name that bindings and property grids show. The value itself goes
    ''' through the view's PFAMST02_APPDATE column to the table's APPDATE column.
    ''' </summary>
    <System.ComponentModel.DisplayName("APPDATE")>
    Public Property PFAMST02_APPDATE As Date
      Get
        Return Me.Get(Of Date)(DirectCast(Me._container, PFAMST02View).PFAMST02_APPDATEColumn)
      End Get
      Set
        Me.Set(Of Date)(DirectCast(Me._container, PFAMST02View).PFAMST02_APPDATEColumn, Value)
      End Set
    End Property
    ''' <summary>
    ''' APPNUMBER works the same way: the row view reaches the base column only through the view
    ''' column that CreateColumns assigned.
    ''' </summary>
    <System.ComponentModel.DisplayName("APPNUMBER")>
    Public Property PFAMST02_APPNUMBER As String
      Get
        Return Me.Get(Of String)(DirectCast(Me._container, PFAMST02View).PFAMST02_APPNUMBERColumn)
      End Get
      Set
        Me.Set(Of String)(DirectCast(Me._container, PFAMST02View).PFAMST02_APPNUMBERColumn, Value)
      End Set
    End Property
#End Region

  End Class
#End Region

End Class

End Namespace
