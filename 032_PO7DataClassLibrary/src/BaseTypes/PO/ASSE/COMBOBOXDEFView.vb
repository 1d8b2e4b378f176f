' Gives typed access to COMBOBOXDEF rows through a model view, its nested table and row classes,
' and a row view; the view also carries columns taken from the ASSEST03 and COMBOVARFIELD tables.
' The table registers its columns, builds three child tables with relations keyed by GUID row
' identifiers, and gives each new row a primary key. CreateColumns looks the three source tables
' up by name and wraps their columns in view columns held in protected fields. The row view's
' properties read and write through those fields, so those fields hold Nothing until CreateColumns
' has run.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Interfaces
Imports ObroFen.Data.Generic

Namespace BaseTypes.PO.ASSE
  Partial Public Class COMBOBOXDEFView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Wraps the COMBOBOXVALUE column of the ASSEST03 table, so each view row can carry a value
    ''' from the parent record. It stays Nothing until CreateColumns assigns it.
    ''' </summary>
    Protected _COMBOBOXVALUEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' This is the only date-typed column of the view. It wraps ASSEST03's COMBODATE and is read
    ''' through the row view's COMBODATE property as a Date.
    ''' </summary>
    Protected _COMBODATEColumn As ModelColumn(Of Date, Date)
    ''' <summary>
    ''' The fields from here up to the numbered ones wrap COMBOBOXDEF's own value columns. The view
    ''' prefixes each name with COMBOBOXDEF_ to keep it apart from the same-named COMBOVARFIELD
    ''' columns further down.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUEColumn As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' The numbered fields map one to one onto VALUE1 through VALUE23 of COMBOBOXDEFTable. Each of
    ''' those source columns carries a ColFunction tag set in AddColumns.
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
    Protected _COMBOBOXDEF_VALUE23Column As ModelColumn(Of String, String)
    ''' <summary>
    ''' These five fields wrap columns of ASSEST03View.COMBOVARFIELDTable. The view maps only that
    ''' table's base VALUE columns and none of the numbered ones.
    ''' </summary>
    Protected _COMBOVARFIELD_VALUEColumn As ModelColumn(Of String, String)
    Protected _COMBOVARFIELD_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _COMBOVARFIELD_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _COMBOVARFIELD_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _COMBOVARFIELD_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds a view over the whole table with no parent row, and CreateView uses it when no parent
    ''' row is given. Every constructor passes the fixed name COMBOBOXDEF to the base.
    ''' </summary>
    Public Sub New(mt As COMBOBOXDEFTable)
      MyBase.New("COMBOBOXDEF", mt)
    End Sub

    ''' <summary>
    ''' Builds a child view under an ASSEST03 row view. The relation is handed unchanged to the base
    ''' together with the parent row.
    ''' </summary>
    Public Sub New(parentRow As ASSEST03View.ASSEST03RowView, relation As ModelRelation)
      MyBase.New("COMBOBOXDEF", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Works like the previous constructor but takes a raw ASSEST03 table row instead of its row
    ''' view. CreateView picks between the two by the runtime type of the parent.
    ''' </summary>
    Public Sub New(parentRow As ASSEST03View.ASSEST03Table.ASSEST03Row, relation As ModelRelation)
      MyBase.New("COMBOBOXDEF", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Takes a COMBOBOXDEF row view as parent, so a COMBOBOXDEF view can nest under another
    ''' COMBOBOXDEF row through the given relation.
    ''' </summary>
    Public Sub New(parentRow As COMBOBOXDEFRowView, relation As ModelRelation)
      MyBase.New("COMBOBOXDEF", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Raw-row counterpart of the constructor above, which CreateView calls when the parent is a
    ''' COMBOBOXDEFRow.
    ''' </summary>
    Public Sub New(parentRow As COMBOBOXDEFTable.COMBOBOXDEFRow, relation As ModelRelation)
      MyBase.New("COMBOBOXDEF", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Fills every column field and appends it to Columns in a fixed order: the two ASSEST03
    ''' columns, then the twenty-eight COMBOBOXDEF columns (5 base plus 23 numbered), then the five
    ''' COMBOVARFIELD columns, 35 view columns in all. Reordering these calls changes the position
    ''' of the columns in Columns.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      ' Each source table is fetched from _tables by its name and cast to its typed class. If the
      ' stored entry has another type, CType throws InvalidCastException. If the entry is Nothing,
      ' the first column access below fails with NullReferenceException.
      Dim oASSEST03 As ASSEST03View.ASSEST03Table = CType(_tables.Value("ASSEST03"), ASSEST03View.ASSEST03Table)
      ' COMBOBOXDEF is looked up by name like the others. This works for every constructor,
      ' including the child-view ones that receive no table argument.
      Dim oCOMBOBOXDEF As COMBOBOXDEFTable = CType(_tables.Value("COMBOBOXDEF"), COMBOBOXDEFTable)
      ' The COMBOVARFIELD table type is nested in ASSEST03View, so its cast names that outer
      ' class.
      Dim oCOMBOVARFIELD As ASSEST03View.COMBOVARFIELDTable = CType(_tables.Value("COMBOVARFIELD"), ASSEST03View.COMBOVARFIELDTable)

      ' The first argument is the view column name and the second is the source column it maps.
      ' The view name may differ from the source name, as the prefixed columns below show.
      _COMBOBOXVALUEColumn = New ModelColumn(Of String, String)("COMBOBOXVALUE", oASSEST03.COMBOBOXVALUEColumn, Nothing, Nothing)
      Columns.Add(_COMBOBOXVALUEColumn)
      ' Built with Date as both type arguments. This matches the row view's COMBODATE property,
      ' which casts this column to ModelColumn(Of Date).
      _COMBODATEColumn = New ModelColumn(Of Date, Date)("COMBODATE", oASSEST03.COMBODATEColumn, Nothing, Nothing)
      Columns.Add(_COMBODATEColumn)
      ' Source VALUE becomes view column COMBOBOXDEF_VALUE. Without the prefix it would share its
      ' name with COMBOVARFIELD_VALUE added later, which also maps a column named VALUE.
      _COMBOBOXDEF_VALUEColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE", oCOMBOBOXDEF.VALUEColumn, Nothing, Nothing)
      Columns.Add(_COMBOBOXDEF_VALUEColumn)
      _COMBOBOXDEF_VALUEFICColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEFIC", oCOMBOBOXDEF.VALUEFICColumn, Nothing, Nothing)
      Columns.Add(_COMBOBOXDEF_VALUEFICColumn)
      _COMBOBOXDEF_VALUEQMODEColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEQMODE", oCOMBOBOXDEF.VALUEQMODEColumn, Nothing, Nothing)
      Columns.Add(_COMBOBOXDEF_VALUEQMODEColumn)
      _COMBOBOXDEF_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEINFOCONDPARAM", oCOMBOBOXDEF.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_COMBOBOXDEF_VALUEINFOCONDPARAMColumn)
      ' VALUEDB is mapped like the other base columns. On the row view it appears under the
      ' display name COMBOBOXDEF.
      _COMBOBOXDEF_VALUEDBColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEDB", oCOMBOBOXDEF.VALUEDBColumn, Nothing, Nothing)
      Columns.Add(_COMBOBOXDEF_VALUEDBColumn)
      ' From here each numbered source column N is wrapped as COMBOBOXDEF_VALUEN. For example,
      ' VALUE1 becomes COMBOBOXDEF_VALUE1 and VALUE23 becomes COMBOBOXDEF_VALUE23.
      _COMBOBOXDEF_VALUE1Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE1", oCOMBOBOXDEF.VALUE1Column, Nothing, Nothing)
      Columns.Add(_COMBOBOXDEF_VALUE1Column)
      _COMBOBOXDEF_VALUE2Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE2", oCOMBOBOXDEF.VALUE2Column, Nothing, Nothing)
      Columns.Add(_COMBOBOXDEF_VALUE2Column)
      _COMBOBOXDEF_VALUE3Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE3", oCOMBOBOXDEF.VALUE3Column, Nothing, Nothing)
      Columns.Add(_COMBOBOXDEF_VALUE3Column)
      _COMBOBOXDEF_VALUE4Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE4", oCOMBOBOXDEF.VALUE4Column, Nothing, Nothing)
      Columns.Add(_COMBOBOXDEF_VALUE4Column)
      _COMBOBOXDEF_VALUE5Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE5", oCOMBOBOXDEF.VALUE5Column, Nothing, Nothing)
      Columns.Add(_COMBOBOXDEF_VALUE5Column)
      _COMBOBOXDEF_VALUE6Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE6", oCOMBOBOXDEF.VALUE6Column, Nothing, Nothing)
      Columns.Add(_COMBOBOXDEF_VALUE6Column)
      _COMBOBOXDEF_VALUE7Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE7", oCOMBOBOXDEF.VALUE7Column, Nothing, Nothing)
      Columns.Add(_COMBOBOXDEF_VALUE7Column)
      _COMBOBOXDEF_VALUE8Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE8", oCOMBOBOXDEF.VALUE8Column, Nothing, Nothing)
      Columns.Add(_COMBOBOXDEF_VALUE8Column)
      _COMBOBOXDEF_VALUE9Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE9", oCOMBOBOXDEF.VALUE9Column, Nothing, Nothing)
      Columns.Add(_COMBOBOXDEF_VALUE9Column)
      _COMBOBOXDEF_VALUE10Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE10", oCOMBOBOXDEF.VALUE10Column, Nothing, Nothing)
      Columns.Add(_COMBOBOXDEF_VALUE10Column)
      _COMBOBOXDEF_VALUE11Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE11", oCOMBOBOXDEF.VALUE11Column, Nothing, Nothing)
      Columns.Add(_COMBOBOXDEF_VALUE11Column)
      _COMBOBOXDEF_VALUE12Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE12", oCOMBOBOXDEF.VALUE12Column, Nothing, Nothing)
      Columns.Add(_COMBOBOXDEF_VALUE12Column)
      _COMBOBOXDEF_VALUE13Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE13", oCOMBOBOXDEF.VALUE13Column, Nothing, Nothing)
      Columns.Add(_COMBOBOXDEF_VALUE13Column)
      _COMBOBOXDEF_VALUE14Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE14", oCOMBOBOXDEF.VALUE14Column, Nothing, Nothing)
      Columns.Add(_COMBOBOXDEF_VALUE14Column)
      _COMBOBOXDEF_VALUE15Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE15", oCOMBOBOXDEF.VALUE15Column, Nothing, Nothing)
      Columns.Add(_COMBOBOXDEF_VALUE15Column)
      _COMBOBOXDEF_VALUE16Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE16", oCOMBOBOXDEF.VALUE16Column, Nothing, Nothing)
      Columns.Add(_COMBOBOXDEF_VALUE16Column)
      _COMBOBOXDEF_VALUE17Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE17", oCOMBOBOXDEF.VALUE17Column, Nothing, Nothing)
      Columns.Add(_COMBOBOXDEF_VALUE17Column)
      _COMBOBOXDEF_VALUE18Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE18", oCOMBOBOXDEF.VALUE18Column, Nothing, Nothing)
      Columns.Add(_COMBOBOXDEF_VALUE18Column)
      _COMBOBOXDEF_VALUE19Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE19", oCOMBOBOXDEF.VALUE19Column, Nothing, Nothing)
      Columns.Add(_COMBOBOXDEF_VALUE19Column)
      _COMBOBOXDEF_VALUE20Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE20", oCOMBOBOXDEF.VALUE20Column, Nothing, Nothing)
      Columns.Add(_COMBOBOXDEF_VALUE20Column)
      _COMBOBOXDEF_VALUE21Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE21", oCOMBOBOXDEF.VALUE21Column, Nothing, Nothing)
      Columns.Add(_COMBOBOXDEF_VALUE21Column)
      _COMBOBOXDEF_VALUE22Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE22", oCOMBOBOXDEF.VALUE22Column, Nothing, Nothing)
      Columns.Add(_COMBOBOXDEF_VALUE22Column)
      ' VALUE23 closes the COMBOBOXDEF block. A further numbered column would need a field, a line
      ' here, an accessor property, a table column, a tag in AddColumns and row accessors, all
      ' kept in step.
      _COMBOBOXDEF_VALUE23Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE23", oCOMBOBOXDEF.VALUE23Column, Nothing, Nothing)
      Columns.Add(_COMBOBOXDEF_VALUE23Column)
      ' COMBOVARFIELD columns get the COMBOVARFIELD_ prefix, mirroring the COMBOBOXDEF ones, so
      ' both VALUE columns can live in one Columns collection.
      _COMBOVARFIELD_VALUEColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUE", oCOMBOVARFIELD.VALUEColumn, Nothing, Nothing)
      Columns.Add(_COMBOVARFIELD_VALUEColumn)
      _COMBOVARFIELD_VALUEFICColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEFIC", oCOMBOVARFIELD.VALUEFICColumn, Nothing, Nothing)
      Columns.Add(_COMBOVARFIELD_VALUEFICColumn)
      _COMBOVARFIELD_VALUEQMODEColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEQMODE", oCOMBOVARFIELD.VALUEQMODEColumn, Nothing, Nothing)
      Columns.Add(_COMBOVARFIELD_VALUEQMODEColumn)
      _COMBOVARFIELD_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEINFOCONDPARAM", oCOMBOVARFIELD.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_COMBOVARFIELD_VALUEINFOCONDPARAMColumn)
      ' This is the last column added, and with it the count reaches 35.
      _COMBOVARFIELD_VALUEDBColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEDB", oCOMBOVARFIELD.VALUEDBColumn, Nothing, Nothing)
      Columns.Add(_COMBOVARFIELD_VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' Read-only accessor over the field set in CreateColumns, returning Nothing before that call.
    ''' The row view's COMBOBOXVALUE property reads and writes through it.
    ''' </summary>
    Public ReadOnly Property COMBOBOXVALUEColumn As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXVALUEColumn
      End Get
    End Property
    ''' <summary>
    ''' Keeps the Date type arguments, so callers get a typed column without a cast.
    ''' </summary>
    Public ReadOnly Property COMBODATEColumn As ModelColumn(Of Date, Date)
      Get
        Return _COMBODATEColumn
      End Get
    End Property
    ''' <summary>
    ''' The COMBOBOXDEF accessors follow one pattern: each returns the field of the same name, and
    ''' the row view property of the matching name casts it to ModelColumn(Of String).
    ''' </summary>
    Public ReadOnly Property COMBOBOXDEF_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUEDBColumn
      End Get
    End Property
    ''' <summary>
    ''' The numbered accessors give public read access to the column objects, while the fields
    ''' themselves stay Protected for other parts of this partial class and subclasses.
    ''' </summary>
    Public ReadOnly Property COMBOBOXDEF_VALUE1Column As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE1Column
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE2Column As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE2Column
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE3Column As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE3Column
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE4Column As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE4Column
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE5Column As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE5Column
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE6Column As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE6Column
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE7Column As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE7Column
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE8Column As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE8Column
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE9Column As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE9Column
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE10Column As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE10Column
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE11Column As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE11Column
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE12Column As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE12Column
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE13Column As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE13Column
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE14Column As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE14Column
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE15Column As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE15Column
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE16Column As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE16Column
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE17Column As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE17Column
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE18Column As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE18Column
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE19Column As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE19Column
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE20Column As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE20Column
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE21Column As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE21Column
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE22Column As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE22Column
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE23Column As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE23Column
      End Get
    End Property
    ''' <summary>
    ''' The COMBOVARFIELD accessors back the last five row view properties, which are the only ones
    ''' whose display names keep the COMBOVARFIELD prefix.
    ''' </summary>
    Public ReadOnly Property COMBOVARFIELD_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _COMBOVARFIELD_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property COMBOVARFIELD_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _COMBOVARFIELD_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property COMBOVARFIELD_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _COMBOVARFIELD_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property COMBOVARFIELD_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _COMBOVARFIELD_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property COMBOVARFIELD_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _COMBOVARFIELD_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Besides what the base registers for the given loadable, this hooks the view to the ASSEST03
    ''' and COMBOVARFIELD tables, whose columns the view also exposes.
    ''' </summary>
    Protected Overrides Sub AddLoadedHandler(loadable As ILoadable)
      ' The base registration runs first, and the two extra hooks below add to it rather than
      ' replace it.
      MyBase.AddLoadedHandler(loadable)
      ' Each table is fetched by name through Tables and cast to ILoadable, so a table that does
      ' not implement ILoadable makes CType throw.
      ObroFen.Data.ModelView.AddLoadedHandler(Me, CType(Tables.Value("ASSEST03"), ILoadable))
      ObroFen.Data.ModelView.AddLoadedHandler(Me, CType(Tables.Value("COMBOVARFIELD"), ILoadable))
    End Sub

    ''' <summary>
    ''' Wraps an inner row in a COMBOBOXDEFRowView and passes this view as its first argument, which
    ''' the row view's properties cast back to COMBOBOXDEFView. The cast of innerRow fails if it is
    ''' not a COMBOBOXDEFRow.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      Return New COMBOBOXDEFRowView(Me, CType(innerRow, COMBOBOXDEFTable.COMBOBOXDEFRow))
    End Function

    ''' <summary>
    ''' Matches the class that NewRow creates for this view.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(COMBOBOXDEFRowView)
      End Get
    End Property

    ''' <summary>
    ''' Typed table for COMBOBOXDEF records. It declares the columns, links to three child tables by
    ''' GUID row identifier, and gives each row made through NewRow a primary key equal to its row
    ''' identifier.
    ''' </summary>
    Public Class COMBOBOXDEFTable
      Inherits ObroFen.Data.Specialized.ModelTable
#Region "Column Definitions"
      ''' <summary>
      ''' This is the only column flagged IsPKey. InitRow fills it, so its declared default is
      ''' Nothing.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
      ''' <summary>
      ''' IDX is the only Integer column declared here, and it defaults to 0 rather than Nothing.
      ''' </summary>
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
      ''' <summary>
      ''' The value columns from here on all default to Nothing. Their view counterparts carry the
      ''' COMBOBOXDEF_ prefix.
      ''' </summary>
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
      ''' <summary>
      ''' VALUE1 to VALUE23 are plain string columns. Their roles are marked by the ColFunction tag
      ''' set in AddColumns rather than by their names.
      ''' </summary>
      Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1", Nothing)
      Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2", Nothing)
      Public ReadOnly VALUE3Column As New ModelColumn(Of String)("VALUE3", Nothing)
      Public ReadOnly VALUE4Column As New ModelColumn(Of String)("VALUE4", Nothing)
      Public ReadOnly VALUE5Column As New ModelColumn(Of String)("VALUE5", Nothing)
      Public ReadOnly VALUE6Column As New ModelColumn(Of String)("VALUE6", Nothing)
      Public ReadOnly VALUE7Column As New ModelColumn(Of String)("VALUE7", Nothing)
      Public ReadOnly VALUE8Column As New ModelColumn(Of String)("VALUE8", Nothing)
      Public ReadOnly VALUE9Column As New ModelColumn(Of String)("VALUE9", Nothing)
      Public ReadOnly VALUE10Column As New ModelColumn(Of String)("VALUE10", Nothing)
      Public ReadOnly VALUE11Column As New ModelColumn(Of String)("VALUE11", Nothing)
      Public ReadOnly VALUE12Column As New ModelColumn(Of String)("VALUE12", Nothing)
      Public ReadOnly VALUE13Column As New ModelColumn(Of String)("VALUE13", Nothing)
      Public ReadOnly VALUE14Column As New ModelColumn(Of String)("VALUE14", Nothing)
      Public ReadOnly VALUE15Column As New ModelColumn(Of String)("VALUE15", Nothing)
      Public ReadOnly VALUE16Column As New ModelColumn(Of String)("VALUE16", Nothing)
      Public ReadOnly VALUE17Column As New ModelColumn(Of String)("VALUE17", Nothing)
      Public ReadOnly VALUE18Column As New ModelColumn(Of String)("VALUE18", Nothing)
      Public ReadOnly VALUE19Column As New ModelColumn(Of String)("VALUE19", Nothing)
      Public ReadOnly VALUE20Column As New ModelColumn(Of String)("VALUE20", Nothing)
      Public ReadOnly VALUE21Column As New ModelColumn(Of String)("VALUE21", Nothing)
      Public ReadOnly VALUE22Column As New ModelColumn(Of String)("VALUE22", Nothing)
      Public ReadOnly VALUE23Column As New ModelColumn(Of String)("VALUE23", Nothing)
#End Region

      ''' <summary>
      ''' Parameterless constructor used by Clone. Unlike the public one, it builds no child tables
      ''' or relations itself, but it still runs AddColumns before InitClass.
      ''' </summary>
      Protected Sub New()
        MyBase.New("COMBOBOXDEF")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Builds the table under an ASSEST03 parent, and the order matters. AddColumns creates the
      ''' ¤RowIdentifier column and CreateChildTables creates the child tables, and both must exist
      ''' before the relations below look them up by name.
      ''' </summary>
      Public Sub New(parentTable As ASSEST03View.ASSEST03Table)
        MyBase.New("COMBOBOXDEF", parentTable)
        AddColumns()
        CreateChildTables()
        ' Each relation joins this table's ¤RowIdentifier to a child's ¤ParentRowIdentifier and
        ' sets a Key extended property on it. The relation names are COMBOBOXDEF_ followed by the
        ' child table name.
        MyBase.CreateRelation("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", MyBase.Columns.Column("¤RowIdentifier"), MyBase.Column("COMBOBOXDEF_VALUEST00", "¤ParentRowIdentifier"), True).ExtendedProperties("Key") = ""
        ' Same pattern for the second child table, with its own Key value.
        MyBase.CreateRelation("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", MyBase.Columns.Column("¤RowIdentifier"), MyBase.Column("COMBOBOXDEF_VALUEST01", "¤ParentRowIdentifier"), True).ExtendedProperties("Key") = "2290ae00d97a47ab9aff52b7e2fdee8d"
        MyBase.CreateRelation("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", MyBase.Columns.Column("¤RowIdentifier"), MyBase.Column("COMBOBOXDEF_VALUEST02", "¤ParentRowIdentifier"), True).ExtendedProperties("Key") = "c27286a9c05549628451c778c3007c69"
        ' Runs after all columns and relations exist, just as the protected constructor also ends
        ' with InitClass.
        InitClass()
      End Sub

      ''' <summary>
      ''' Makes an empty instance through the protected constructor and hands it to the base
      ''' InitClone to finish the copy.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New COMBOBOXDEFTable())
      End Function

      ''' <summary>
      ''' Adds the declared columns in declaration order, tags the numbered ones and appends a GUID
      ''' row identifier. Both constructors call it before anything else uses the columns.
      ''' </summary>
      Protected Sub AddColumns()
        MyBase.Columns.Add(PKEYColumn)
        MyBase.Columns.Add(REFPKEYColumn)
        MyBase.Columns.Add(IDXColumn)
        MyBase.Columns.Add(VALUEColumn)
        MyBase.Columns.Add(VALUEFICColumn)
        MyBase.Columns.Add(VALUEQMODEColumn)
        MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
        MyBase.Columns.Add(VALUEDBColumn)
        MyBase.Columns.Add(VALUE1Column)
        ' Each numbered column is added before its ColFunction tag is set. VALUE1 through VALUE23
        ' each receive one tag, and the unnumbered columns receive none.
        VALUE1Column.ExtendedProperties("ColFunction") = "NULLALLOWED"
        MyBase.Columns.Add(VALUE2Column)
        VALUE2Column.ExtendedProperties("ColFunction") = "INSTEADOFNULL"
        MyBase.Columns.Add(VALUE3Column)
        VALUE3Column.ExtendedProperties("ColFunction") = "GALBETO"
        MyBase.Columns.Add(VALUE4Column)
        VALUE4Column.ExtendedProperties("ColFunction") = "SQMODE"
        MyBase.Columns.Add(VALUE5Column)
        ' The column-to-tag pairing is fixed here; for example, VALUE5 gets LKEY and VALUE12 gets
        ' UNITID.
        VALUE5Column.ExtendedProperties("ColFunction") = "LKEY"
        MyBase.Columns.Add(VALUE6Column)
        VALUE6Column.ExtendedProperties("ColFunction") = "VFCNTX"
        MyBase.Columns.Add(VALUE7Column)
        VALUE7Column.ExtendedProperties("ColFunction") = "VFMODE"
        MyBase.Columns.Add(VALUE8Column)
        VALUE8Column.ExtendedProperties("ColFunction") = "WITHDATE"
        MyBase.Columns.Add(VALUE9Column)
        VALUE9Column.ExtendedProperties("ColFunction") = "WITHREFERENCE"
        MyBase.Columns.Add(VALUE10Column)
        VALUE10Column.ExtendedProperties("ColFunction") = "PROTECT"
        MyBase.Columns.Add(VALUE11Column)
        VALUE11Column.ExtendedProperties("ColFunction") = "ATRTYPE"
        MyBase.Columns.Add(VALUE12Column)
        VALUE12Column.ExtendedProperties("ColFunction") = "UNITID"
        MyBase.Columns.Add(VALUE13Column)
        VALUE13Column.ExtendedProperties("ColFunction") = "UNITDECIMAL"
        MyBase.Columns.Add(VALUE14Column)
        VALUE14Column.ExtendedProperties("ColFunction") = "UNITMIN"
        MyBase.Columns.Add(VALUE15Column)
        VALUE15Column.ExtendedProperties("ColFunction") = "UNITMAX"
        MyBase.Columns.Add(VALUE16Column)
        ' VALUE16 and VALUE17 get the USE-prefixed forms of the tags given to VALUE14 and VALUE15.
        VALUE16Column.ExtendedProperties("ColFunction") = "USEUNITMIN"
        MyBase.Columns.Add(VALUE17Column)
        VALUE17Column.ExtendedProperties("ColFunction") = "USEUNITMAX"
        MyBase.Columns.Add(VALUE18Column)
        VALUE18Column.ExtendedProperties("ColFunction") = "CURRENCYID"
        MyBase.Columns.Add(VALUE19Column)
        VALUE19Column.ExtendedProperties("ColFunction") = "ISATTRIBUTE"
        MyBase.Columns.Add(VALUE20Column)
        VALUE20Column.ExtendedProperties("ColFunction") = "COLORGRADIENT"
        MyBase.Columns.Add(VALUE21Column)
        VALUE21Column.ExtendedProperties("ColFunction") = "UNITIDVALUE"
        MyBase.Columns.Add(VALUE22Column)
        VALUE22Column.ExtendedProperties("ColFunction") = "WITHCOLORSCALE"
        MyBase.Columns.Add(VALUE23Column)
        ' VALUE23 is the last tagged column, so a new numbered column would need its own tag line
        ' here.
        VALUE23Column.ExtendedProperties("ColFunction") = "ONLYONCE"
        ' The GUID column is appended after all declared columns. The public constructor's
        ' relations look it up by its ¤RowIdentifier name.
        MyBase.Columns.Add(New GuidColumn("¤RowIdentifier"))
        ' The column is fetched again by table and column name to set IsGuidColumn. The table name
        ' here must match the one passed to the base constructor, and both are COMBOBOXDEF.
        MyBase.Column("COMBOBOXDEF", "¤RowIdentifier").ExtendedProperties("IsGuidColumn") = True
      End Sub

      ''' <summary>
      ''' Creates the three child tables, each given this table as its parent. The constructor then
      ''' finds them by name, so the relation lookups depend on those names. The method is
      ''' Overridable, so a subclass can supply its own children.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim oVALUEST00 As New COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table(Me)
        Dim oVALUEST01 As New COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table(Me)
        Dim oVALUEST02 As New COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table(Me)
      End Sub

      ''' <summary>
      ''' Chooses a view constructor by the runtime type of parentRow. A parent of any other type
      ''' falls back to the base implementation.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        Dim oView As ObroFen.Data.ModelView
        ' With no parent row the relation is ignored and the view covers the whole table; for
        ' example, CreateView(rel, Nothing) returns New COMBOBOXDEFView(Me).
        If parentRow Is Nothing Then
          oView = New COMBOBOXDEFView(Me)
        ElseIf TypeOf parentRow Is ASSEST03View.ASSEST03RowView Then
          oView = New COMBOBOXDEFView(CType(parentRow, ASSEST03View.ASSEST03RowView), parentRelation)
        ElseIf TypeOf parentRow Is ASSEST03View.ASSEST03Table.ASSEST03Row Then
          oView = New COMBOBOXDEFView(CType(parentRow, ASSEST03View.ASSEST03Table.ASSEST03Row), parentRelation)
        ElseIf TypeOf parentRow Is COMBOBOXDEFRowView Then
          oView = New COMBOBOXDEFView(CType(parentRow, COMBOBOXDEFRowView), parentRelation)
        ElseIf TypeOf parentRow Is COMBOBOXDEFRow Then
          oView = New COMBOBOXDEFView(CType(parentRow, COMBOBOXDEFRow), parentRelation)
        Else
          ' Unknown parent types are left to the base rather than raising an error here.
          oView = MyBase.CreateView(parentRelation, parentRow)
        End If
        Return oView
      End Function

      ''' <summary>
      ''' Copies the row's identifier into the primary key column, so a row from NewRow already has
      ''' its key when a caller first sees it. The same row is returned.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Every row created through NewRow goes through InitRow, while a COMBOBOXDEFRow built
      ''' directly with New skips that step.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New COMBOBOXDEFRow(Me))
      End Function

      ''' <summary>
      ''' Matches the class that NewRow instantiates.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(COMBOBOXDEFRow)
        End Get
      End Property

      ''' <summary>
      ''' Gives the same kind for every instance by casting the integer 1 to enumTableKind.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return CType(1, enumTableKind)
        End Get
      End Property

      ''' <summary>
      ''' Typed row whose properties read and write through the table's columns. Each accessor casts
      ''' _container to COMBOBOXDEFTable, so it fails for a row held by a container of another type.
      ''' </summary>
      Public Class COMBOBOXDEFRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As COMBOBOXDEFTable)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' For rows from NewRow this holds the row identifier set by InitRow, and setting it
        ''' replaces that key.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY As String
          Get
            Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).REFPKEYColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Integer accessor, and a row where IDX is unset reads the column default 0.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return Me.Get(Of Integer)(CType(_container, COMBOBOXDEFTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(Of Integer)(CType(_container, COMBOBOXDEFTable).IDXColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' VALUE is the column that the view exposes as COMBOBOXDEF_VALUE, with the display name
        ''' COMBOBOXDEF_DESC.
        ''' </summary>
        Public Property VALUE As String
          Get
            Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC As String
          Get
            Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE As String
          Get
            Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property VALUEDB As String
          Get
            Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).VALUEDBColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' VALUE1 is tagged NULLALLOWED and VALUE2 INSTEADOFNULL in AddColumns, but these accessors
        ''' treat them like any other string column.
        ''' </summary>
        Public Property VALUE1 As String
          Get
            Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).VALUE1Column)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).VALUE1Column, value)
          End Set
        End Property
        Public Property VALUE2 As String
          Get
            Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).VALUE2Column)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).VALUE2Column, value)
          End Set
        End Property
        Public Property VALUE3 As String
          Get
            Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).VALUE3Column)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).VALUE3Column, value)
          End Set
        End Property
        Public Property VALUE4 As String
          Get
            Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).VALUE4Column)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).VALUE4Column, value)
          End Set
        End Property
        Public Property VALUE5 As String
          Get
            Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).VALUE5Column)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).VALUE5Column, value)
          End Set
        End Property
        Public Property VALUE6 As String
          Get
            Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).VALUE6Column)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).VALUE6Column, value)
          End Set
        End Property
        Public Property VALUE7 As String
          Get
            Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).VALUE7Column)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).VALUE7Column, value)
          End Set
        End Property
        Public Property VALUE8 As String
          Get
            Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).VALUE8Column)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).VALUE8Column, value)
          End Set
        End Property
        Public Property VALUE9 As String
          Get
            Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).VALUE9Column)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).VALUE9Column, value)
          End Set
        End Property
        ''' <summary>
        ''' VALUE10 carries the PROTECT tag, and like the other tags it changes nothing in this
        ''' getter or setter.
        ''' </summary>
        Public Property VALUE10 As String
          Get
            Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).VALUE10Column)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).VALUE10Column, value)
          End Set
        End Property
        Public Property VALUE11 As String
          Get
            Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).VALUE11Column)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).VALUE11Column, value)
          End Set
        End Property
        Public Property VALUE12 As String
          Get
            Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).VALUE12Column)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).VALUE12Column, value)
          End Set
        End Property
        Public Property VALUE13 As String
          Get
            Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).VALUE13Column)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).VALUE13Column, value)
          End Set
        End Property
        Public Property VALUE14 As String
          Get
            Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).VALUE14Column)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).VALUE14Column, value)
          End Set
        End Property
        Public Property VALUE15 As String
          Get
            Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).VALUE15Column)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).VALUE15Column, value)
          End Set
        End Property
        Public Property VALUE16 As String
          Get
            Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).VALUE16Column)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).VALUE16Column, value)
          End Set
        End Property
        Public Property VALUE17 As String
          Get
            Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).VALUE17Column)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).VALUE17Column, value)
          End Set
        End Property
        Public Property VALUE18 As String
          Get
            Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).VALUE18Column)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).VALUE18Column, value)
          End Set
        End Property
        Public Property VALUE19 As String
          Get
            Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).VALUE19Column)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).VALUE19Column, value)
          End Set
        End Property
        Public Property VALUE20 As String
          Get
            Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).VALUE20Column)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).VALUE20Column, value)
          End Set
        End Property
        Public Property VALUE21 As String
          Get
            Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).VALUE21Column)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).VALUE21Column, value)
          End Set
        End Property
        Public Property VALUE22 As String
          Get
            Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).VALUE22Column)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).VALUE22Column, value)
          End Set
        End Property
        ''' <summary>
        ''' VALUE23, tagged ONLYONCE, is the last typed accessor, and the ¤RowIdentifier column has
        ''' no property here.
        ''' </summary>
        Public Property VALUE23 As String
          Get
            Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).VALUE23Column)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).VALUE23Column, value)
          End Set
        End Property
      End Class
    End Class

    Partial Public Class COMBOBOXDEFRowView
      Inherits ObroFen.Data.ModelRowView

      ''' <summary>
      ''' DisplayName sets the label, which can differ from the property name; the ASSEST03_ prefix
      ''' here marks a value that comes from the parent table. Getters and setters cast _container
      ''' to COMBOBOXDEFView and the view's column to ModelColumn(Of String).
      ''' </summary>
      <DisplayName("ASSEST03_COMBOBOXVALUE")>
      Public Property COMBOBOXVALUE As String
        Get
          ' Returns the value mapped from ASSEST03's COMBOBOXVALUE through the view column set in
          ' CreateColumns.
          Return Me.Get(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOBOXVALUEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          ' Writes through the same view column, so the base Set and the column's source decide
          ' where the value goes.
          Me.Set(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOBOXVALUEColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("ASSEST03_COMBODATE")>
      Public Property COMBODATE As Date
        Get
          ' Date-typed counterpart, where the view column is cast to ModelColumn(Of Date) to match
          ' its Date type arguments.
          Return Me.Get(Of Date)(CType(CType(_container, COMBOBOXDEFView).COMBODATEColumn, ModelColumn(Of Date)))
        End Get
        Set(value As Date)
          Me.Set(Of Date)(CType(CType(_container, COMBOBOXDEFView).COMBODATEColumn, ModelColumn(Of Date)), value)
        End Set
      End Property
      ''' <summary>
      ''' The display name COMBOBOXDEF_DESC differs from the property name COMBOBOXDEF_VALUE, so
      ''' binding by display name and binding by property name use different strings.
      ''' </summary>
      <DisplayName("COMBOBOXDEF_DESC")>
      Public Property COMBOBOXDEF_VALUE As String
        Get
          Return Me.Get(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      ''' <summary>
      ''' Shown as VALUEFIC, without the COMBOBOXDEF_ prefix that its property name has.
      ''' </summary>
      <DisplayName("VALUEFIC")>
      Public Property COMBOBOXDEF_VALUEFIC As String
        Get
          Return Me.Get(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEFICColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("VALUEQMODE")>
      Public Property COMBOBOXDEF_VALUEQMODE As String
        Get
          Return Me.Get(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEQMODEColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("VALUEINFOCONDPARAM")>
      Public Property COMBOBOXDEF_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      ''' <summary>
      ''' Shown as COMBOBOXDEF while the property is COMBOBOXDEF_VALUEDB. COMBOVARFIELD_VALUEDB
      ''' below follows the same rule and shows as COMBOVARFIELD.
      ''' </summary>
      <DisplayName("COMBOBOXDEF")>
      Public Property COMBOBOXDEF_VALUEDB As String
        Get
          Return Me.Get(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEDBColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      ''' <summary>
      ''' From VALUE1 on, display names drop the COMBOBOXDEF_ prefix; for example, property
      ''' COMBOBOXDEF_VALUE1 shows as VALUE1.
      ''' </summary>
      <DisplayName("VALUE1")>
      Public Property COMBOBOXDEF_VALUE1 As String
        Get
          Return Me.Get(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE1Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE1Column, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("VALUE2")>
      Public Property COMBOBOXDEF_VALUE2 As String
        Get
          Return Me.Get(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE2Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE2Column, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("VALUE3")>
      Public Property COMBOBOXDEF_VALUE3 As String
        Get
          Return Me.Get(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE3Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE3Column, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("VALUE4")>
      Public Property COMBOBOXDEF_VALUE4 As String
        Get
          Return Me.Get(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE4Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE4Column, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("VALUE5")>
      Public Property COMBOBOXDEF_VALUE5 As String
        Get
          Return Me.Get(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE5Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE5Column, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("VALUE6")>
      Public Property COMBOBOXDEF_VALUE6 As String
        Get
          Return Me.Get(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE6Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE6Column, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("VALUE7")>
      Public Property COMBOBOXDEF_VALUE7 As String
        Get
          Return Me.Get(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE7Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE7Column, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("VALUE8")>
      Public Property COMBOBOXDEF_VALUE8 As String
        Get
          Return Me.Get(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE8Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE8Column, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("VALUE9")>
      Public Property COMBOBOXDEF_VALUE9 As String
        Get
          Return Me.Get(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE9Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE9Column, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("VALUE10")>
      Public Property COMBOBOXDEF_VALUE10 As String
        Get
          Return Me.Get(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE10Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE10Column, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("VALUE11")>
      Public Property COMBOBOXDEF_VALUE11 As String
        Get
          Return Me.Get(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE11Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE11Column, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("VALUE12")>
      Public Property COMBOBOXDEF_VALUE12 As String
        Get
          Return Me.Get(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE12Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE12Column, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("VALUE13")>
      Public Property COMBOBOXDEF_VALUE13 As String
        Get
          Return Me.Get(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE13Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE13Column, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("VALUE14")>
      Public Property COMBOBOXDEF_VALUE14 As String
        Get
          Return Me.Get(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE14Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE14Column, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("VALUE15")>
      Public Property COMBOBOXDEF_VALUE15 As String
        Get
          Return Me.Get(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE15Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE15Column, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("VALUE16")>
      Public Property COMBOBOXDEF_VALUE16 As String
        Get
          Return Me.Get(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE16Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE16Column, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("VALUE17")>
      Public Property COMBOBOXDEF_VALUE17 As String
        Get
          Return Me.Get(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE17Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE17Column, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("VALUE18")>
      Public Property COMBOBOXDEF_VALUE18 As String
        Get
          Return Me.Get(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE18Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE18Column, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("VALUE19")>
      Public Property COMBOBOXDEF_VALUE19 As String
        Get
          Return Me.Get(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE19Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE19Column, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("VALUE20")>
      Public Property COMBOBOXDEF_VALUE20 As String
        Get
          Return Me.Get(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE20Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE20Column, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("VALUE21")>
      Public Property COMBOBOXDEF_VALUE21 As String
        Get
          Return Me.Get(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE21Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE21Column, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("VALUE22")>
      Public Property COMBOBOXDEF_VALUE22 As String
        Get
          Return Me.Get(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE22Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE22Column, ModelColumn(Of String)), value)
        End Set
      End Property
      ''' <summary>
      ''' Last numbered property, and it reads and writes the column mapped from VALUE23 of the
      ''' table.
      ''' </summary>
      <DisplayName("VALUE23")>
      Public Property COMBOBOXDEF_VALUE23 As String
        Get
          Return Me.Get(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE23Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE23Column, ModelColumn(Of String)), value)
        End Set
      End Property
      ''' <summary>
      ''' COMBOVARFIELD properties keep their prefix in the display name, unlike the COMBOBOXDEF
      ''' ones. The exceptions are VALUE, shown as COMBOVARFIELD_DESC, and VALUEDB, shown as
      ''' COMBOVARFIELD.
      ''' </summary>
      <DisplayName("COMBOVARFIELD_DESC")>
      Public Property COMBOVARFIELD_VALUE As String
        Get
          Return Me.Get(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      ''' <summary>
      ''' Display name and property name coincide here, so either can be used to bind this column.
      ''' </summary>
      <DisplayName("COMBOVARFIELD_VALUEFIC")>
      Public Property COMBOVARFIELD_VALUEFIC As String
        Get
          Return Me.Get(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEFICColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("COMBOVARFIELD_VALUEQMODE")>
      Public Property COMBOVARFIELD_VALUEQMODE As String
        Get
          Return Me.Get(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEQMODEColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("COMBOVARFIELD_VALUEINFOCONDPARAM")>
      Public Property COMBOVARFIELD_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("COMBOVARFIELD")>
      Public Property COMBOVARFIELD_VALUEDB As String
        Get
          Return Me.Get(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          ' This is the last property, and each of the 35 view columns has exactly one row view
          ' property.
          Me.Set(Of String)(CType(CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEDBColumn, ModelColumn(Of String)), value)
        End Set
      End Property
    End Class
  End Class
End Namespace
