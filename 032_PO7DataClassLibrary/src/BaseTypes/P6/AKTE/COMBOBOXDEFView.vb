Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Interfaces
Imports PatConstants

Namespace BaseTypes.P6.AKTE

  ''' <summary>
  ''' View class for table COMBOBOXDEF.
  ''' </summary>
  Partial Public Class COMBOBOXDEFView
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Columns"
    ''' <summary>
    ''' Each field is set only in CreateColumns and stays Nothing until that has run.
    ''' </summary>
    Protected _AKTEST07_COMBOBOXVALUEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' The only column field not typed String. Its type arguments must match the ModelColumn(Of
    ''' Date) cast in AKTEST07_COMBODATE and the Date.MinValue default given in CreateColumns, so a
    ''' change of type has to touch all three places.
    ''' </summary>
    Protected _AKTEST07_COMBODATEColumn As ModelColumn(Of Date, Date)
    ''' <summary>
    ''' Last of the three fields whose source column lives in the AKTEST07 table rather than in this
    ''' view's own table.
    ''' </summary>
    Protected _AKTEST07_COMBOCOMMENTColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Starts the five fields over the COMBOBOXDEF columns VALUE, VALUEFIC, VALUEQMODE,
    ''' VALUEINFOCONDPARAM and VALUEDB. The same five source names come back under the COMBOVARFIELD
    ''' prefix at the end of this region, and only the prefix keeps the two sets of fields apart.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUEColumn As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' From here to VALUE23, each field wraps the VALUEn column of COMBOBOXDEFTable with the same
    ''' number. The column's ColFunction tag is attached only on the table side, in AddColumns.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUE1Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE2Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE3Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE4Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE5Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE6Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE7Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE8Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE9Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE10Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE11Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE12Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE13Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE14Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE15Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE16Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE17Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE18Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE19Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE20Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE21Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE22Column As ModelColumn(Of String, String)
    ''' <summary>
    ''' VALUE23 is the last COMBOBOXDEF field. For a new VALUEn table column to appear in this view,
    ''' it needs a field here, a wrapper in CreateColumns, a column property and a row-view
    ''' accessor.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUE23Column As ModelColumn(Of String, String)
    ''' <summary>
    ''' The COMBOVARFIELD fields wrap columns of AKTEST07View.COMBOVARFIELDTable. Those columns have
    ''' the same member names as the ones in COMBOBOXDEFTable, so only the field prefix tells which
    ''' table a value comes from.
    ''' </summary>
    Protected _COMBOVARFIELD_VALUEColumn As ModelColumn(Of String, String)
    Protected _COMBOVARFIELD_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _COMBOVARFIELD_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _COMBOVARFIELD_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Last field, and also the last column that CreateColumns adds to Columns.
    ''' </summary>
    Protected _COMBOVARFIELD_VALUEDBColumn As ModelColumn(Of String, String)
#End Region

