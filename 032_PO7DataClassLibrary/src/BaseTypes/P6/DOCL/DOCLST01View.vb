' Builds a flat view over the DOCLST01 table, in which each DOCLST01 row owns one companion row in
' each of three child tables (CASCID, REFID, REFVZELID) and a numbered list of DOCLST01ST01 rows.
' DOCLST01Table creates its columns and the child tables, then links each child through a relation
' from its own PKEY to the child's REFPKEY. DOCLST01Row reaches its children by querying the
' child's REFPKEY index with its own PKEY, and it creates missing child rows when they are
' requested. DOCLST01View wraps four DOCLST01 columns and the value columns of the three child
' tables into one column list, so each DOCLST01RowView shows a parent row beside its companion
' values. Keys are strings: InitRow seeds PKEY from the row identifier, and child rows created by
' the row accessors get a fresh GUID instead.
Imports ObroFen.Data

Namespace BaseTypes.P6.DOCL

  Partial Public Class DOCLST01View : Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' View-side wrappers of DOCLST01 table columns. Each field stays Nothing until CreateColumns
    ''' assigns it, and the matching public property returns the field unchanged.
    ''' </summary>
    Protected _DOCLST01_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    ''' <summary>
    ''' Typed Int32 to match the Int32 CLASSINDEX column it wraps, while the neighbouring wrappers
    ''' are String.
    ''' </summary>
    Protected _DOCLST01_CLASSINDEXColumn As ObroFen.Data.Generic.ModelColumn(Of System.Int32, System.Int32)
    ''' <summary>
    ''' Also Int32, matching the ISMARKEDFORTRAINING table column, so the row view's property of the
    ''' same name reads and writes integers.
    ''' </summary>
    Protected _DOCLST01_ISMARKEDFORTRAININGColumn As ObroFen.Data.Generic.ModelColumn(Of System.Int32, System.Int32)
    Protected _DOCLST01_CASCVALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)

    ''' <summary>
    ''' Wrappers for the CASCID child table. CASCID is the only child with VALUE1 and VALUE2
    ''' columns, so this group has two more members than the REFID and REFVZELID groups.
    ''' </summary>
    Protected _CASCID_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _CASCID_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _CASCID_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _CASCID_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    ''' <summary>
    ''' Wraps VALUEDB, the column that the table row's CASCID property reads and writes. The row
    ''' view shows it under the display name CASCID.
    ''' </summary>
    Protected _CASCID_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    ''' <summary>
    ''' VALUE1 and VALUE2 are the two CASCID columns that the table row's CASCID setter clears
    ''' whenever the id changes.
    ''' </summary>
    Protected _CASCID_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _CASCID_VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)

    ''' <summary>
    ''' REFID group: the five value columns that REFIDTable declares besides its key and IDX
    ''' columns.
    ''' </summary>
    Protected _REFID_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _REFID_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _REFID_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _REFID_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    ''' <summary>
    ''' REFID's VALUEDB, read and written by the table row's REFID property and shown as REFID in
    ''' the row view.
    ''' </summary>
    Protected _REFID_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)

    ''' <summary>
    ''' REFVZELID group, shaped like the REFID group because REFVZELIDTable has the same columns as
    ''' REFIDTable.
    ''' </summary>
    Protected _REFVZELID_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _REFVZELID_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _REFVZELID_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _REFVZELID_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _REFVZELID_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)

    ''' <summary>
    ''' Builds a view over the whole table with no parent row. CreateView uses this constructor when
    ''' it receives no parent. Every constructor passes the same view name, DOCL_DOCLST01, to the
    ''' base.
    ''' </summary>
    Public Sub New(ByVal mt As DOCLST01Table)
      MyBase.New("DOCL_DOCLST01", mt)
    End Sub

    ''' <summary>
    ''' Builds a view bound to a DOCL row view and the relation that leads from it. The base class
    ''' receives the parent and relation and applies them.
    ''' </summary>
    Public Sub New(ByVal parentRow As DOCLView.DOCLRowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("DOCL_DOCLST01", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the DOCL row-view overload, but for a plain DOCL table row. CreateView picks this
    ''' overload when the parent is of that type.
    ''' </summary>
    Public Sub New(ByVal parentRow As DOCLView.DOCLTable.DOCLRow, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("DOCL_DOCLST01", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Overload for a DOCLST01RowView parent, which CreateView selects for that runtime type.
    ''' </summary>
    Public Sub New(ByVal parentRow As DOCLST01RowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("DOCL_DOCLST01", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Overload for a DOCLST01 table row parent, which is the last typed case in CreateView before
    ''' it falls back to the base.
    ''' </summary>
    Public Sub New(ByVal parentRow As DOCLST01Table.DOCLST01Row, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("DOCL_DOCLST01", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Fills this view's column list from the source tables. Each entry wraps one table column
    ''' under the name TABLE_COLUMN, and the order of the Add calls is the view's column order. No
    ''' PKEY, REFPKEY, REFPKEYMAIN or IDX column of any table is wrapped, so the view carries values
    ''' only. The column properties below return Nothing until this override has run.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      ' _tables is keyed by table name. CType requires each entry to be the exact table class, so
      ' a mismatched entry fails here with InvalidCastException before any column is added.
      Dim tP6DOCLBD_DOCLST01 As DOCLST01Table = CType(_tables("DOCLST01"), DOCLST01Table)

      ' These keys must match the child table names used by CreateChildTables and by the relations
      ' in DOCLST01Table. The wrapped columns come from those instances.
      Dim tP6DOCLBD_CASCID As CASCIDTable = CType(_tables("CASCID"), CASCIDTable)
      Dim tP6DOCLBD_REFID As REFIDTable = CType(_tables("REFID"), REFIDTable)
      Dim tP6DOCLBD_REFVZELID As REFVZELIDTable = CType(_tables("REFVZELID"), REFVZELIDTable)

      ' Each wrapper is stored in its field and then added, so the field and the entry in Columns
      ' are the same object. Code that reads either one sees the same column.
      _DOCLST01_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("DOCLST01_VALUE", tP6DOCLBD_DOCLST01.VALUEColumn)
      Me.Columns.Add(_DOCLST01_VALUEColumn)
      ' The generic arguments must match the source column's type. CLASSINDEX is Integer in
      ' DOCLST01Table, so this wrapper is (Int32, Int32).
      _DOCLST01_CLASSINDEXColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32, System.Int32)("DOCLST01_CLASSINDEX", tP6DOCLBD_DOCLST01.CLASSINDEXColumn)
      Me.Columns.Add(_DOCLST01_CLASSINDEXColumn)
      _DOCLST01_ISMARKEDFORTRAININGColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32, System.Int32)("DOCLST01_ISMARKEDFORTRAINING", tP6DOCLBD_DOCLST01.ISMARKEDFORTRAININGColumn)
      Me.Columns.Add(_DOCLST01_ISMARKEDFORTRAININGColumn)
      ' CASCVALUE is a DOCLST01 column in its own right and is separate from the CASCID child
      ' row's values mapped below.
      _DOCLST01_CASCVALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("DOCLST01_CASCVALUE", tP6DOCLBD_DOCLST01.CASCVALUEColumn)
      Me.Columns.Add(_DOCLST01_CASCVALUEColumn)

      ' CASCID values: all seven of CASCIDTable's columns other than PKEY, REFPKEY and IDX,
      ' including VALUE1 and VALUE2.
      _CASCID_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("CASCID_VALUE", tP6DOCLBD_CASCID.VALUEColumn)
      Me.Columns.Add(_CASCID_VALUEColumn)
      _CASCID_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("CASCID_VALUEFIC", tP6DOCLBD_CASCID.VALUEFICColumn)
      Me.Columns.Add(_CASCID_VALUEFICColumn)
      _CASCID_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("CASCID_VALUEQMODE", tP6DOCLBD_CASCID.VALUEQMODEColumn)
      Me.Columns.Add(_CASCID_VALUEQMODEColumn)
      _CASCID_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("CASCID_VALUEINFOCONDPARAM", tP6DOCLBD_CASCID.VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(_CASCID_VALUEINFOCONDPARAMColumn)
      ' The CASCID_VALUEDB wrapper holds the raw id, while CASCID_VALUE above holds the text the
      ' table row reports as CASCID_DESC.
      _CASCID_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("CASCID_VALUEDB", tP6DOCLBD_CASCID.VALUEDBColumn)
      Me.Columns.Add(_CASCID_VALUEDBColumn)
      _CASCID_VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("CASCID_VALUE1", tP6DOCLBD_CASCID.VALUE1Column)
      Me.Columns.Add(_CASCID_VALUE1Column)
      _CASCID_VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("CASCID_VALUE2", tP6DOCLBD_CASCID.VALUE2Column)
      Me.Columns.Add(_CASCID_VALUE2Column)

      ' REFID values: the five non-key columns of REFIDTable, in the order REFIDTable declares
      ' them.
      _REFID_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("REFID_VALUE", tP6DOCLBD_REFID.VALUEColumn)
      Me.Columns.Add(_REFID_VALUEColumn)
      _REFID_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("REFID_VALUEFIC", tP6DOCLBD_REFID.VALUEFICColumn)
      Me.Columns.Add(_REFID_VALUEFICColumn)
      _REFID_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("REFID_VALUEQMODE", tP6DOCLBD_REFID.VALUEQMODEColumn)
      Me.Columns.Add(_REFID_VALUEQMODEColumn)
      _REFID_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("REFID_VALUEINFOCONDPARAM", tP6DOCLBD_REFID.VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(_REFID_VALUEINFOCONDPARAMColumn)
      _REFID_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("REFID_VALUEDB", tP6DOCLBD_REFID.VALUEDBColumn)
      Me.Columns.Add(_REFID_VALUEDBColumn)

      ' REFVZELID values: the same five columns as REFID, drawn from the REFVZELID child table.
      _REFVZELID_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("REFVZELID_VALUE", tP6DOCLBD_REFVZELID.VALUEColumn)
      Me.Columns.Add(_REFVZELID_VALUEColumn)
      _REFVZELID_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("REFVZELID_VALUEFIC", tP6DOCLBD_REFVZELID.VALUEFICColumn)
      Me.Columns.Add(_REFVZELID_VALUEFICColumn)
      _REFVZELID_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("REFVZELID_VALUEQMODE", tP6DOCLBD_REFVZELID.VALUEQMODEColumn)
      Me.Columns.Add(_REFVZELID_VALUEQMODEColumn)
      _REFVZELID_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("REFVZELID_VALUEINFOCONDPARAM", tP6DOCLBD_REFVZELID.VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(_REFVZELID_VALUEINFOCONDPARAMColumn)
      _REFVZELID_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("REFVZELID_VALUEDB", tP6DOCLBD_REFVZELID.VALUEDBColumn)
      Me.Columns.Add(_REFVZELID_VALUEDBColumn)

    End Sub 'CreateColumns

    ''' <summary>
    ''' Each column property only returns its field. Reading it before CreateColumns has run gives
    ''' Nothing, so callers must wait until the base has built the columns.
    ''' </summary>
    Public ReadOnly Property DOCLST01_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
      Get
        Return Me._DOCLST01_VALUEColumn
      End Get
    End Property

    ''' <summary>
    ''' Returns the Int32 wrapper that DOCLST01RowView.DOCLST01_CLASSINDEX reads and writes through.
    ''' </summary>
    Public ReadOnly Property DOCLST01_CLASSINDEXColumn As ObroFen.Data.Generic.ModelColumn(Of System.Int32, System.Int32)
      Get
        Return Me._DOCLST01_CLASSINDEXColumn
      End Get
    End Property

    Public ReadOnly Property DOCLST01_ISMARKEDFORTRAININGColumn As ObroFen.Data.Generic.ModelColumn(Of System.Int32, System.Int32)
      Get
        Return Me._DOCLST01_ISMARKEDFORTRAININGColumn
      End Get
    End Property

    Public ReadOnly Property DOCLST01_CASCVALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
      Get
        Return Me._DOCLST01_CASCVALUEColumn
      End Get
    End Property

    ''' <summary>
    ''' Wraps CASCID VALUE, the same cell the table row exposes as CASCID_DESC and the row view
    ''' labels CASCID_DESC.
    ''' </summary>
    Public ReadOnly Property CASCID_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
      Get
        Return Me._CASCID_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property CASCID_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
      Get
        Return Me._CASCID_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property CASCID_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
      Get
        Return Me._CASCID_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property CASCID_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
      Get
        Return Me._CASCID_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    ''' <summary>
    ''' Wraps CASCID VALUEDB, the same cell the table row exposes as CASCID.
    ''' </summary>
    Public ReadOnly Property CASCID_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
      Get
        Return Me._CASCID_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Wraps CASCID VALUE1, one of the two columns that CASCIDTable tags with a ColFunction
    ''' extended property.
    ''' </summary>
    Public ReadOnly Property CASCID_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
      Get
        Return Me._CASCID_VALUE1Column
      End Get
    End Property

    Public ReadOnly Property CASCID_VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
      Get
        Return Me._CASCID_VALUE2Column
      End Get
    End Property
    ''' <summary>
    ''' REFID properties follow the same pattern: VALUE is labelled REFID_DESC in the row view, and
    ''' VALUEDB is labelled REFID.
    ''' </summary>
    Public ReadOnly Property REFID_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
      Get
        Return Me._REFID_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property REFID_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
      Get
        Return Me._REFID_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property REFID_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
      Get
        Return Me._REFID_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property REFID_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
      Get
        Return Me._REFID_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property REFID_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
      Get
        Return Me._REFID_VALUEDBColumn
      End Get
    End Property
    ''' <summary>
    ''' REFVZELID properties mirror REFID, with VALUE shown as REFVZELID_DESC and VALUEDB shown as
    ''' REFVZELID.
    ''' </summary>
    Public ReadOnly Property REFVZELID_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
      Get
        Return Me._REFVZELID_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property REFVZELID_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
      Get
        Return Me._REFVZELID_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property REFVZELID_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
      Get
        Return Me._REFVZELID_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property REFVZELID_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
      Get
        Return Me._REFVZELID_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property REFVZELID_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
      Get
        Return Me._REFVZELID_VALUEDBColumn
      End Get
    End Property
    ''' <summary>
    ''' Wraps each inner row in a DOCLST01RowView bound to this view. The CType means every inner
    ''' row must be a DOCLST01Row; any other row type raises InvalidCastException here.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New DOCLST01RowView(Me, CType(innerRow, DOCLST01Table.DOCLST01Row))
    End Function

    ''' <summary>
    ''' Reports DOCLST01RowView, the same type that NewRow creates, so the declared row type and the
    ''' created rows agree.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(DOCLST01RowView)
      End Get
    End Property

  End Class 'DOCLST01View

  Partial Public Class DOCLST01View

    Partial Public Class DOCLST01Table : Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Column definitions of the DOCLST01 table. These ReadOnly fields are assigned only in the
      ''' two constructors, and the row accessors reach them by casting the row's _container to this
      ''' class.
      ''' </summary>
      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly REFPKEYMAINColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of System.Int32)
      Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      ''' <summary>
      ''' Integer columns. Through the view they surface as DOCLST01_CLASSINDEX and
      ''' DOCLST01_ISMARKEDFORTRAINING.
      ''' </summary>
      Public ReadOnly CLASSINDEXColumn As ObroFen.Data.Generic.ModelColumn(Of System.Int32)
      Public ReadOnly ISMARKEDFORTRAININGColumn As ObroFen.Data.Generic.ModelColumn(Of System.Int32)
      Public ReadOnly CASCVALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)

      ''' <summary>
      ''' Parameterless form, which Clone calls. It builds the same eight columns but creates no
      ''' child tables and no relations, so a table built this way holds DOCLST01 rows only.
      ''' </summary>
      Protected Sub New()
        MyBase.New("DOCLST01")

        ' IsPKey marks PKEY as the key column. The four child relations pair this column with each
        ' child's REFPKEY.
        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
        REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN")
        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
        VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
        CLASSINDEXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("CLASSINDEX")
        ISMARKEDFORTRAININGColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("ISMARKEDFORTRAINING")
        CASCVALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("CASCVALUE")

        ' Fields are assigned first, AddColumns then registers them, and InitClass runs after
        ' that. Every table constructor in this file follows this order.
        AddColumns()
        InitClass()

      End Sub

      ''' <summary>
      ''' Constructor for a table attached to a DOCL parent table. Unlike the parameterless form, it
      ''' also creates the child tables and four relations below.
      ''' </summary>
      Public Sub New(ByVal parentTable As DOCLView.DOCLTable)
        MyBase.New("DOCLST01", parentTable)

        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
        REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN")
        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
        VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
        CLASSINDEXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("CLASSINDEX")
        ISMARKEDFORTRAININGColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("ISMARKEDFORTRAINING")
        CASCVALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("CASCVALUE")

        AddColumns()
        ' The child tables must exist before the relations below, because each relation looks up
        ' its child column by table name through Column(table, column).
        CreateChildTables()

        ' Each relation links this table's PKEY to a child's REFPKEY, and all four pass the same
        ' trailing True. The row accessors depend on this pairing: they query the child's REFPKEY
        ' index with the parent row's PKEY.
        CreateRelation("DOCLST01_DOCLST01ST01", Columns.Column("PKEY"), Column("DOCLST01ST01", "REFPKEY"), True)
        CreateRelation("DOCLST01_CASCID", Columns.Column("PKEY"), Column("CASCID", "REFPKEY"), True)
        CreateRelation("DOCLST01_REFID", Columns.Column("PKEY"), Column("REFID", "REFPKEY"), True)
        CreateRelation("DOCLST01_REFVZELID", Columns.Column("PKEY"), Column("REFVZELID", "REFPKEY"), True)
        ' InitClass runs last here, after the columns, child tables and relations are in place.
        InitClass()

      End Sub

      ''' <summary>
      ''' Clone starts from the parameterless constructor, so it does not rebuild child tables or
      ''' relations. InitClone, in the base, completes the copy from the new instance.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New DOCLST01Table)
      End Function

      ''' <summary>
      ''' Registers the column fields in a fixed order that becomes the table's column order. The
      ''' fields must already be assigned, which both constructors do just before calling this.
      ''' </summary>
      Protected Sub AddColumns()

        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(REFPKEYMAINColumn)
        Columns.Add(IDXColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(CLASSINDEXColumn)
        Columns.Add(ISMARKEDFORTRAININGColumn)
        Columns.Add(CASCVALUEColumn)

      End Sub
      ''' <summary>
      ''' Creates one instance of each child table, passing Me as the parent. The locals are dropped
      ''' when the method returns. The constructor's relations then find the children by name.
      ''' Because the method is Overridable, a derived table can supply a different set, and the
      ''' four CreateRelation calls must still find tables named DOCLST01ST01, CASCID, REFID and
      ''' REFVZELID.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        ' The DOCLST01ST01 child table type is declared inside DOCLST01ST01View. Its name must
        ' match the key used by the DOCLST01ST01_Row and DOCLST01ST01_Rows accessors.
        Dim t As DOCLST01ST01View.DOCLST01ST01Table = New DOCLST01ST01View.DOCLST01ST01Table(Me)
        Dim t2 As CASCIDTable = New CASCIDTable(Me)
        Dim t3 As REFIDTable = New REFIDTable(Me)
        Dim t4 As REFVZELIDTable = New REFVZELIDTable(Me)

      End Sub
      ''' <summary>
      ''' Picks a DOCLST01View constructor by the runtime type of parentRow. Nothing gives a view of
      ''' this table with no parent. DOCL row views and rows, and DOCLST01 row views and rows, give
      ''' a view bound to parentRelation. Any other row type is left to the base.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        ' A missing parent ignores parentRelation completely and goes to the table-only
        ' constructor.
        If parentRow Is Nothing Then
          Return New DOCLST01View(Me)
        ElseIf TypeOf (parentRow) Is DOCLView.DOCLRowView Then
          Return New DOCLST01View(CType(parentRow, DOCLView.DOCLRowView), parentRelation)
        ElseIf TypeOf (parentRow) Is DOCLView.DOCLTable.DOCLRow Then
          Return New DOCLST01View(CType(parentRow, DOCLView.DOCLTable.DOCLRow), parentRelation)
        ElseIf TypeOf (parentRow) Is DOCLST01RowView Then
          Return New DOCLST01View(CType(parentRow, DOCLST01RowView), parentRelation)
        ElseIf TypeOf (parentRow) Is DOCLST01Table.DOCLST01Row Then
          Return New DOCLST01View(CType(parentRow, DOCLST01Table.DOCLST01Row), parentRelation)
        Else
          ' Any parent row type without its own overload falls back to the base behaviour
          ' unchanged.
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function
      ''' <summary>
      ''' Seeds the primary key with the row's RowIdentifier, so a new row has a key before it is
      ''' added. Child accessors that create rows overwrite this value with a GUID afterwards.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Creates the typed row and runs InitRow on it. The accessors in DOCLST01Row still call
      ''' AddRow on the child table after NewRow and after setting the link fields.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New DOCLST01Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(DOCLST01Row)
        End Get
      End Property
      ''' <summary>
      ''' DOCLST01 reports tkP6, while its three companion child tables report tkP6ID.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.tkP6
        End Get
      End Property


#Region "Row"

      ''' <summary>
      ''' Typed row. Each scalar property reads or writes its cell through the owning table's column
      ''' field. Each child property finds related rows through the child table's REFPKEY index,
      ''' keyed by this row's current PKEY.
      ''' </summary>
      Public Class DOCLST01Row
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As DOCLST01Table)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' Children are found by REFPKEY equal to this value. Changing PKEY after children exist
        ''' therefore makes the accessors below stop finding those children.
        ''' </summary>
        Public Property PKEY As System.String
          Get
            Return [Get](CType(_container, DOCLST01Table).PKEYColumn)
          End Get
          Set(value As System.String)
            [Set](CType(_container, DOCLST01Table).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As System.String
          Get
            Return [Get](CType(_container, DOCLST01Table).REFPKEYColumn)
          End Get
          Set(value As System.String)
            [Set](CType(_container, DOCLST01Table).REFPKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEYMAIN As System.String
          Get
            Return [Get](CType(_container, DOCLST01Table).REFPKEYMAINColumn)
          End Get
          Set(value As System.String)
            [Set](CType(_container, DOCLST01Table).REFPKEYMAINColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' IDX of this row itself is not assigned anywhere in this class. Only the DOCLST01ST01
        ''' children created below get an IDX.
        ''' </summary>
        Public Property IDX As System.Int32
          Get
            Return [Get](CType(_container, DOCLST01Table).IDXColumn)
          End Get
          Set(value As System.Int32)
            [Set](CType(_container, DOCLST01Table).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE As System.String
          Get
            Return [Get](CType(_container, DOCLST01Table).VALUEColumn)
          End Get
          Set(value As System.String)
            [Set](CType(_container, DOCLST01Table).VALUEColumn, value)
          End Set
        End Property

        Public Property CLASSINDEX As System.Int32
          Get
            Return [Get](CType(_container, DOCLST01Table).CLASSINDEXColumn)
          End Get
          Set(value As System.Int32)
            [Set](CType(_container, DOCLST01Table).CLASSINDEXColumn, value)
          End Set
        End Property

        Public Property ISMARKEDFORTRAINING As System.Int32
          Get
            Return [Get](CType(_container, DOCLST01Table).ISMARKEDFORTRAININGColumn)
          End Get
          Set(value As System.Int32)
            [Set](CType(_container, DOCLST01Table).ISMARKEDFORTRAININGColumn, value)
          End Set
        End Property

        Public Property CASCVALUE As System.String
          Get
            Return [Get](CType(_container, DOCLST01Table).CASCVALUEColumn)
          End Get
          Set(value As System.String)
            [Set](CType(_container, DOCLST01Table).CASCVALUEColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Default indexed property that returns the rowIndex-th DOCLST01ST01 child, in the order
        ''' the REFPKEY index lists it. When that position is missing, ensureRow False returns
        ''' Nothing, and ensureRow True appends children until the position exists and then returns
        ''' the last one appended.
        ''' </summary>
        Default Public ReadOnly Property DOCLST01ST01_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As DOCLST01ST01View.DOCLST01ST01Table.DOCLST01ST01Row
          Get
            ' Resolves the child table by name through GetSafeChildTableProperties on every call.
            ' The name must match the one CreateChildTables creates.
            Dim tP6DOCLBD_DOCLST01ST01 As DOCLST01ST01View.DOCLST01ST01Table = CType(GetSafeChildTableProperties("DOCLST01ST01"), DOCLST01ST01View.DOCLST01ST01Table)
            ' Takes the rows whose REFPKEY equals this PKEY. The loop below reads rows.Count again
            ' after each add.
            Dim rows As ObroFen.Data.Collections.ModelRowCollection = tP6DOCLBD_DOCLST01ST01.IndexContainer.GetIndex(tP6DOCLBD_DOCLST01ST01.REFPKEYColumn).Rows(PKEY)

            ' rowIndex is zero-based. With three children, indexes 0 to 2 return an existing row
            ' directly.
            If rows.Count > rowIndex Then
              Return CType(rows(rowIndex), DOCLST01ST01View.DOCLST01ST01Table.DOCLST01ST01Row)
            ElseIf ensureRow = True Then
              Dim vResult As DOCLST01ST01View.DOCLST01ST01Table.DOCLST01ST01Row
              ' Example: with two children and rowIndex 4, the loop creates rows with IDX 2, 3 and
              ' 4 and returns the one with IDX 4. The exit test reads rows.Count again, so the
              ' loop relies on the index collection growing by one for each AddRow of a matching
              ' row.
              Do
                vResult = CType(tP6DOCLBD_DOCLST01ST01.NewRow(), DOCLST01ST01View.DOCLST01ST01Table.DOCLST01ST01Row)
                ' A GUID in N format (32 hex digits, no hyphens) replaces the identifier that
                ' InitRow wrote into PKEY.
                vResult.PKEY = System.Guid.NewGuid.ToString("N")
                ' REFPKEY is set before AddRow, so the row enters the REFPKEY index under this
                ' parent and rows.Count rises.
                vResult.REFPKEY = PKEY
                ' IDX is the count before this row is added. New children are therefore numbered
                ' from the current end, and the row returned has IDX equal to rowIndex.
                vResult.IDX = rows.Count
                tP6DOCLBD_DOCLST01ST01.AddRow(vResult)
              Loop While rows.Count <= rowIndex
              Return vResult
            Else
              ' Without ensureRow a missing position does not create anything, so callers must
              ' check for Nothing.
              Return Nothing
            End If
          End Get
        End Property

        ''' <summary>
        ''' Enumerates this row's DOCLST01ST01 children through the same REFPKEY index. Unlike the
        ''' indexed property it never creates rows, and it is empty when there are none.
        ''' </summary>
        Public ReadOnly Property DOCLST01ST01_Rows As System.Collections.Generic.IEnumerable(Of DOCLST01ST01View.DOCLST01ST01Table.DOCLST01ST01Row)
          Get
            Dim tP6DOCLBD_DOCLST01ST01 As DOCLST01ST01View.DOCLST01ST01Table = CType(GetSafeChildTableProperties("DOCLST01ST01"), DOCLST01ST01View.DOCLST01ST01Table)

            Return tP6DOCLBD_DOCLST01ST01.IndexContainer.GetIndex(tP6DOCLBD_DOCLST01ST01.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of DOCLST01ST01View.DOCLST01ST01Table.DOCLST01ST01Row)()
          End Get
        End Property


        ''' <summary>
        ''' Get-or-create accessor: returns the first CASCID child with REFPKEY equal to this PKEY,
        ''' and if there is none, adds a new one. Merely reading this property, or CASCID or
        ''' CASCID_DESC, can therefore add a row to the child table. Only rows(0) is used, and any
        ''' further matching rows are ignored.
        ''' </summary>
        Public ReadOnly Property CASCID_Row As CASCIDTable.CASCIDRow
          Get
            Dim vResult As CASCIDTable.CASCIDRow
            Dim tP6DOCLBD_CASCID As CASCIDTable = CType(GetSafeChildTableProperties("CASCID"), CASCIDTable)

            Dim rows As ObroFen.Data.Collections.ModelRowCollection = tP6DOCLBD_CASCID.IndexContainer.GetIndex(tP6DOCLBD_CASCID.REFPKEYColumn).Rows(PKEY)

            ' Any count above zero selects rows(0), so this is a one-to-one link as far as this
            ' accessor is concerned.
            If rows.Count <> 0 Then
              vResult = CType(rows(0), CASCIDTable.CASCIDRow)
            Else
              vResult = CType(tP6DOCLBD_CASCID.NewRow(), CASCIDTable.CASCIDRow)
              ' Newly created companion rows get a GUID key in N format, replacing the identifier
              ' that InitRow set.
              vResult.PKEY = System.Guid.NewGuid.ToString("N")
              ' REFPKEY ties the new row to this parent, so the next read finds it through the
              ' index instead of creating another one. IDX is not assigned here.
              vResult.REFPKEY = PKEY
              tP6DOCLBD_CASCID.AddRow(vResult)
            End If

            ' Assigning to the property name sets the return value of the Get accessor in VB.
            CASCID_Row = vResult
          End Get
        End Property

        ''' <summary>
        ''' Reads and writes the VALUEDB cell of the companion CASCID row. The display text is held
        ''' in VALUE and is exposed by CASCID_DESC.
        ''' </summary>
        Public Property CASCID As System.String
          Get
            Return CASCID_Row.VALUEDB
          End Get
          Set(value As System.String)
            With CASCID_Row
              ' Nothing is written when the new value compares equal to the stored VALUEDB under
              ' Compare.String. Writing the same id again therefore keeps VALUE, VALUE1 and VALUE2
              ' as they are.
              If ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) = False Then
                ' A change writes the raw value into both VALUEDB and VALUE and clears VALUE1 and
                ' VALUE2. For example, replacing id B with id A leaves VALUEDB A, VALUE A, VALUE1
                ' Nothing and VALUE2 Nothing.
                .VALUEDB = value
                .VALUE = value
                .VALUE1 = Nothing
                .VALUE2 = Nothing
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE. After a change through CASCID this equals the id itself, until other code
        ''' writes a different VALUE.
        ''' </summary>
        Public ReadOnly Property CASCID_DESC As System.String
          Get
            Return CASCID_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same get-or-create rule as CASCID_Row, applied to the REFID child table: the first match
        ''' is used, or a new row is added with a GUID key and this PKEY as REFPKEY.
        ''' </summary>
        Public ReadOnly Property REFID_Row As REFIDTable.REFIDRow
          Get
            Dim vResult As REFIDTable.REFIDRow
            Dim tP6DOCLBD_REFID As REFIDTable = CType(GetSafeChildTableProperties("REFID"), REFIDTable)

            Dim rows As ObroFen.Data.Collections.ModelRowCollection = tP6DOCLBD_REFID.IndexContainer.GetIndex(tP6DOCLBD_REFID.REFPKEYColumn).Rows(PKEY)

            If rows.Count <> 0 Then
              vResult = CType(rows(0), REFIDTable.REFIDRow)
            Else
              vResult = CType(tP6DOCLBD_REFID.NewRow(), REFIDTable.REFIDRow)
              vResult.PKEY = System.Guid.NewGuid.ToString("N")
              vResult.REFPKEY = PKEY
              tP6DOCLBD_REFID.AddRow(vResult)
            End If

            REFID_Row = vResult
          End Get
        End Property

        ''' <summary>
        ''' Like CASCID, but REFID rows have no VALUE1 or VALUE2, so a changed id rewrites only
        ''' VALUEDB and VALUE.
        ''' </summary>
        Public Property REFID As System.String
          Get
            Return REFID_Row.VALUEDB
          End Get
          Set(value As System.String)
            With REFID_Row
              ' When the value compares equal under Compare.String, the row is left untouched, but
              ' reading REFID_Row has still created the companion row if it was missing.
              If ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) = False Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns REFID's VALUE, which the setter above overwrites with the raw id whenever the id
        ''' changes.
        ''' </summary>
        Public ReadOnly Property REFID_DESC As System.String
          Get
            Return REFID_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same get-or-create rule, applied to REFVZELID: reading this property can add a REFVZELID
        ''' row for this parent.
        ''' </summary>
        Public ReadOnly Property REFVZELID_Row As REFVZELIDTable.REFVZELIDRow
          Get
            Dim vResult As REFVZELIDTable.REFVZELIDRow
            Dim tP6DOCLBD_REFVZELID As REFVZELIDTable = CType(GetSafeChildTableProperties("REFVZELID"), REFVZELIDTable)

            Dim rows As ObroFen.Data.Collections.ModelRowCollection = tP6DOCLBD_REFVZELID.IndexContainer.GetIndex(tP6DOCLBD_REFVZELID.REFPKEYColumn).Rows(PKEY)

            If rows.Count <> 0 Then
              vResult = CType(rows(0), REFVZELIDTable.REFVZELIDRow)
            Else
              vResult = CType(tP6DOCLBD_REFVZELID.NewRow(), REFVZELIDTable.REFVZELIDRow)
              vResult.PKEY = System.Guid.NewGuid.ToString("N")
              vResult.REFPKEY = PKEY
              tP6DOCLBD_REFVZELID.AddRow(vResult)
            End If

            REFVZELID_Row = vResult
          End Get
        End Property

        ''' <summary>
        ''' Same as REFID: a changed value is written to VALUEDB and VALUE, and equal values leave
        ''' the row unchanged.
        ''' </summary>
        Public Property REFVZELID As System.String
          Get
            Return REFVZELID_Row.VALUEDB
          End Get
          Set(value As System.String)
            With REFVZELID_Row
              If ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) = False Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns REFVZELID's VALUE, the text shown as REFVZELID_DESC in the row view.
        ''' </summary>
        Public ReadOnly Property REFVZELID_DESC As System.String
          Get
            Return REFVZELID_Row.VALUE
          End Get
        End Property

      End Class 'DOCLST01Row

#End Region

    End Class 'DOCLST01

    Partial Public Class CASCIDTable : Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' CASCID table columns. PKEY and REFPKEY carry the link to DOCLST01, and the rest are the
      ''' values that DOCLST01View wraps.
      ''' </summary>
      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of System.Int32)
      Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      ''' <summary>
      ''' VALUE1 and VALUE2 exist only in CASCID among the three companion tables.
      ''' </summary>
      Public ReadOnly VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of System.String)

      ''' <summary>
      ''' Parameterless form, which Clone calls. It creates the columns without a parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("CASCID")

        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
        VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
        VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1")
        VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE2")

        AddColumns()
        InitClass()

      End Sub

      ''' <summary>
      ''' Child form, created by DOCLST01Table.CreateChildTables with that table as parent. It
      ''' creates no child tables or relations of its own.
      ''' </summary>
      Public Sub New(ByVal parentTable As DOCLST01Table)
        MyBase.New("CASCID", parentTable)

        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
        VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
        VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1")
        VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE2")

        AddColumns()
        InitClass()

      End Sub

      ''' <summary>
      ''' Clone goes through the parameterless constructor, so the copy starts without a parent
      ''' table before InitClone completes it.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New CASCIDTable)
      End Function

      ''' <summary>
      ''' Registers the columns in declaration order and attaches a ColFunction extended property to
      ''' VALUE1 and VALUE2.
      ''' </summary>
      Protected Sub AddColumns()

        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
        Columns.Add(VALUE1Column)
        ' The ExtendedProperties entry is set right after the column is added. VALUE1 and VALUE2
        ' are the only columns in this file given a ColFunction entry, and they are the two that
        ' the DOCLST01Row.CASCID setter clears.
        VALUE1Column.ExtendedProperties("ColFunction") = "ID"
        Columns.Add(VALUE2Column)
        VALUE2Column.ExtendedProperties("ColFunction") = "NODESDESC"

      End Sub

      ''' <summary>
      ''' Same key seeding as DOCLST01Table: the row identifier becomes the primary key, and
      ''' DOCLST01Row replaces it with a GUID on the rows it creates.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Returns a typed CASCIDRow, which lets DOCLST01Row.CASCID_Row cast the result of NewRow
      ''' directly.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New CASCIDRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(CASCIDRow)
        End Get
      End Property
      ''' <summary>
      ''' All three companion tables report tkP6ID, which sets them apart from the tkP6 parent
      ''' table.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.tkP6ID
        End Get
      End Property

#Region "Row"

      ''' <summary>
      ''' Typed row for CASCID. Each property reads or writes its cell through the CASCIDTable
      ''' column fields reached via _container.
      ''' </summary>
      Public Class CASCIDRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As CASCIDTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As System.String
          Get
            Return [Get](CType(_container, CASCIDTable).PKEYColumn)
          End Get
          Set(value As System.String)
            [Set](CType(_container, CASCIDTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As System.String
          Get
            Return [Get](CType(_container, CASCIDTable).REFPKEYColumn)
          End Get
          Set(value As System.String)
            [Set](CType(_container, CASCIDTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As System.Int32
          Get
            Return [Get](CType(_container, CASCIDTable).IDXColumn)
          End Get
          Set(value As System.Int32)
            [Set](CType(_container, CASCIDTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE As System.String
          Get
            Return [Get](CType(_container, CASCIDTable).VALUEColumn)
          End Get
          Set(value As System.String)
            [Set](CType(_container, CASCIDTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As System.String
          Get
            Return [Get](CType(_container, CASCIDTable).VALUEFICColumn)
          End Get
          Set(value As System.String)
            [Set](CType(_container, CASCIDTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As System.String
          Get
            Return [Get](CType(_container, CASCIDTable).VALUEQMODEColumn)
          End Get
          Set(value As System.String)
            [Set](CType(_container, CASCIDTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As System.String
          Get
            Return [Get](CType(_container, CASCIDTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As System.String)
            [Set](CType(_container, CASCIDTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUEDB holds the id written through DOCLST01Row.CASCID. VALUE receives the same text
        ''' when that id changes.
        ''' </summary>
        Public Property VALUEDB As System.String
          Get
            Return [Get](CType(_container, CASCIDTable).VALUEDBColumn)
          End Get
          Set(value As System.String)
            [Set](CType(_container, CASCIDTable).VALUEDBColumn, value)
          End Set
        End Property

        Public Property VALUE1 As System.String
          Get
            Return [Get](CType(_container, CASCIDTable).VALUE1Column)
          End Get
          Set(value As System.String)
            [Set](CType(_container, CASCIDTable).VALUE1Column, value)
          End Set
        End Property

        Public Property VALUE2 As System.String
          Get
            Return [Get](CType(_container, CASCIDTable).VALUE2Column)
          End Get
          Set(value As System.String)
            [Set](CType(_container, CASCIDTable).VALUE2Column, value)
          End Set
        End Property

      End Class 'CASCIDRow

#End Region

    End Class 'CASCID

    Partial Public Class REFIDTable : Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' REFID table columns: the same layout as CASCIDTable, minus VALUE1 and VALUE2 and without
      ''' any ColFunction entries.
      ''' </summary>
      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of System.Int32)
      Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)

      ''' <summary>
      ''' Parameterless form for Clone. It builds the same eight columns without a parent.
      ''' </summary>
      Protected Sub New()
        MyBase.New("REFID")

        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
        VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")

        AddColumns()
        InitClass()

      End Sub

      ''' <summary>
      ''' Child form, created by DOCLST01Table.CreateChildTables. DOCLST01Row.REFID_Row finds its
      ''' rows through the REFPKEY column defined here.
      ''' </summary>
      Public Sub New(ByVal parentTable As DOCLST01Table)
        MyBase.New("REFID", parentTable)

        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
        VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")

        AddColumns()
        InitClass()

      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New REFIDTable)
      End Function

      Protected Sub AddColumns()

        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)

      End Sub

      ''' <summary>
      ''' Seeds PKEY from the row identifier. DOCLST01Row.REFID_Row then overwrites it with a GUID.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New REFIDRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(REFIDRow)
        End Get
      End Property
      ''' <summary>
      ''' Reports tkP6ID, the same kind as CASCID and REFVZELID.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.tkP6ID
        End Get
      End Property

#Region "Row"

      ''' <summary>
      ''' Typed row for REFID. VALUEDB and VALUE are the two cells that DOCLST01Row.REFID writes on
      ''' a change.
      ''' </summary>
      Public Class REFIDRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As REFIDTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As System.String
          Get
            Return [Get](CType(_container, REFIDTable).PKEYColumn)
          End Get
          Set(value As System.String)
            [Set](CType(_container, REFIDTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As System.String
          Get
            Return [Get](CType(_container, REFIDTable).REFPKEYColumn)
          End Get
          Set(value As System.String)
            [Set](CType(_container, REFIDTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As System.Int32
          Get
            Return [Get](CType(_container, REFIDTable).IDXColumn)
          End Get
          Set(value As System.Int32)
            [Set](CType(_container, REFIDTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE As System.String
          Get
            Return [Get](CType(_container, REFIDTable).VALUEColumn)
          End Get
          Set(value As System.String)
            [Set](CType(_container, REFIDTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As System.String
          Get
            Return [Get](CType(_container, REFIDTable).VALUEFICColumn)
          End Get
          Set(value As System.String)
            [Set](CType(_container, REFIDTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As System.String
          Get
            Return [Get](CType(_container, REFIDTable).VALUEQMODEColumn)
          End Get
          Set(value As System.String)
            [Set](CType(_container, REFIDTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As System.String
          Get
            Return [Get](CType(_container, REFIDTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As System.String)
            [Set](CType(_container, REFIDTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB As System.String
          Get
            Return [Get](CType(_container, REFIDTable).VALUEDBColumn)
          End Get
          Set(value As System.String)
            [Set](CType(_container, REFIDTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class 'REFIDRow

#End Region

    End Class 'REFID

    Partial Public Class REFVZELIDTable : Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' REFVZELID table columns, identical in layout to REFIDTable.
      ''' </summary>
      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of System.Int32)
      Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)

      Protected Sub New()
        MyBase.New("REFVZELID")

        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
        VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")

        AddColumns()
        InitClass()

      End Sub

      ''' <summary>
      ''' Child form, created by DOCLST01Table.CreateChildTables. DOCLST01Row.REFVZELID_Row looks up
      ''' rows of this table by REFPKEY.
      ''' </summary>
      Public Sub New(ByVal parentTable As DOCLST01Table)
        MyBase.New("REFVZELID", parentTable)

        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
        VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")

        AddColumns()
        InitClass()

      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New REFVZELIDTable)
      End Function

      Protected Sub AddColumns()

        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)

      End Sub

      ''' <summary>
      ''' Same key seeding as the other tables in this file, and later replaced by a GUID on rows
      ''' that DOCLST01Row creates.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New REFVZELIDRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(REFVZELIDRow)
        End Get
      End Property
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.tkP6ID
        End Get
      End Property

#Region "Row"

      ''' <summary>
      ''' Typed row for REFVZELID. DOCLST01Row.REFVZELID writes VALUEDB and VALUE through these
      ''' properties.
      ''' </summary>
      Public Class REFVZELIDRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As REFVZELIDTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As System.String
          Get
            Return [Get](CType(_container, REFVZELIDTable).PKEYColumn)
          End Get
          Set(value As System.String)
            [Set](CType(_container, REFVZELIDTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As System.String
          Get
            Return [Get](CType(_container, REFVZELIDTable).REFPKEYColumn)
          End Get
          Set(value As System.String)
            [Set](CType(_container, REFVZELIDTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As System.Int32
          Get
            Return [Get](CType(_container, REFVZELIDTable).IDXColumn)
          End Get
          Set(value As System.Int32)
            [Set](CType(_container, REFVZELIDTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE As System.String
          Get
            Return [Get](CType(_container, REFVZELIDTable).VALUEColumn)
          End Get
          Set(value As System.String)
            [Set](CType(_container, REFVZELIDTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As System.String
          Get
            Return [Get](CType(_container, REFVZELIDTable).VALUEFICColumn)
          End Get
          Set(value As System.String)
            [Set](CType(_container, REFVZELIDTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As System.String
          Get
            Return [Get](CType(_container, REFVZELIDTable).VALUEQMODEColumn)
          End Get
          Set(value As System.String)
            [Set](CType(_container, REFVZELIDTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As System.String
          Get
            Return [Get](CType(_container, REFVZELIDTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As System.String)
            [Set](CType(_container, REFVZELIDTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB As System.String
          Get
            Return [Get](CType(_container, REFVZELIDTable).VALUEDBColumn)
          End Get
          Set(value As System.String)
            [Set](CType(_container, REFVZELIDTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class 'REFVZELIDRow

#End Region

    End Class 'REFVZELID

  End Class 'DOCLST01View

  Partial Public Class DOCLST01View

#Region "Row"

    Partial Public Class DOCLST01RowView : Inherits ObroFen.Data.ModelRowView

      ''' <summary>
      ''' The DisplayName attributes rename what a consumer of this row view sees. Value columns
      ''' appear as NAME_DESC, and VALUEDB columns appear as the bare id name, mirroring the table
      ''' row's CASCID and CASCID_DESC style pairs. The DOCLST01 value appears as DOCLST01_DESC.
      ''' </summary>
      <System.ComponentModel.DisplayName("DOCLST01_DESC")>
      Public Property DOCLST01_VALUE As System.String
        Get
          Return [Get](CType(_container, DOCLST01View).DOCLST01_VALUEColumn)
        End Get
        Set(value As System.String)
          [Set](CType(_container, DOCLST01View).DOCLST01_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Integer property, read and written through the Int32 view column. It is labelled
      ''' CLASSINDEX without the DOCLST01 prefix.
      ''' </summary>
      <System.ComponentModel.DisplayName("CLASSINDEX")>
      Public Property DOCLST01_CLASSINDEX As System.Int32
        Get
          Return [Get](CType(_container, DOCLST01View).DOCLST01_CLASSINDEXColumn)
        End Get
        Set(value As System.Int32)
          [Set](CType(_container, DOCLST01View).DOCLST01_CLASSINDEXColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("ISMARKEDFORTRAINING")>
      Public Property DOCLST01_ISMARKEDFORTRAINING As System.Int32
        Get
          Return [Get](CType(_container, DOCLST01View).DOCLST01_ISMARKEDFORTRAININGColumn)
        End Get
        Set(value As System.Int32)
          [Set](CType(_container, DOCLST01View).DOCLST01_ISMARKEDFORTRAININGColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' CASCVALUE is a DOCLST01 cell and is separate from the CASCID companion row. Writing it
      ''' does not touch CASCID_VALUEDB.
      ''' </summary>
      <System.ComponentModel.DisplayName("CASCVALUE")>
      Public Property DOCLST01_CASCVALUE As System.String
        Get
          Return [Get](CType(_container, DOCLST01View).DOCLST01_CASCVALUEColumn)
        End Get
        Set(value As System.String)
          [Set](CType(_container, DOCLST01View).DOCLST01_CASCVALUEColumn, value)
        End Set
      End Property


      ''' <summary>
      ''' Labelled CASCID_DESC, the same text that DOCLST01Row.CASCID_DESC returns from the
      ''' companion row's VALUE.
      ''' </summary>
      <System.ComponentModel.DisplayName("CASCID_DESC")>
      Public Property CASCID_VALUE As System.String
        Get
          Return [Get](CType(_container, DOCLST01View).CASCID_VALUEColumn)
        End Get
        Set(value As System.String)
          [Set](CType(_container, DOCLST01View).CASCID_VALUEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("CASCID_VALUEFIC")>
      Public Property CASCID_VALUEFIC As System.String
        Get
          Return [Get](CType(_container, DOCLST01View).CASCID_VALUEFICColumn)
        End Get
        Set(value As System.String)
          [Set](CType(_container, DOCLST01View).CASCID_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("CASCID_VALUEQMODE")>
      Public Property CASCID_VALUEQMODE As System.String
        Get
          Return [Get](CType(_container, DOCLST01View).CASCID_VALUEQMODEColumn)
        End Get
        Set(value As System.String)
          [Set](CType(_container, DOCLST01View).CASCID_VALUEQMODEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("CASCID_VALUEINFOCONDPARAM")>
      Public Property CASCID_VALUEINFOCONDPARAM As System.String
        Get
          Return [Get](CType(_container, DOCLST01View).CASCID_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As System.String)
          [Set](CType(_container, DOCLST01View).CASCID_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Labelled CASCID. This setter writes the view column directly and does not itself apply the
      ''' table row's CASCID rule of copying the id into VALUE and clearing VALUE1 and VALUE2.
      ''' </summary>
      <System.ComponentModel.DisplayName("CASCID")>
      Public Property CASCID_VALUEDB As System.String
        Get
          Return [Get](CType(_container, DOCLST01View).CASCID_VALUEDBColumn)
        End Get
        Set(value As System.String)
          [Set](CType(_container, DOCLST01View).CASCID_VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUE1 of the CASCID companion row. Through the table row it is cleared whenever the
      ''' CASCID id changes.
      ''' </summary>
      <System.ComponentModel.DisplayName("CASCID_VALUE1")>
      Public Property CASCID_VALUE1 As System.String
        Get
          Return [Get](CType(_container, DOCLST01View).CASCID_VALUE1Column)
        End Get
        Set(value As System.String)
          [Set](CType(_container, DOCLST01View).CASCID_VALUE1Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("CASCID_VALUE2")>
      Public Property CASCID_VALUE2 As System.String
        Get
          Return [Get](CType(_container, DOCLST01View).CASCID_VALUE2Column)
        End Get
        Set(value As System.String)
          [Set](CType(_container, DOCLST01View).CASCID_VALUE2Column, value)
        End Set
      End Property

      ''' <summary>
      ''' Labelled REFID_DESC, matching what DOCLST01Row.REFID_DESC reads from REFID's VALUE.
      ''' </summary>
      <System.ComponentModel.DisplayName("REFID_DESC")>
      Public Property REFID_VALUE As System.String
        Get
          Return [Get](CType(_container, DOCLST01View).REFID_VALUEColumn)
        End Get
        Set(value As System.String)
          [Set](CType(_container, DOCLST01View).REFID_VALUEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("REFID_VALUEFIC")>
      Public Property REFID_VALUEFIC As System.String
        Get
          Return [Get](CType(_container, DOCLST01View).REFID_VALUEFICColumn)
        End Get
        Set(value As System.String)
          [Set](CType(_container, DOCLST01View).REFID_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("REFID_VALUEQMODE")>
      Public Property REFID_VALUEQMODE As System.String
        Get
          Return [Get](CType(_container, DOCLST01View).REFID_VALUEQMODEColumn)
        End Get
        Set(value As System.String)
          [Set](CType(_container, DOCLST01View).REFID_VALUEQMODEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("REFID_VALUEINFOCONDPARAM")>
      Public Property REFID_VALUEINFOCONDPARAM As System.String
        Get
          Return [Get](CType(_container, DOCLST01View).REFID_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As System.String)
          [Set](CType(_container, DOCLST01View).REFID_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Labelled REFID. Like CASCID_VALUEDB, writing here does not itself copy the value into
      ''' REFID_VALUE the way DOCLST01Row.REFID does.
      ''' </summary>
      <System.ComponentModel.DisplayName("REFID")>
      Public Property REFID_VALUEDB As System.String
        Get
          Return [Get](CType(_container, DOCLST01View).REFID_VALUEDBColumn)
        End Get
        Set(value As System.String)
          [Set](CType(_container, DOCLST01View).REFID_VALUEDBColumn, value)
        End Set
      End Property


      ''' <summary>
      ''' Labelled REFVZELID_DESC, the same VALUE cell that DOCLST01Row.REFVZELID_DESC returns.
      ''' </summary>
      <System.ComponentModel.DisplayName("REFVZELID_DESC")>
      Public Property REFVZELID_VALUE As System.String
        Get
          Return [Get](CType(_container, DOCLST01View).REFVZELID_VALUEColumn)
        End Get
        Set(value As System.String)
          [Set](CType(_container, DOCLST01View).REFVZELID_VALUEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("REFVZELID_VALUEFIC")>
      Public Property REFVZELID_VALUEFIC As System.String
        Get
          Return [Get](CType(_container, DOCLST01View).REFVZELID_VALUEFICColumn)
        End Get
        Set(value As System.String)
          [Set](CType(_container, DOCLST01View).REFVZELID_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("REFVZELID_VALUEQMODE")>
      Public Property REFVZELID_VALUEQMODE As System.String
        Get
          Return [Get](CType(_container, DOCLST01View).REFVZELID_VALUEQMODEColumn)
        End Get
        Set(value As System.String)
          [Set](CType(_container, DOCLST01View).REFVZELID_VALUEQMODEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("REFVZELID_VALUEINFOCONDPARAM")>
      Public Property REFVZELID_VALUEINFOCONDPARAM As System.String
        Get
          Return [Get](CType(_container, DOCLST01View).REFVZELID_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As System.String)
          [Set](CType(_container, DOCLST01View).REFVZELID_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Labelled REFVZELID. This setter writes the view column directly and does not itself apply
      ''' the table row's copy into VALUE.
      ''' </summary>
      <System.ComponentModel.DisplayName("REFVZELID")>
      Public Property REFVZELID_VALUEDB As System.String
        Get
          Return [Get](CType(_container, DOCLST01View).REFVZELID_VALUEDBColumn)
        End Get
        Set(value As System.String)
          [Set](CType(_container, DOCLST01View).REFVZELID_VALUEDBColumn, value)
        End Set
      End Property

    End Class 'DOCLST01RowView

#End Region

  End Class

End Namespace 'PO7DataClassLibrary.BaseTypes.P6.DOCL