#Region "Constructors"

    ''' <summary>
    ''' Unparented view over the whole table. The name passed to the base must stay COMBOBOXDEF,
    ''' because CreateColumns uses that key to find this table in _tables.
    ''' </summary>
    Public Sub New(mt As COMBOBOXDEFTable)
      ' CreateView takes this constructor when it gets no parent row. The table itself is the only
      ' source handed to the base, and no relation is passed.
      MyBase.New("COMBOBOXDEF", mt)
    End Sub

    ''' <summary>
    ''' The four parented constructors differ only in the parent type: an AKTEST07 row view or row,
    ''' or a COMBOBOXDEF row view or row. Each passes the parent and the relation to the base
    ''' unchanged.
    ''' </summary>
    Public Sub New(parentRow As AKTEST07View.AKTEST07RowView, relation As ModelRelation)
      ' Chosen by CreateView when the parent is an AKTEST07RowView, the row-view form of an
      ' AKTEST07 parent.
      MyBase.New("COMBOBOXDEF", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Chosen for a plain AKTEST07Row. CreateView tests for the AKTEST07 row view before it tests
    ''' for this row type.
    ''' </summary>
    Public Sub New(parentRow As AKTEST07View.AKTEST07Table.AKTEST07Row, relation As ModelRelation)
      MyBase.New("COMBOBOXDEF", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Lets a COMBOBOXDEF view hang under a COMBOBOXDEF row view, so the parent is a row of the
    ''' same table this view shows.
    ''' </summary>
    Public Sub New(parentRow As COMBOBOXDEFRowView, relation As ModelRelation)
      MyBase.New("COMBOBOXDEF", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the constructor above, but for a plain COMBOBOXDEFRow, the type that NewRow on
    ''' COMBOBOXDEFTable creates.
    ''' </summary>
    Public Sub New(parentRow As COMBOBOXDEFTable.COMBOBOXDEFRow, relation As ModelRelation)
      MyBase.New("COMBOBOXDEF", parentRow, relation)
    End Sub
#End Region

#Region "CreateColumns"
    ''' <summary>
    ''' Reads three tables from _tables by name: AKTEST07, COMBOBOXDEF and COMBOVARFIELD. Each entry
    ''' must hold the exact type named in its CType, or the cast throws InvalidCastException. The
    ''' COMBOVARFIELD table is the one nested in AKTEST07View, not a child of COMBOBOXDEFTable.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      ' All three CType casts run before any column is built, so a wrong-typed table entry fails
      ' here and no column is created. If the lookup yields Nothing, the cast passes and the
      ' failure moves to the first member access on parentTable.
      Dim parentTable As AKTEST07View.AKTEST07Table = CType(_tables.Value("AKTEST07"), AKTEST07View.AKTEST07Table)
      ' mt is this view's own table. It is the source of 28 of the view's 36 columns: the five
      ' VALUE columns and VALUE1 to VALUE23.
      Dim mt As COMBOBOXDEFTable = CType(_tables.Value("COMBOBOXDEF"), COMBOBOXDEFTable)
      ' Supplies the last five view columns. Its type is nested in AKTEST07View, so the cast fails
      ' for any other table type, even one with the same column names.
      Dim parentTable1 As AKTEST07View.COMBOVARFIELDTable = CType(_tables.Value("COMBOVARFIELD"), AKTEST07View.COMBOVARFIELDTable)
      ' Each view column wraps one source column, and its name is the source table name, an
      ' underscore and the source column name. These names must stay unique across the view,
      ' because COMBOBOXDEF and COMBOVARFIELD both have columns named VALUE, VALUEFIC, VALUEQMODE,
      ' VALUEINFOCONDPARAM and VALUEDB.
      _AKTEST07_COMBOBOXVALUEColumn = New ModelColumn(Of String, String)("AKTEST07_COMBOBOXVALUE", parentTable.COMBOBOXVALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
      ' Each wrapper is added to Columns right after it is built, in the order the fields are
      ' declared. The view ends with 36 columns: three from AKTEST07, 28 from COMBOBOXDEF and five
      ' from COMBOVARFIELD.
      Columns.Add(_AKTEST07_COMBOBOXVALUEColumn)
      ' Date is a value type, so this column gets Date.MinValue where the string columns pass
      ' Nothing. In Visual Basic, Nothing assigned to a Date yields Date.MinValue, so an unset
      ' date has no separate empty value.
      _AKTEST07_COMBODATEColumn = New ModelColumn(Of Date, Date)("AKTEST07_COMBODATE", parentTable.COMBODATEColumn, Nothing, Date.MinValue, New ModelColumnFilter() {})
      ' Added second, between COMBOBOXVALUE and COMBOCOMMENT. Its row-view property reads it
      ' through a ModelColumn(Of Date) cast.
      Columns.Add(_AKTEST07_COMBODATEColumn)
      _AKTEST07_COMBOCOMMENTColumn = New ModelColumn(Of String, String)("AKTEST07_COMBOCOMMENT", parentTable.COMBOCOMMENTColumn, Nothing, Nothing, New ModelColumnFilter() {})
      ' After this line all three AKTEST07 columns are in place, and every remaining column comes
      ' from mt or parentTable1.
      Columns.Add(_AKTEST07_COMBOCOMMENTColumn)
      _COMBOBOXDEF_VALUEColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE", mt.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
      ' The first column taken from the view's own table. The row view exposes it as
      ' COMBOBOXDEF_VALUE, but its display name is COMBOBOXDEF_DESC rather than this column name.
      Columns.Add(_COMBOBOXDEF_VALUEColumn)
      _COMBOBOXDEF_VALUEFICColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEFIC", mt.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
      ' Its source is VALUEFIC of COMBOBOXDEF. The row view shows it under the bare display name
      ' VALUEFIC.
      Columns.Add(_COMBOBOXDEF_VALUEFICColumn)
      _COMBOBOXDEF_VALUEQMODEColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEQMODE", mt.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
      ' Its source is VALUEQMODE. Like VALUEFIC, it loses the table prefix in the row view's
      ' display name but keeps the prefix in the column name given here.
      Columns.Add(_COMBOBOXDEF_VALUEQMODEColumn)
      _COMBOBOXDEF_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
      ' The view column name keeps the COMBOBOXDEF_ prefix even though the row view's display name
      ' drops it. The name given here is the one that has to stay unique within Columns.
      Columns.Add(_COMBOBOXDEF_VALUEINFOCONDPARAMColumn)
      _COMBOBOXDEF_VALUEDBColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEDB", mt.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
      ' Last of the five VALUE columns taken from mt. The row view displays it with the bare table
      ' name COMBOBOXDEF.
      Columns.Add(_COMBOBOXDEF_VALUEDBColumn)
      ' Only VALUE1 to VALUE23 and the five VALUE columns of COMBOBOXDEF appear in the view. PKEY,
      ' REFPKEY, IDX and ¤RowIdentifier get no view column.
      _COMBOBOXDEF_VALUE1Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE1", mt.VALUE1Column, Nothing, Nothing, New ModelColumnFilter() {})
      ' Wraps VALUE1, the table column tagged NULLALLOWED in AddColumns. Like every other String
      ' wrapper, this call passes only the name, the source column, two Nothing values and an
      ' empty filter array.
      Columns.Add(_COMBOBOXDEF_VALUE1Column)
      _COMBOBOXDEF_VALUE2Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE2", mt.VALUE2Column, Nothing, Nothing, New ModelColumnFilter() {})
      ' VALUE2 carries the INSTEADOFNULL tag on the table side, while the view column name keeps
      ' only the number.
      Columns.Add(_COMBOBOXDEF_VALUE2Column)
      _COMBOBOXDEF_VALUE3Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE3", mt.VALUE3Column, Nothing, Nothing, New ModelColumnFilter() {})
      Columns.Add(_COMBOBOXDEF_VALUE3Column)
      _COMBOBOXDEF_VALUE4Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE4", mt.VALUE4Column, Nothing, Nothing, New ModelColumnFilter() {})
      Columns.Add(_COMBOBOXDEF_VALUE4Column)
      _COMBOBOXDEF_VALUE5Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE5", mt.VALUE5Column, Nothing, Nothing, New ModelColumnFilter() {})
      ' VALUE5 carries the LKEY tag on the table side. Here it is simply COMBOBOXDEF_VALUE5, built
      ' like its neighbours.
      Columns.Add(_COMBOBOXDEF_VALUE5Column)
      _COMBOBOXDEF_VALUE6Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE6", mt.VALUE6Column, Nothing, Nothing, New ModelColumnFilter() {})
      Columns.Add(_COMBOBOXDEF_VALUE6Column)
      _COMBOBOXDEF_VALUE7Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE7", mt.VALUE7Column, Nothing, Nothing, New ModelColumnFilter() {})
      Columns.Add(_COMBOBOXDEF_VALUE7Column)
      _COMBOBOXDEF_VALUE8Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE8", mt.VALUE8Column, Nothing, Nothing, New ModelColumnFilter() {})
      Columns.Add(_COMBOBOXDEF_VALUE8Column)
      _COMBOBOXDEF_VALUE9Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE9", mt.VALUE9Column, Nothing, Nothing, New ModelColumnFilter() {})
      Columns.Add(_COMBOBOXDEF_VALUE9Column)
      _COMBOBOXDEF_VALUE10Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE10", mt.VALUE10Column, Nothing, Nothing, New ModelColumnFilter() {})
      Columns.Add(_COMBOBOXDEF_VALUE10Column)
      _COMBOBOXDEF_VALUE11Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE11", mt.VALUE11Column, Nothing, Nothing, New ModelColumnFilter() {})
      Columns.Add(_COMBOBOXDEF_VALUE11Column)
      _COMBOBOXDEF_VALUE12Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE12", mt.VALUE12Column, Nothing, Nothing, New ModelColumnFilter() {})
      ' VALUE12 to VALUE17 and VALUE21 carry the tags that begin with UNIT or USEUNIT. Their
      ' wrappers are still String to String, with no different arguments.
      Columns.Add(_COMBOBOXDEF_VALUE12Column)
      _COMBOBOXDEF_VALUE13Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE13", mt.VALUE13Column, Nothing, Nothing, New ModelColumnFilter() {})
      Columns.Add(_COMBOBOXDEF_VALUE13Column)
      _COMBOBOXDEF_VALUE14Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE14", mt.VALUE14Column, Nothing, Nothing, New ModelColumnFilter() {})
      Columns.Add(_COMBOBOXDEF_VALUE14Column)
      _COMBOBOXDEF_VALUE15Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE15", mt.VALUE15Column, Nothing, Nothing, New ModelColumnFilter() {})
      Columns.Add(_COMBOBOXDEF_VALUE15Column)
      _COMBOBOXDEF_VALUE16Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE16", mt.VALUE16Column, Nothing, Nothing, New ModelColumnFilter() {})
      Columns.Add(_COMBOBOXDEF_VALUE16Column)
      _COMBOBOXDEF_VALUE17Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE17", mt.VALUE17Column, Nothing, Nothing, New ModelColumnFilter() {})
      Columns.Add(_COMBOBOXDEF_VALUE17Column)
      _COMBOBOXDEF_VALUE18Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE18", mt.VALUE18Column, Nothing, Nothing, New ModelColumnFilter() {})
      Columns.Add(_COMBOBOXDEF_VALUE18Column)
      _COMBOBOXDEF_VALUE19Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE19", mt.VALUE19Column, Nothing, Nothing, New ModelColumnFilter() {})
      Columns.Add(_COMBOBOXDEF_VALUE19Column)
      _COMBOBOXDEF_VALUE20Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE20", mt.VALUE20Column, Nothing, Nothing, New ModelColumnFilter() {})
      ' VALUE20 and VALUE22 carry COLORGRADIENT and WITHCOLORSCALE. Their wrappers are also built
      ' with the same String to String pattern.
      Columns.Add(_COMBOBOXDEF_VALUE20Column)
      _COMBOBOXDEF_VALUE21Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE21", mt.VALUE21Column, Nothing, Nothing, New ModelColumnFilter() {})
      Columns.Add(_COMBOBOXDEF_VALUE21Column)
      _COMBOBOXDEF_VALUE22Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE22", mt.VALUE22Column, Nothing, Nothing, New ModelColumnFilter() {})
      Columns.Add(_COMBOBOXDEF_VALUE22Column)
      _COMBOBOXDEF_VALUE23Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE23", mt.VALUE23Column, Nothing, Nothing, New ModelColumnFilter() {})
      ' Last COMBOBOXDEF wrapper. VALUE23's ONLYONCE tag is set on the table column, and this call
      ' passes nothing that depends on it.
      Columns.Add(_COMBOBOXDEF_VALUE23Column)
      ' From here on the columns come from parentTable1, the COMBOVARFIELD table. They mirror the
      ' first five COMBOBOXDEF columns, and only the prefix tells the two groups apart.
      _COMBOVARFIELD_VALUEColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUE", parentTable1.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
      ' From here the source object is parentTable1. Writing mt in its place would still compile,
      ' because both tables have a VALUEColumn, and would quietly point the COMBOVARFIELD column
      ' at COMBOBOXDEF data.
      Columns.Add(_COMBOVARFIELD_VALUEColumn)
      _COMBOVARFIELD_VALUEFICColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEFIC", parentTable1.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
      ' Same pairing for VALUEFIC. In the row view, the COMBOVARFIELD_ prefixed name given here is
      ' also its display name.
      Columns.Add(_COMBOVARFIELD_VALUEFICColumn)
      _COMBOVARFIELD_VALUEQMODEColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEQMODE", parentTable1.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
      ' The name differs from COMBOBOXDEF_VALUEQMODE only in the prefix, and that prefix is what
      ' keeps Columns free of duplicate names.
      Columns.Add(_COMBOVARFIELD_VALUEQMODEColumn)
      _COMBOVARFIELD_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEINFOCONDPARAM", parentTable1.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
      Columns.Add(_COMBOVARFIELD_VALUEINFOCONDPARAMColumn)
      _COMBOVARFIELD_VALUEDBColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEDB", parentTable1.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
      ' Last column added. After this call every field is set, and none of the column properties
      ' returns Nothing any more.
      Columns.Add(_COMBOVARFIELD_VALUEDBColumn)
    End Sub
#End Region

#Region "Column properties"
    ''' <summary>
    ''' Returns Nothing if read before CreateColumns has run, and the same goes for every column
    ''' property below.
    ''' </summary>
    Public ReadOnly Property AKTEST07_COMBOBOXVALUEColumn() As ModelColumn(Of String, String)
      Get
        ' Returns the same instance that CreateColumns stored and added to Columns, so a caller
        ' holding this reference and code walking Columns see the same object.
        Return _AKTEST07_COMBOBOXVALUEColumn
      End Get
    End Property
    Public ReadOnly Property AKTEST07_COMBODATEColumn() As ModelColumn(Of Date, Date)
      Get
        ' Typed ModelColumn(Of Date, Date). The AKTEST07_COMBODATE row property casts it to
        ' ModelColumn(Of Date) before every read and write.
        Return _AKTEST07_COMBODATEColumn
      End Get
    End Property
    Public ReadOnly Property AKTEST07_COMBOCOMMENTColumn() As ModelColumn(Of String, String)
      Get
        ' Backs AKTEST07_COMBOCOMMENT in the row view, which is displayed under that same name.
        Return _AKTEST07_COMBOCOMMENTColumn
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUEColumn() As ModelColumn(Of String, String)
      Get
        ' Backs the row-view property COMBOBOXDEF_VALUE, whose DisplayName is COMBOBOXDEF_DESC, so
        ' this column's name and its displayed label differ.
        Return _COMBOBOXDEF_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        ' Backs COMBOBOXDEF_VALUEDB, which is displayed as the bare table name COMBOBOXDEF.
        Return _COMBOBOXDEF_VALUEDBColumn
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE1Column() As ModelColumn(Of String, String)
      Get
        ' The VALUE1 to VALUE23 getters all follow this pattern. Each one is read by the row-view
        ' property with the matching number.
        Return _COMBOBOXDEF_VALUE1Column
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE2Column() As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE2Column
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE3Column() As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE3Column
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE4Column() As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE4Column
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE5Column() As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE5Column
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE6Column() As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE6Column
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE7Column() As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE7Column
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE8Column() As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE8Column
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE9Column() As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE9Column
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE10Column() As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE10Column
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE11Column() As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE11Column
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE12Column() As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE12Column
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE13Column() As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE13Column
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE14Column() As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE14Column
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE15Column() As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE15Column
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE16Column() As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE16Column
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE17Column() As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE17Column
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE18Column() As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE18Column
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE19Column() As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE19Column
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE20Column() As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE20Column
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE21Column() As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE21Column
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE22Column() As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE22Column
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE23Column() As ModelColumn(Of String, String)
      Get
        ' Last COMBOBOXDEF getter. The next five return the COMBOVARFIELD columns built from
        ' parentTable1 in CreateColumns.
        Return _COMBOBOXDEF_VALUE23Column
      End Get
    End Property
    Public ReadOnly Property COMBOVARFIELD_VALUEColumn() As ModelColumn(Of String, String)
      Get
        ' Differs from COMBOBOXDEF_VALUEColumn only in its prefix, and its source column has the
        ' same name VALUE, so pick by prefix when wiring code to it.
        Return _COMBOVARFIELD_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property COMBOVARFIELD_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return _COMBOVARFIELD_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property COMBOVARFIELD_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return _COMBOVARFIELD_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property COMBOVARFIELD_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return _COMBOVARFIELD_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property COMBOVARFIELD_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        ' Last column property. With it, each of the 36 fields has exactly one read-only property.
        Return _COMBOVARFIELD_VALUEDBColumn
      End Get
    End Property
#End Region

    ''' <summary>
    ''' AddLoadedHandler according to the foreign keys
    ''' </summary>
    Protected Overrides Sub AddLoadedHandler(loadable As ILoadable)
      ' Calls the base first, then attaches this view to AKTEST07 and COMBOVARFIELD, the two other
      ' tables that CreateColumns reads from. Keep these lines in step with the tables used there.
      MyBase.AddLoadedHandler(loadable)
      ' The loadable argument goes only to the base call. These two calls instead pass this view,
      ' plus an ILoadable fetched from Tables by name, to AddLoadedHandler on
      ' ObroFen.Data.ModelView. The CType to ILoadable throws InvalidCastException if the stored
      ' table does not implement that interface.
      ObroFen.Data.ModelView.AddLoadedHandler(Me, CType(Tables.Value("AKTEST07"), ILoadable))
      ' The key COMBOVARFIELD must be spelled exactly as in CreateColumns, or Tables.Value returns
      ' a different entry from the one the view's columns were built over.
      ObroFen.Data.ModelView.AddLoadedHandler(Me, CType(Tables.Value("COMBOVARFIELD"), ILoadable))
    End Sub

    ''' <summary>
    ''' The cast throws InvalidCastException if innerRow is not a COMBOBOXDEFRow, so this view only
    ''' works over a COMBOBOXDEFTable.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      ' Wraps the table row in the typed row view and hands over Me as the owning view. The row
      ' view's accessors reach the 36 view columns through that view.
      Return New COMBOBOXDEFRowView(Me, CType(innerRow, COMBOBOXDEFTable.COMBOBOXDEFRow))
    End Function

    ''' <summary>
    ''' Must name the same type that NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        ' Reports COMBOBOXDEFRowView, while the nested table reports COMBOBOXDEFRow, so the view
        ' and its table name different row types.
        Return GetType(COMBOBOXDEFRowView)
      End Get
    End Property

#Region "COMBOBOXDEFTable"

    ''' <summary>
    ''' Table for COMBOBOXDEF records. It holds key and index columns, five VALUE columns, 23 tagged
    ''' VALUEn columns and a ¤RowIdentifier. Its public constructor links three VALUEST child tables
    ''' through that identifier.
    ''' </summary>
    Public Class COMBOBOXDEFTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' The only column flagged as primary key. For every row created through NewRow, InitRow sets
      ''' the primary key from the row's RowIdentifier.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
      ''' <summary>
      ''' Has no default, and no code in this file writes it, unlike PKEY, which InitRow fills.
      ''' COMBOBOXDEFRow.REFPKEY is its only accessor here.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
      ''' <summary>
      ''' Defaults to 0, so a row whose IDX was never set reads as 0 rather than Nothing.
      ''' </summary>
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
      ''' <summary>
      ''' VALUE to VALUEDB are plain String columns whose default is Nothing. The view exposes them
      ''' with the COMBOBOXDEF_ prefix, next to the same-named COMBOVARFIELD columns.
      ''' </summary>
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
      ''' <summary>
      ''' VALUE1 to VALUE23 are declared here in numeric order. A column has no ColFunction entry
      ''' until AddColumns runs and assigns its tag.
      ''' </summary>
      Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUE3Column As New ModelColumn(Of String)("VALUE3", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUE4Column As New ModelColumn(Of String)("VALUE4", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUE5Column As New ModelColumn(Of String)("VALUE5", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUE6Column As New ModelColumn(Of String)("VALUE6", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUE7Column As New ModelColumn(Of String)("VALUE7", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUE8Column As New ModelColumn(Of String)("VALUE8", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUE9Column As New ModelColumn(Of String)("VALUE9", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUE10Column As New ModelColumn(Of String)("VALUE10", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUE11Column As New ModelColumn(Of String)("VALUE11", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUE12Column As New ModelColumn(Of String)("VALUE12", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUE13Column As New ModelColumn(Of String)("VALUE13", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUE14Column As New ModelColumn(Of String)("VALUE14", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUE15Column As New ModelColumn(Of String)("VALUE15", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUE16Column As New ModelColumn(Of String)("VALUE16", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUE17Column As New ModelColumn(Of String)("VALUE17", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUE18Column As New ModelColumn(Of String)("VALUE18", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUE19Column As New ModelColumn(Of String)("VALUE19", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUE20Column As New ModelColumn(Of String)("VALUE20", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUE21Column As New ModelColumn(Of String)("VALUE21", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUE22Column As New ModelColumn(Of String)("VALUE22", Nothing, New ModelColumnFilter() {})
      ''' <summary>
      ''' Last of the ReadOnly column fields. Each is created by its field initializer once per
      ''' table instance, so two COMBOBOXDEFTable instances never share a column object.
      ''' </summary>
      Public ReadOnly VALUE23Column As New ModelColumn(Of String)("VALUE23", Nothing, New ModelColumnFilter() {})

      ''' <summary>
      ''' Create a COMBOBOXDEFTable
      ''' </summary>
      Protected Sub New()
        ' Builds only the columns: no parent table, no child tables and no relations. Clone relies
        ' on this to get an empty table of the right type.
        MyBase.New("COMBOBOXDEF")
        ' In both constructors InitClass runs only after the columns have been added.
        AddColumns()
        ' Clone never calls InitClass directly, but it reaches InitClass through this constructor.
        InitClass()
      End Sub

      ''' <summary>
      ''' Builds the table under an AKTEST07 parent, and the order of steps matters. AddColumns has
      ''' to put ¤RowIdentifier in place before the relations below read it. CreateChildTables has
      ''' to build the three VALUEST child tables before their ¤ParentRowIdentifier columns are
      ''' looked up by table name. InitClass runs last, once columns, child tables and relations all
      ''' exist.
      ''' </summary>
      Public Sub New(parentTable As AKTEST07View.AKTEST07Table)
        ' Passes the AKTEST07Table parent to the base, whereas the protected constructor passes
        ' only the name.
        MyBase.New("COMBOBOXDEF", parentTable)
        AddColumns()
        CreateChildTables()
        ' add foreign key constraints
        CreateRelation("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", Columns.Column("¤RowIdentifier"), Column("COMBOBOXDEF_VALUEST00", "¤ParentRowIdentifier"), True).ExtendedProperties("Key") = ""
        ' Each relation name is COMBOBOXDEF_ followed by the child table's name. The parent side
        ' comes from Columns.Column on this table, and the child side comes from Column with the
        ' child table's name. Each relation gets its own Key literal in ExtendedProperties, copied
        ' as it stands.
        CreateRelation("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", Columns.Column("¤RowIdentifier"), Column("COMBOBOXDEF_VALUEST01", "¤ParentRowIdentifier"), True).ExtendedProperties("Key") = "2290ae00d97a47ab9aff52b7e2fdee8d"
        ' Third and last relation, to COMBOBOXDEF_VALUEST02. Like the other two, it uses this
        ' table's ¤RowIdentifier as the parent column and True as its last argument.
        CreateRelation("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", Columns.Column("¤RowIdentifier"), Column("COMBOBOXDEF_VALUEST02", "¤ParentRowIdentifier"), True).ExtendedProperties("Key") = "c27286a9c05549628451c778c3007c69"
        InitClass()
      End Sub

      ''' <summary>
      ''' Builds on the protected constructor, so the new instance starts without child tables or
      ''' relations before InitClone works on it.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' InitClone receives a table built by the protected constructor. What gets copied onto
        ' that new table is decided in InitClone, not here.
        Return InitClone(New COMBOBOXDEFTable())
      End Function

      ''' <summary>
      ''' Columns are added in a fixed order: the key columns, the five VALUE columns,
      ''' ¤RowIdentifier, then VALUE1 to VALUE23. Both constructors call this before anything else
      ''' on the table.
      ''' </summary>
      Protected Sub AddColumns()
        ' PKEY is added first, and it is the column InitRow writes for every new row.
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        ' IDX comes third and is the only Integer column in the table.
        Columns.Add(IDXColumn)
        ' The five VALUE columns follow the key columns and come before ¤RowIdentifier. They carry
        ' no ColFunction tag.
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
        ' ¤RowIdentifier sits between VALUEDB and VALUE1 in the column order and is flagged
        ' through its IsGuidColumn extended property. The lookup uses the table name COMBOBOXDEF,
        ' which must match the name passed to MyBase.New.
        Columns.Add(New GuidColumn("¤RowIdentifier", New ModelColumnFilter() {}))
        ' The GuidColumn is not kept in a field. This name lookup, and the ones in the relations,
        ' are the only ways this file reaches it.
        Column("COMBOBOXDEF", "¤RowIdentifier").ExtendedProperties("IsGuidColumn") = True
        ' VALUE1 is the first column after ¤RowIdentifier. From here on, each Add is followed
        ' right away by the ColFunction tag for that same column.
        Columns.Add(VALUE1Column)
        ' The meaning of each VALUEn column lives only in the ColFunction extended property set
        ' right after it is added, not in the number in its name. Moving or renumbering a column
        ' means moving its tag with it, or the column takes on another function. All 23 are String
        ' columns with Nothing as default, whatever their tag says.
        VALUE1Column.ExtendedProperties("ColFunction") = "NULLALLOWED"
        Columns.Add(VALUE2Column)
        ' Each tag is a plain string literal, so a misspelled tag is not caught when the table is
        ' built.
        VALUE2Column.ExtendedProperties("ColFunction") = "INSTEADOFNULL"
        Columns.Add(VALUE3Column)
        VALUE3Column.ExtendedProperties("ColFunction") = "GALBETO"
        Columns.Add(VALUE4Column)
        VALUE4Column.ExtendedProperties("ColFunction") = "SQMODE"
        Columns.Add(VALUE5Column)
        VALUE5Column.ExtendedProperties("ColFunction") = "LKEY"
        Columns.Add(VALUE6Column)
        VALUE6Column.ExtendedProperties("ColFunction") = "VFCNTX"
        Columns.Add(VALUE7Column)
        VALUE7Column.ExtendedProperties("ColFunction") = "VFMODE"
        Columns.Add(VALUE8Column)
        ' WITHDATE and WITHREFERENCE go on VALUE8 and VALUE9. The tags are strings stored in
        ' ExtendedProperties, and nothing in this file reads them back.
        VALUE8Column.ExtendedProperties("ColFunction") = "WITHDATE"
        Columns.Add(VALUE9Column)
        VALUE9Column.ExtendedProperties("ColFunction") = "WITHREFERENCE"
        Columns.Add(VALUE10Column)
        VALUE10Column.ExtendedProperties("ColFunction") = "PROTECT"
        Columns.Add(VALUE11Column)
        VALUE11Column.ExtendedProperties("ColFunction") = "ATRTYPE"
        Columns.Add(VALUE12Column)
        ' VALUE12 to VALUE17 and VALUE21 take the UNIT or USEUNIT tags, and VALUE18 takes
        ' CURRENCYID. All of them stay String columns.
        VALUE12Column.ExtendedProperties("ColFunction") = "UNITID"
        Columns.Add(VALUE13Column)
        VALUE13Column.ExtendedProperties("ColFunction") = "UNITDECIMAL"
        Columns.Add(VALUE14Column)
        VALUE14Column.ExtendedProperties("ColFunction") = "UNITMIN"
        Columns.Add(VALUE15Column)
        VALUE15Column.ExtendedProperties("ColFunction") = "UNITMAX"
        Columns.Add(VALUE16Column)
        VALUE16Column.ExtendedProperties("ColFunction") = "USEUNITMIN"
        Columns.Add(VALUE17Column)
        VALUE17Column.ExtendedProperties("ColFunction") = "USEUNITMAX"
        Columns.Add(VALUE18Column)
        VALUE18Column.ExtendedProperties("ColFunction") = "CURRENCYID"
        Columns.Add(VALUE19Column)
        VALUE19Column.ExtendedProperties("ColFunction") = "ISATTRIBUTE"
        Columns.Add(VALUE20Column)
        VALUE20Column.ExtendedProperties("ColFunction") = "COLORGRADIENT"
        Columns.Add(VALUE21Column)
        VALUE21Column.ExtendedProperties("ColFunction") = "UNITIDVALUE"
        Columns.Add(VALUE22Column)
        VALUE22Column.ExtendedProperties("ColFunction") = "WITHCOLORSCALE"
        Columns.Add(VALUE23Column)
        ' The last column and the last tag. Counting ¤RowIdentifier, the table now holds 32
        ' columns.
        VALUE23Column.ExtendedProperties("ColFunction") = "ONLYONCE"
      End Sub

      ''' <summary>
      ''' Called only from the public constructor, so the protected constructor, and therefore
      ''' Clone, create no child tables. Being Overridable, it can be replaced in a subclass, but
      ''' the constructor's relation lookups still expect tables named COMBOBOXDEF_VALUEST00, 01 and
      ''' 02.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        ' The instances are not stored. Each is built with Me as its parent table, and the
        ' relations in the constructor later find them by table name.
        Dim ns As New COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table(Me)
        Dim ns1 As New COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table(Me)
        Dim ns2 As New COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table(Me)
      End Sub

      ''' <summary>
      ''' Picks a constructor by the runtime type of parentRow. With no parent row, parentRelation
      ''' is ignored and an unparented view over this table is returned. The AKTEST07 and
      ''' COMBOBOXDEF rows and row views each have their own constructor, and any other row type
      ''' goes to the base implementation.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        ' Holds the chosen view. Every branch below assigns it, so the single Return at the end
        ' never sees an unset value.
        Dim result As ObroFen.Data.ModelView
        ' Handled first, so a missing parent row never reaches the type checks below.
        If parentRow Is Nothing Then
          result = New COMBOBOXDEFView(Me)
        ElseIf TypeOf parentRow Is AKTEST07View.AKTEST07RowView Then
          ' The TypeOf tests run from top to bottom and the first match wins, so the AKTEST07 row
          ' view is tested before the plain AKTEST07 row.
          result = New COMBOBOXDEFView(CType(parentRow, AKTEST07View.AKTEST07RowView), parentRelation)
        ElseIf TypeOf parentRow Is AKTEST07View.AKTEST07Table.AKTEST07Row Then
          ' Each CType follows a TypeOf test for the same type, so these casts do not throw.
          result = New COMBOBOXDEFView(CType(parentRow, AKTEST07View.AKTEST07Table.AKTEST07Row), parentRelation)
        ElseIf TypeOf parentRow Is COMBOBOXDEFRowView Then
          ' A COMBOBOXDEF row view as parent gives a COMBOBOXDEF view nested under a row of the
          ' same table.
          result = New COMBOBOXDEFView(CType(parentRow, COMBOBOXDEFRowView), parentRelation)
        ElseIf TypeOf parentRow Is COMBOBOXDEFTable.COMBOBOXDEFRow Then
          result = New COMBOBOXDEFView(CType(parentRow, COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
        Else
          ' Any row type not listed above falls through to the base implementation. This override
          ' raises no error of its own for such rows.
          result = MyBase.CreateView(parentRelation, parentRow)
        End If
        Return result
      End Function

      ''' <summary>
      ''' Every row made by NewRow gets its primary key set to its own RowIdentifier, so the two
      ''' start out equal. Assigning PKEY later breaks that match, and a row created without going
      ''' through NewRow skips this step.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' PrimaryKeyColumn is read from the base rather than naming PKEYColumn. In this table,
        ' PKEY is the only column with IsPKey set.
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        ' Returns the row it was given, so NewRow can pass the result of the call straight back.
        Return result
      End Function

      ''' <summary>
      ''' Always routes the new row through InitRow, which is the only place here that fills the
      ''' primary key.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        ' Creates the row with Me as its table and hands it to InitRow, so callers get the row
        ' back with PKEY already filled.
        Return InitRow(New COMBOBOXDEFRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          ' The table's row type is COMBOBOXDEFRow, while the view reports COMBOBOXDEFRowView, so
          ' code that compares the two RowType values sees different types.
          Return GetType(COMBOBOXDEFRow)
        End Get
      End Property

      ''' <summary>
      ''' Reports this table as a ViewTable.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          ' Returns the same kind for every instance, and nothing in the constructors changes it.
          Return enumTableKind.ViewTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row class. Every accessor casts _container to COMBOBOXDEFTable, so a row held by
      ''' another table type throws InvalidCastException on first access.
      ''' </summary>
      Public Class COMBOBOXDEFRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As COMBOBOXDEFTable)
          ' Only forwards the table. The typed accessors below reach their columns through
          ' _container, not through a field of their own.
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            ' For a row that came from NewRow, returns the value InitRow wrote, unless PKEY has
            ' been set since.
            Return [Get](CType(_container, COMBOBOXDEFTable).PKEYColumn)
          End Get
          Set(value As String)
            ' A write here replaces the value that InitRow copied from the row's RowIdentifier.
            [Set](CType(_container, COMBOBOXDEFTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            ' No code in this file fills REFPKEY, and the column's declared default is Nothing.
            Return [Get](CType(_container, COMBOBOXDEFTable).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, COMBOBOXDEFTable).REFPKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' IDX is the only Integer accessor; all other accessors are String.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return [Get](CType(_container, COMBOBOXDEFTable).IDXColumn)
          End Get
          Set(value As Integer)
            [Set](CType(_container, COMBOBOXDEFTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            ' The view column COMBOBOXDEF_VALUE is built over this same VALUEColumn.
            Return [Get](CType(_container, COMBOBOXDEFTable).VALUEColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, COMBOBOXDEFTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return [Get](CType(_container, COMBOBOXDEFTable).VALUEFICColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, COMBOBOXDEFTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return [Get](CType(_container, COMBOBOXDEFTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, COMBOBOXDEFTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](CType(_container, COMBOBOXDEFTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, COMBOBOXDEFTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return [Get](CType(_container, COMBOBOXDEFTable).VALUEDBColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, COMBOBOXDEFTable).VALUEDBColumn, value)
          End Set
        End Property

        Public Property VALUE1 As String
          Get
            ' VALUE1 is the column tagged NULLALLOWED. This accessor treats it like every other
            ' String column and applies no rule based on the tag.
            Return [Get](CType(_container, COMBOBOXDEFTable).VALUE1Column)
          End Get
          Set(value As String)
            [Set](CType(_container, COMBOBOXDEFTable).VALUE1Column, value)
          End Set
        End Property

        Public Property VALUE2 As String
          Get
            Return [Get](CType(_container, COMBOBOXDEFTable).VALUE2Column)
          End Get
          Set(value As String)
            [Set](CType(_container, COMBOBOXDEFTable).VALUE2Column, value)
          End Set
        End Property

        Public Property VALUE3 As String
          Get
            Return [Get](CType(_container, COMBOBOXDEFTable).VALUE3Column)
          End Get
          Set(value As String)
            [Set](CType(_container, COMBOBOXDEFTable).VALUE3Column, value)
          End Set
        End Property

        Public Property VALUE4 As String
          Get
            Return [Get](CType(_container, COMBOBOXDEFTable).VALUE4Column)
          End Get
          Set(value As String)
            [Set](CType(_container, COMBOBOXDEFTable).VALUE4Column, value)
          End Set
        End Property

        Public Property VALUE5 As String
          Get
            Return [Get](CType(_container, COMBOBOXDEFTable).VALUE5Column)
          End Get
          Set(value As String)
            [Set](CType(_container, COMBOBOXDEFTable).VALUE5Column, value)
          End Set
        End Property

        Public Property VALUE6 As String
          Get
            Return [Get](CType(_container, COMBOBOXDEFTable).VALUE6Column)
          End Get
          Set(value As String)
            [Set](CType(_container, COMBOBOXDEFTable).VALUE6Column, value)
          End Set
        End Property

        Public Property VALUE7 As String
          Get
            Return [Get](CType(_container, COMBOBOXDEFTable).VALUE7Column)
          End Get
          Set(value As String)
            [Set](CType(_container, COMBOBOXDEFTable).VALUE7Column, value)
          End Set
        End Property

        Public Property VALUE8 As String
          Get
            Return [Get](CType(_container, COMBOBOXDEFTable).VALUE8Column)
          End Get
          Set(value As String)
            [Set](CType(_container, COMBOBOXDEFTable).VALUE8Column, value)
          End Set
        End Property

        Public Property VALUE9 As String
          Get
            Return [Get](CType(_container, COMBOBOXDEFTable).VALUE9Column)
          End Get
          Set(value As String)
            [Set](CType(_container, COMBOBOXDEFTable).VALUE9Column, value)
          End Set
        End Property

        Public Property VALUE10 As String
          Get
            Return [Get](CType(_container, COMBOBOXDEFTable).VALUE10Column)
          End Get
          Set(value As String)
            [Set](CType(_container, COMBOBOXDEFTable).VALUE10Column, value)
          End Set
        End Property

        Public Property VALUE11 As String
          Get
            Return [Get](CType(_container, COMBOBOXDEFTable).VALUE11Column)
          End Get
          Set(value As String)
            [Set](CType(_container, COMBOBOXDEFTable).VALUE11Column, value)
          End Set
        End Property

        Public Property VALUE12 As String
          Get
            Return [Get](CType(_container, COMBOBOXDEFTable).VALUE12Column)
          End Get
          Set(value As String)
            [Set](CType(_container, COMBOBOXDEFTable).VALUE12Column, value)
          End Set
        End Property

        Public Property VALUE13 As String
          Get
            Return [Get](CType(_container, COMBOBOXDEFTable).VALUE13Column)
          End Get
          Set(value As String)
            [Set](CType(_container, COMBOBOXDEFTable).VALUE13Column, value)
          End Set
        End Property

        Public Property VALUE14 As String
          Get
            Return [Get](CType(_container, COMBOBOXDEFTable).VALUE14Column)
          End Get
          Set(value As String)
            [Set](CType(_container, COMBOBOXDEFTable).VALUE14Column, value)
          End Set
        End Property

        Public Property VALUE15 As String
          Get
            Return [Get](CType(_container, COMBOBOXDEFTable).VALUE15Column)
          End Get
          Set(value As String)
            [Set](CType(_container, COMBOBOXDEFTable).VALUE15Column, value)
          End Set
        End Property

        Public Property VALUE16 As String
          Get
            Return [Get](CType(_container, COMBOBOXDEFTable).VALUE16Column)
          End Get
          Set(value As String)
            [Set](CType(_container, COMBOBOXDEFTable).VALUE16Column, value)
          End Set
        End Property

        Public Property VALUE17 As String
          Get
            Return [Get](CType(_container, COMBOBOXDEFTable).VALUE17Column)
          End Get
          Set(value As String)
            [Set](CType(_container, COMBOBOXDEFTable).VALUE17Column, value)
          End Set
        End Property

        Public Property VALUE18 As String
          Get
            Return [Get](CType(_container, COMBOBOXDEFTable).VALUE18Column)
          End Get
          Set(value As String)
            [Set](CType(_container, COMBOBOXDEFTable).VALUE18Column, value)
          End Set
        End Property

        Public Property VALUE19 As String
          Get
            Return [Get](CType(_container, COMBOBOXDEFTable).VALUE19Column)
          End Get
          Set(value As String)
            [Set](CType(_container, COMBOBOXDEFTable).VALUE19Column, value)
          End Set
        End Property

        Public Property VALUE20 As String
          Get
            Return [Get](CType(_container, COMBOBOXDEFTable).VALUE20Column)
          End Get
          Set(value As String)
            [Set](CType(_container, COMBOBOXDEFTable).VALUE20Column, value)
          End Set
        End Property

        Public Property VALUE21 As String
          Get
            Return [Get](CType(_container, COMBOBOXDEFTable).VALUE21Column)
          End Get
          Set(value As String)
            [Set](CType(_container, COMBOBOXDEFTable).VALUE21Column, value)
          End Set
        End Property

        Public Property VALUE22 As String
          Get
            Return [Get](CType(_container, COMBOBOXDEFTable).VALUE22Column)
          End Get
          Set(value As String)
            [Set](CType(_container, COMBOBOXDEFTable).VALUE22Column, value)
          End Set
        End Property

        Public Property VALUE23 As String
          Get
            ' Last accessor. Every accessor repeats the CType of _container, so each read or write
            ' performs the cast, and none of them caches the table.
            Return [Get](CType(_container, COMBOBOXDEFTable).VALUE23Column)
          End Get
          Set(value As String)
            [Set](CType(_container, COMBOBOXDEFTable).VALUE23Column, value)
          End Set
        End Property

      End Class

    End Class

#End Region

#Region "ModelRowView"
    ' EditableRowView-Klasse
    Partial Public Class COMBOBOXDEFRowView
      Inherits ObroFen.Data.ModelRowView

      ''' <summary>
      ''' The three AKTEST07 properties use their own names as display names, unlike several
      ''' COMBOBOXDEF properties further down.
      ''' </summary>
      <System.ComponentModel.DisplayName("AKTEST07_COMBOBOXVALUE")> _
      Public Property AKTEST07_COMBOBOXVALUE As String
        Get
          ' Get and Set take a ModelColumn(Of T), so the view's two-parameter column is cast to
          ' that type. The cast throws if the column does not derive from it. The source of this
          ' column is the AKTEST07 table, not COMBOBOXDEF.
          Return [Get](CType(CType(_container, COMBOBOXDEFView).AKTEST07_COMBOBOXVALUEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          ' Writes through the view column whose source is the COMBOBOXVALUE column of AKTEST07.
          [Set](CType(CType(_container, COMBOBOXDEFView).AKTEST07_COMBOBOXVALUEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' The property type is Date, so a missing value can only surface as Date.MinValue, never as
      ''' Nothing.
      ''' </summary>
      <System.ComponentModel.DisplayName("AKTEST07_COMBODATE")> _
      Public Property AKTEST07_COMBODATE As Date
        Get
          ' If the view column is not a ModelColumn(Of Date), the outer CType throws
          ' InvalidCastException before any value is read.
          Return [Get](CType(CType(_container, COMBOBOXDEFView).AKTEST07_COMBODATEColumn, ModelColumn(Of Date)))
        End Get
        Set(value As Date)
          ' Writes through the view column whose source is COMBODATE of AKTEST07, not a
          ' COMBOBOXDEF column.
          [Set](CType(CType(_container, COMBOBOXDEFView).AKTEST07_COMBODATEColumn, ModelColumn(Of Date)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("AKTEST07_COMBOCOMMENT")> _
      Public Property AKTEST07_COMBOCOMMENT As String
        Get
          ' Its source is COMBOCOMMENT of AKTEST07, the last of the three columns from that table.
          Return [Get](CType(CType(_container, COMBOBOXDEFView).AKTEST07_COMBOCOMMENTColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](CType(CType(_container, COMBOBOXDEFView).AKTEST07_COMBOCOMMENTColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' The display name is COMBOBOXDEF_DESC rather than the property name, and anything that
      ''' labels or matches columns by DisplayName sees that label. The same is true of VALUEDB
      ''' below, which is shown as COMBOBOXDEF.
      ''' </summary>
      <System.ComponentModel.DisplayName("COMBOBOXDEF_DESC")> _
      Public Property COMBOBOXDEF_VALUE As String
        Get
          ' Both casts are repeated on every access. A row view whose _container is not a
          ' COMBOBOXDEFView throws InvalidCastException here.
          Return [Get](CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUE1 to VALUE23 drop the COMBOBOXDEF_
      ''' prefix in their display names. Their COMBOVARFIELD counterparts keep the prefix, so
      ''' display names stay distinct between the two groups.
      ''' </summary>
      <System.ComponentModel.DisplayName("VALUEFIC")> _
      Public Property COMBOBOXDEF_VALUEFIC As String
        Get
          ' Reads the COMBOBOXDEF VALUEFIC column. Its COMBOVARFIELD twin is
          ' COMBOVARFIELD_VALUEFIC, near the end of this class.
          Return [Get](CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEFICColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUEQMODE")> _
      Public Property COMBOBOXDEF_VALUEQMODE As String
        Get
          Return [Get](CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEQMODEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")> _
      Public Property COMBOBOXDEF_VALUEINFOCONDPARAM As String
        Get
          Return [Get](CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' The display name is the bare table name COMBOBOXDEF.
      ''' </summary>
      <System.ComponentModel.DisplayName("COMBOBOXDEF")> _
      Public Property COMBOBOXDEF_VALUEDB As String
        Get
          ' Reads the view column built over mt.VALUEDBColumn in CreateColumns.
          Return [Get](CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEDBColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUE1")> _
      Public Property COMBOBOXDEF_VALUE1 As String
        Get
          ' VALUE1 to VALUE23 each read the view column with the same number. Each display name is
          ' just that numbered name, not the column's ColFunction tag.
          Return [Get](CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE1Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE1Column, ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUE2")> _
      Public Property COMBOBOXDEF_VALUE2 As String
        Get
          Return [Get](CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE2Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE2Column, ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUE3")> _
      Public Property COMBOBOXDEF_VALUE3 As String
        Get
          Return [Get](CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE3Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE3Column, ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUE4")> _
      Public Property COMBOBOXDEF_VALUE4 As String
        Get
          Return [Get](CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE4Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE4Column, ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUE5")> _
      Public Property COMBOBOXDEF_VALUE5 As String
        Get
          Return [Get](CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE5Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE5Column, ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUE6")> _
      Public Property COMBOBOXDEF_VALUE6 As String
        Get
          Return [Get](CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE6Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE6Column, ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUE7")> _
      Public Property COMBOBOXDEF_VALUE7 As String
        Get
          Return [Get](CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE7Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE7Column, ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUE8")> _
      Public Property COMBOBOXDEF_VALUE8 As String
        Get
          Return [Get](CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE8Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE8Column, ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUE9")> _
      Public Property COMBOBOXDEF_VALUE9 As String
        Get
          Return [Get](CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE9Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE9Column, ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUE10")> _
      Public Property COMBOBOXDEF_VALUE10 As String
        Get
          Return [Get](CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE10Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE10Column, ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUE11")> _
      Public Property COMBOBOXDEF_VALUE11 As String
        Get
          Return [Get](CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE11Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE11Column, ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUE12")> _
      Public Property COMBOBOXDEF_VALUE12 As String
        Get
          Return [Get](CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE12Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE12Column, ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUE13")> _
      Public Property COMBOBOXDEF_VALUE13 As String
        Get
          Return [Get](CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE13Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE13Column, ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUE14")> _
      Public Property COMBOBOXDEF_VALUE14 As String
        Get
          Return [Get](CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE14Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE14Column, ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUE15")> _
      Public Property COMBOBOXDEF_VALUE15 As String
        Get
          Return [Get](CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE15Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE15Column, ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUE16")> _
      Public Property COMBOBOXDEF_VALUE16 As String
        Get
          Return [Get](CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE16Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE16Column, ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUE17")> _
      Public Property COMBOBOXDEF_VALUE17 As String
        Get
          Return [Get](CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE17Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE17Column, ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUE18")> _
      Public Property COMBOBOXDEF_VALUE18 As String
        Get
          Return [Get](CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE18Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE18Column, ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUE19")> _
      Public Property COMBOBOXDEF_VALUE19 As String
        Get
          Return [Get](CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE19Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE19Column, ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUE20")> _
      Public Property COMBOBOXDEF_VALUE20 As String
        Get
          Return [Get](CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE20Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE20Column, ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUE21")> _
      Public Property COMBOBOXDEF_VALUE21 As String
        Get
          Return [Get](CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE21Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE21Column, ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUE22")> _
      Public Property COMBOBOXDEF_VALUE22 As String
        Get
          Return [Get](CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE22Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE22Column, ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUE23")> _
      Public Property COMBOBOXDEF_VALUE23 As String
        Get
          ' Last COMBOBOXDEF property. The remaining five read the columns built from
          ' parentTable1.
          Return [Get](CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE23Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE23Column, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' Displayed as COMBOVARFIELD_DESC. The VALUEDB counterpart below is displayed as the bare
      ''' table name COMBOVARFIELD.
      ''' </summary>
      <System.ComponentModel.DisplayName("COMBOVARFIELD_DESC")> _
      Public Property COMBOVARFIELD_VALUE As String
        Get
          ' Reads the view column over parentTable1.VALUEColumn. It differs from COMBOBOXDEF_VALUE
          ' only in its prefix, so mixing up the two would still compile and return the other
          ' table's value.
          Return [Get](CType(CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](CType(CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' From here on, each display name equals its property name, so this label is
      ''' COMBOVARFIELD_VALUEFIC, not the bare VALUEFIC used on the COMBOBOXDEF side.
      ''' </summary>
      <System.ComponentModel.DisplayName("COMBOVARFIELD_VALUEFIC")>
      Public Property COMBOVARFIELD_VALUEFIC As String
        Get
          Return [Get](CType(CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](CType(CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEFICColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("COMBOVARFIELD_VALUEQMODE")>
      Public Property COMBOVARFIELD_VALUEQMODE As String
        Get
          Return [Get](CType(CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](CType(CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEQMODEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("COMBOVARFIELD_VALUEINFOCONDPARAM")>
      Public Property COMBOVARFIELD_VALUEINFOCONDPARAM As String
        Get
          Return [Get](CType(CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](CType(CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("COMBOVARFIELD")>
      Public Property COMBOVARFIELD_VALUEDB As String
        Get
          ' Last accessor of the row view. With it, each of the 36 view columns has exactly one
          ' property in this class.
          Return [Get](CType(CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          ' Writes through the view column built over parentTable1's VALUEDB source column, not
          ' over COMBOBOXDEF's.
          [Set](CType(CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEDBColumn, ModelColumn(Of String)), value)
        End Set
      End Property

    End Class
#End Region

  End Class
End Namespace
