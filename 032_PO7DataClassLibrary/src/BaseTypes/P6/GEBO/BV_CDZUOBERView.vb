' Builds a typed in-memory model in which each BV_CDZUOBER row owns seven nested child tables.
' Each child row points back to its parent through REFPKEY, which holds the parent's PKEY. A view
' flattens the five string columns of every child into 35 columns of one row. BV_CDZUOBERTable
' builds its own columns first, then the child tables, then one relation per child, and the view
' later finds those children by name. On the parent row, each child accessor returns the first
' child row whose REFPKEY matches and adds a new one when none exists, so plain reads can add
' rows.
Imports System.ComponentModel

Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.GEBO

  ''' <summary>
  ''' Presents the parent table and its seven children as one flat view. Every constructor passes
  ''' the same view name, GEBO_BV_CDZUOBER, to the base, whatever the parent kind. NewRow hands back
  ''' BV_CDZUOBERRowView objects whose accessors read the 35 bound columns built in CreateColumns.
  ''' </summary>
  Public Class BV_CDZUOBERView
    Inherits Global.ObroFen.Data.Specialized.ModelView


    ''' <summary>
    ''' Builds the view straight over a table, with no parent row. BV_CDZUOBERTable.CreateView takes
    ''' this path when its parentRow argument is Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As BV_CDZUOBERTable)
      MyBase.New("GEBO_BV_CDZUOBER", mt)
    End Sub


    ''' <summary>
    ''' Scopes the view under a GEBO row view reached through the given relation. CreateView picks
    ''' this overload when its parentRow is a GEBOView.GEBORowView.
    ''' </summary>
    Public Sub New(ByVal parentRow As GEBOView.GEBORowView, ByVal relation As ModelRelation)
      MyBase.New("GEBO_BV_CDZUOBER", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Same as the overload above, but the parent is a GEBO table row rather than a row view.
    ''' CreateView tests for this type only after the row-view test has failed.
    ''' </summary>
    Public Sub New(ByVal parentRow As GEBOView.GEBOTable.GEBORow, ByVal relation As ModelRelation)
      MyBase.New("GEBO_BV_CDZUOBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Lets this view be nested under a row view of its own type. Only the parent argument's type
    ''' differs from the GEBO overloads; the view name and relation are passed on unchanged.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_CDZUOBERView.BV_CDZUOBERRowView, ByVal relation As ModelRelation)
      MyBase.New("GEBO_BV_CDZUOBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Table-row counterpart of the self-nesting overload above. CreateView chooses it when the
    ''' parent is a BV_CDZUOBERRow.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_CDZUOBERTable.BV_CDZUOBERRow, ByVal relation As ModelRelation)
      MyBase.New("GEBO_BV_CDZUOBER", parentRow, relation)
    End Sub


    ''' <summary>
    ''' Fills the view's column list. For each child table, fetched from _tables by its table name,
    ''' it binds five view columns to that child's VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM
    ''' and VALUEDB columns. Each view column is named as the child table name, an underscore and
    ''' the source column name, so CDZUOHONBER with VALUEDB gives CDZUOHONBER_VALUEDB. The backing
    ''' fields below are assigned only here, so their properties return Nothing until this method
    ''' has run.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      ' The keys given to _tables.Value must match the names the child tables pass to their base
      ' constructors, for example "CDZUOADRSNRBER". Renaming one side alone breaks the lookup. The
      ' result goes into a typed variable, so an entry of another runtime type fails the
      ' conversion.
      Dim _CDZUOADRSNRBER_Table As CDZUOADRSNRBERTable = _tables.Value("CDZUOADRSNRBER")
      Dim _CDZUOHONBER_Table As CDZUOHONBERTable = _tables.Value("CDZUOHONBER")
      Dim _CDZUOVGARTBER_Table As CDZUOVGARTBERTable = _tables.Value("CDZUOVGARTBER")
      Dim _CDZUOP14IDBER_Table As CDZUOP14IDBERTable = _tables.Value("CDZUOP14IDBER")
      Dim _CDZUOFKTBER_Table As CDZUOFKTBERTable = _tables.Value("CDZUOFKTBER")
      Dim _CDZUOAMTBER_Table As CDZUOAMTBERTable = _tables.Value("CDZUOAMTBER")
      ' Seven lookups in all, one per table built in BV_CDZUOBERTable.CreateChildTables. Their
      ' order here need not match that method, because each table is found by name.
      Dim _CDZUOAKTIVBER_Table As CDZUOAKTIVBERTable = _tables.Value("CDZUOAKTIVBER")

      ' Each column is created and added at once, so the order in Columns follows these pairs.
      ' ADRSNR's five come first and AKTIV's five come last, giving 7 x 5 = 35 view columns.
      _CDZUOADRSNRBER_VALUEColumn = New ModelColumn(Of String, String)("CDZUOADRSNRBER_VALUE", _CDZUOADRSNRBER_Table.VALUEColumn)
      Columns.Add(_CDZUOADRSNRBER_VALUEColumn)
      _CDZUOADRSNRBER_VALUEFICColumn = New ModelColumn(Of String, String)("CDZUOADRSNRBER_VALUEFIC", _CDZUOADRSNRBER_Table.VALUEFICColumn)
      Columns.Add(_CDZUOADRSNRBER_VALUEFICColumn)
      _CDZUOADRSNRBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("CDZUOADRSNRBER_VALUEQMODE", _CDZUOADRSNRBER_Table.VALUEQMODEColumn)
      Columns.Add(_CDZUOADRSNRBER_VALUEQMODEColumn)
      _CDZUOADRSNRBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CDZUOADRSNRBER_VALUEINFOCONDPARAM", _CDZUOADRSNRBER_Table.VALUEINFOCONDPARAMColumn)
      Columns.Add(_CDZUOADRSNRBER_VALUEINFOCONDPARAMColumn)
      ' This column is bound to the same VALUEDB column that BV_CDZUOBERRow.CDZUOADRSNR reads and
      ' writes. The VALUE column bound two pairs earlier is the one CDZUOADRSNR_DESC returns.
      _CDZUOADRSNRBER_VALUEDBColumn = New ModelColumn(Of String, String)("CDZUOADRSNRBER_VALUEDB", _CDZUOADRSNRBER_Table.VALUEDBColumn)
      Columns.Add(_CDZUOADRSNRBER_VALUEDBColumn)
      ' Second child table, same five-column pattern. The source columns come from CDZUOHONBER
      ' instead, and the names start with CDZUOHONBER_.
      _CDZUOHONBER_VALUEColumn = New ModelColumn(Of String, String)("CDZUOHONBER_VALUE", _CDZUOHONBER_Table.VALUEColumn)
      Columns.Add(_CDZUOHONBER_VALUEColumn)
      _CDZUOHONBER_VALUEFICColumn = New ModelColumn(Of String, String)("CDZUOHONBER_VALUEFIC", _CDZUOHONBER_Table.VALUEFICColumn)
      Columns.Add(_CDZUOHONBER_VALUEFICColumn)
      _CDZUOHONBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("CDZUOHONBER_VALUEQMODE", _CDZUOHONBER_Table.VALUEQMODEColumn)
      Columns.Add(_CDZUOHONBER_VALUEQMODEColumn)
      _CDZUOHONBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CDZUOHONBER_VALUEINFOCONDPARAM", _CDZUOHONBER_Table.VALUEINFOCONDPARAMColumn)
      Columns.Add(_CDZUOHONBER_VALUEINFOCONDPARAMColumn)
      _CDZUOHONBER_VALUEDBColumn = New ModelColumn(Of String, String)("CDZUOHONBER_VALUEDB", _CDZUOHONBER_Table.VALUEDBColumn)
      Columns.Add(_CDZUOHONBER_VALUEDBColumn)
      ' Third child, CDZUOVGARTBER. Its five columns sit at positions 11 to 15 of the 35.
      _CDZUOVGARTBER_VALUEColumn = New ModelColumn(Of String, String)("CDZUOVGARTBER_VALUE", _CDZUOVGARTBER_Table.VALUEColumn)
      Columns.Add(_CDZUOVGARTBER_VALUEColumn)
      _CDZUOVGARTBER_VALUEFICColumn = New ModelColumn(Of String, String)("CDZUOVGARTBER_VALUEFIC", _CDZUOVGARTBER_Table.VALUEFICColumn)
      Columns.Add(_CDZUOVGARTBER_VALUEFICColumn)
      _CDZUOVGARTBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("CDZUOVGARTBER_VALUEQMODE", _CDZUOVGARTBER_Table.VALUEQMODEColumn)
      Columns.Add(_CDZUOVGARTBER_VALUEQMODEColumn)
      _CDZUOVGARTBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CDZUOVGARTBER_VALUEINFOCONDPARAM", _CDZUOVGARTBER_Table.VALUEINFOCONDPARAMColumn)
      Columns.Add(_CDZUOVGARTBER_VALUEINFOCONDPARAMColumn)
      _CDZUOVGARTBER_VALUEDBColumn = New ModelColumn(Of String, String)("CDZUOVGARTBER_VALUEDB", _CDZUOVGARTBER_Table.VALUEDBColumn)
      Columns.Add(_CDZUOVGARTBER_VALUEDBColumn)
      ' Fourth child, CDZUOP14IDBER, bound the same way. Its view names keep the child table name
      ' exactly as registered.
      _CDZUOP14IDBER_VALUEColumn = New ModelColumn(Of String, String)("CDZUOP14IDBER_VALUE", _CDZUOP14IDBER_Table.VALUEColumn)
      Columns.Add(_CDZUOP14IDBER_VALUEColumn)
      _CDZUOP14IDBER_VALUEFICColumn = New ModelColumn(Of String, String)("CDZUOP14IDBER_VALUEFIC", _CDZUOP14IDBER_Table.VALUEFICColumn)
      Columns.Add(_CDZUOP14IDBER_VALUEFICColumn)
      _CDZUOP14IDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("CDZUOP14IDBER_VALUEQMODE", _CDZUOP14IDBER_Table.VALUEQMODEColumn)
      Columns.Add(_CDZUOP14IDBER_VALUEQMODEColumn)
      _CDZUOP14IDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CDZUOP14IDBER_VALUEINFOCONDPARAM", _CDZUOP14IDBER_Table.VALUEINFOCONDPARAMColumn)
      Columns.Add(_CDZUOP14IDBER_VALUEINFOCONDPARAMColumn)
      _CDZUOP14IDBER_VALUEDBColumn = New ModelColumn(Of String, String)("CDZUOP14IDBER_VALUEDB", _CDZUOP14IDBER_Table.VALUEDBColumn)
      Columns.Add(_CDZUOP14IDBER_VALUEDBColumn)
      ' Fifth child, CDZUOFKTBER. The bound source is always the column object taken from the
      ' typed child table, not a column looked up by string.
      _CDZUOFKTBER_VALUEColumn = New ModelColumn(Of String, String)("CDZUOFKTBER_VALUE", _CDZUOFKTBER_Table.VALUEColumn)
      Columns.Add(_CDZUOFKTBER_VALUEColumn)
      _CDZUOFKTBER_VALUEFICColumn = New ModelColumn(Of String, String)("CDZUOFKTBER_VALUEFIC", _CDZUOFKTBER_Table.VALUEFICColumn)
      Columns.Add(_CDZUOFKTBER_VALUEFICColumn)
      _CDZUOFKTBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("CDZUOFKTBER_VALUEQMODE", _CDZUOFKTBER_Table.VALUEQMODEColumn)
      Columns.Add(_CDZUOFKTBER_VALUEQMODEColumn)
      _CDZUOFKTBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CDZUOFKTBER_VALUEINFOCONDPARAM", _CDZUOFKTBER_Table.VALUEINFOCONDPARAMColumn)
      Columns.Add(_CDZUOFKTBER_VALUEINFOCONDPARAMColumn)
      _CDZUOFKTBER_VALUEDBColumn = New ModelColumn(Of String, String)("CDZUOFKTBER_VALUEDB", _CDZUOFKTBER_Table.VALUEDBColumn)
      Columns.Add(_CDZUOFKTBER_VALUEDBColumn)
      ' Sixth child, CDZUOAMTBER. Even where the name hints at a number, every view column here is
      ' ModelColumn(Of String, String), so values travel as strings.
      _CDZUOAMTBER_VALUEColumn = New ModelColumn(Of String, String)("CDZUOAMTBER_VALUE", _CDZUOAMTBER_Table.VALUEColumn)
      Columns.Add(_CDZUOAMTBER_VALUEColumn)
      _CDZUOAMTBER_VALUEFICColumn = New ModelColumn(Of String, String)("CDZUOAMTBER_VALUEFIC", _CDZUOAMTBER_Table.VALUEFICColumn)
      Columns.Add(_CDZUOAMTBER_VALUEFICColumn)
      _CDZUOAMTBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("CDZUOAMTBER_VALUEQMODE", _CDZUOAMTBER_Table.VALUEQMODEColumn)
      Columns.Add(_CDZUOAMTBER_VALUEQMODEColumn)
      _CDZUOAMTBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CDZUOAMTBER_VALUEINFOCONDPARAM", _CDZUOAMTBER_Table.VALUEINFOCONDPARAMColumn)
      Columns.Add(_CDZUOAMTBER_VALUEINFOCONDPARAMColumn)
      _CDZUOAMTBER_VALUEDBColumn = New ModelColumn(Of String, String)("CDZUOAMTBER_VALUEDB", _CDZUOAMTBER_Table.VALUEDBColumn)
      Columns.Add(_CDZUOAMTBER_VALUEDBColumn)
      ' Seventh and last child, CDZUOAKTIVBER.
      _CDZUOAKTIVBER_VALUEColumn = New ModelColumn(Of String, String)("CDZUOAKTIVBER_VALUE", _CDZUOAKTIVBER_Table.VALUEColumn)
      Columns.Add(_CDZUOAKTIVBER_VALUEColumn)
      _CDZUOAKTIVBER_VALUEFICColumn = New ModelColumn(Of String, String)("CDZUOAKTIVBER_VALUEFIC", _CDZUOAKTIVBER_Table.VALUEFICColumn)
      Columns.Add(_CDZUOAKTIVBER_VALUEFICColumn)
      _CDZUOAKTIVBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("CDZUOAKTIVBER_VALUEQMODE", _CDZUOAKTIVBER_Table.VALUEQMODEColumn)
      Columns.Add(_CDZUOAKTIVBER_VALUEQMODEColumn)
      _CDZUOAKTIVBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CDZUOAKTIVBER_VALUEINFOCONDPARAM", _CDZUOAKTIVBER_Table.VALUEINFOCONDPARAMColumn)
      Columns.Add(_CDZUOAKTIVBER_VALUEINFOCONDPARAMColumn)
      ' Last of the 35 columns. Adding a child table means one more lookup above, five more pairs
      ' here, five more field and property pairs below, and five row-view properties with
      ' DisplayName attributes.
      _CDZUOAKTIVBER_VALUEDBColumn = New ModelColumn(Of String, String)("CDZUOAKTIVBER_VALUEDB", _CDZUOAKTIVBER_Table.VALUEDBColumn)
      Columns.Add(_CDZUOAKTIVBER_VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' Protected so a derived view can reach the bound column, and assigned only in CreateColumns.
    ''' The row view's CDZUOADRSNRBER_VALUE accessor reads it through the ReadOnly property below to
    ''' find its cell.
    ''' </summary>
    Protected _CDZUOADRSNRBER_VALUEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property CDZUOADRSNRBER_VALUEColumn() As ModelColumn(Of String, String)
      Get
        Return _CDZUOADRSNRBER_VALUEColumn
      End Get
    End Property
    Protected _CDZUOADRSNRBER_VALUEFICColumn As ModelColumn(Of String, String)
    Public ReadOnly Property CDZUOADRSNRBER_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return _CDZUOADRSNRBER_VALUEFICColumn
      End Get
    End Property
    Protected _CDZUOADRSNRBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property CDZUOADRSNRBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return _CDZUOADRSNRBER_VALUEQMODEColumn
      End Get
    End Property
    Protected _CDZUOADRSNRBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Public ReadOnly Property CDZUOADRSNRBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return _CDZUOADRSNRBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    ''' <summary>
    ''' Bound to CDZUOADRSNRBER's VALUEDB column. The row view shows this column under the bare
    ''' display name CDZUOADRSNRBER.
    ''' </summary>
    Protected _CDZUOADRSNRBER_VALUEDBColumn As ModelColumn(Of String, String)
    Public ReadOnly Property CDZUOADRSNRBER_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        Return _CDZUOADRSNRBER_VALUEDBColumn
      End Get
    End Property
    ''' <summary>
    ''' First of the CDZUOHONBER group. Like every field here, it stays Nothing until CreateColumns
    ''' has run.
    ''' </summary>
    Protected _CDZUOHONBER_VALUEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property CDZUOHONBER_VALUEColumn() As ModelColumn(Of String, String)
      Get
        Return _CDZUOHONBER_VALUEColumn
      End Get
    End Property
    Protected _CDZUOHONBER_VALUEFICColumn As ModelColumn(Of String, String)
    Public ReadOnly Property CDZUOHONBER_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return _CDZUOHONBER_VALUEFICColumn
      End Get
    End Property
    Protected _CDZUOHONBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property CDZUOHONBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return _CDZUOHONBER_VALUEQMODEColumn
      End Get
    End Property
    Protected _CDZUOHONBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Public ReadOnly Property CDZUOHONBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return _CDZUOHONBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Protected _CDZUOHONBER_VALUEDBColumn As ModelColumn(Of String, String)
    Public ReadOnly Property CDZUOHONBER_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        Return _CDZUOHONBER_VALUEDBColumn
      End Get
    End Property
    ''' <summary>
    ''' CDZUOVGARTBER group. The five fields of each child share the same suffixes, VALUE, VALUEFIC,
    ''' VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB, in the same order as in CreateColumns.
    ''' </summary>
    Protected _CDZUOVGARTBER_VALUEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property CDZUOVGARTBER_VALUEColumn() As ModelColumn(Of String, String)
      Get
        Return _CDZUOVGARTBER_VALUEColumn
      End Get
    End Property
    Protected _CDZUOVGARTBER_VALUEFICColumn As ModelColumn(Of String, String)
    Public ReadOnly Property CDZUOVGARTBER_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return _CDZUOVGARTBER_VALUEFICColumn
      End Get
    End Property
    Protected _CDZUOVGARTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property CDZUOVGARTBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return _CDZUOVGARTBER_VALUEQMODEColumn
      End Get
    End Property
    Protected _CDZUOVGARTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Public ReadOnly Property CDZUOVGARTBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return _CDZUOVGARTBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Protected _CDZUOVGARTBER_VALUEDBColumn As ModelColumn(Of String, String)
    Public ReadOnly Property CDZUOVGARTBER_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        Return _CDZUOVGARTBER_VALUEDBColumn
      End Get
    End Property
    ''' <summary>
    ''' CDZUOP14IDBER group. The property names must match what BV_CDZUOBERRowView asks for, because
    ''' those accessors reach the fields only through these ReadOnly properties.
    ''' </summary>
    Protected _CDZUOP14IDBER_VALUEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property CDZUOP14IDBER_VALUEColumn() As ModelColumn(Of String, String)
      Get
        Return _CDZUOP14IDBER_VALUEColumn
      End Get
    End Property
    Protected _CDZUOP14IDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Public ReadOnly Property CDZUOP14IDBER_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return _CDZUOP14IDBER_VALUEFICColumn
      End Get
    End Property
    Protected _CDZUOP14IDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property CDZUOP14IDBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return _CDZUOP14IDBER_VALUEQMODEColumn
      End Get
    End Property
    Protected _CDZUOP14IDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Public ReadOnly Property CDZUOP14IDBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return _CDZUOP14IDBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Protected _CDZUOP14IDBER_VALUEDBColumn As ModelColumn(Of String, String)
    Public ReadOnly Property CDZUOP14IDBER_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        Return _CDZUOP14IDBER_VALUEDBColumn
      End Get
    End Property
    ''' <summary>
    ''' CDZUOFKTBER group, laid out like the groups above.
    ''' </summary>
    Protected _CDZUOFKTBER_VALUEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property CDZUOFKTBER_VALUEColumn() As ModelColumn(Of String, String)
      Get
        Return _CDZUOFKTBER_VALUEColumn
      End Get
    End Property
    Protected _CDZUOFKTBER_VALUEFICColumn As ModelColumn(Of String, String)
    Public ReadOnly Property CDZUOFKTBER_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return _CDZUOFKTBER_VALUEFICColumn
      End Get
    End Property
    Protected _CDZUOFKTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property CDZUOFKTBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return _CDZUOFKTBER_VALUEQMODEColumn
      End Get
    End Property
    Protected _CDZUOFKTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Public ReadOnly Property CDZUOFKTBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return _CDZUOFKTBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Protected _CDZUOFKTBER_VALUEDBColumn As ModelColumn(Of String, String)
    Public ReadOnly Property CDZUOFKTBER_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        Return _CDZUOFKTBER_VALUEDBColumn
      End Get
    End Property
    ''' <summary>
    ''' CDZUOAMTBER group, laid out like the groups above.
    ''' </summary>
    Protected _CDZUOAMTBER_VALUEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property CDZUOAMTBER_VALUEColumn() As ModelColumn(Of String, String)
      Get
        Return _CDZUOAMTBER_VALUEColumn
      End Get
    End Property
    Protected _CDZUOAMTBER_VALUEFICColumn As ModelColumn(Of String, String)
    Public ReadOnly Property CDZUOAMTBER_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return _CDZUOAMTBER_VALUEFICColumn
      End Get
    End Property
    Protected _CDZUOAMTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property CDZUOAMTBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return _CDZUOAMTBER_VALUEQMODEColumn
      End Get
    End Property
    Protected _CDZUOAMTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Public ReadOnly Property CDZUOAMTBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return _CDZUOAMTBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Protected _CDZUOAMTBER_VALUEDBColumn As ModelColumn(Of String, String)
    Public ReadOnly Property CDZUOAMTBER_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        Return _CDZUOAMTBER_VALUEDBColumn
      End Get
    End Property
    ''' <summary>
    ''' CDZUOAKTIVBER group, the last of the seven.
    ''' </summary>
    Protected _CDZUOAKTIVBER_VALUEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property CDZUOAKTIVBER_VALUEColumn() As ModelColumn(Of String, String)
      Get
        Return _CDZUOAKTIVBER_VALUEColumn
      End Get
    End Property
    Protected _CDZUOAKTIVBER_VALUEFICColumn As ModelColumn(Of String, String)
    Public ReadOnly Property CDZUOAKTIVBER_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return _CDZUOAKTIVBER_VALUEFICColumn
      End Get
    End Property
    Protected _CDZUOAKTIVBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property CDZUOAKTIVBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return _CDZUOAKTIVBER_VALUEQMODEColumn
      End Get
    End Property
    Protected _CDZUOAKTIVBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Public ReadOnly Property CDZUOAKTIVBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return _CDZUOAKTIVBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    ''' <summary>
    ''' Last backing field. It must stay in step with the final pair in CreateColumns and with
    ''' CDZUOAKTIVBER_VALUEDB in the row view.
    ''' </summary>
    Protected _CDZUOAKTIVBER_VALUEDBColumn As ModelColumn(Of String, String)
    Public ReadOnly Property CDZUOAKTIVBER_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        Return _CDZUOAKTIVBER_VALUEDBColumn
      End Get
    End Property


    ''' <summary>
    ''' Wraps each inner row from the base in a BV_CDZUOBERRowView built with Me. The row view's
    ''' accessors cast their _container to BV_CDZUOBERView, and CType throws InvalidCastException on
    ''' any other container type.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New BV_CDZUOBERRowView(Me, innerRow)
    End Function

    ''' <summary>
    ''' Must name the same type that NewRow creates. Change both together.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(BV_CDZUOBERRowView)
      End Get
    End Property

    ''' <summary>
    ''' Parent table of the structure. It has three columns of its own, PKEY, REFPKEY and IDX, and
    ''' owns seven nested child tables joined on parent PKEY equal to child REFPKEY. Its rows hold
    ''' no value columns; their values live in the children and are reached through BV_CDZUOBERRow's
    ''' accessors.
    ''' </summary>
    Public Class BV_CDZUOBERTable : Inherits Global.ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' PKEY is the only column here flagged IsPKey. InitRow seeds the primary key, and every
      ''' child row created by the accessors copies this value into its own REFPKEY.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      ''' <summary>
      ''' IDX is an Integer column. Nothing in this file sets or reads it apart from the IDX row
      ''' property.
      ''' </summary>
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)

      ''' <summary>
      ''' Used only by Clone in this file. Unlike the public constructor, it takes no parent table,
      ''' creates no child tables and makes no relations, so the new table has just the three own
      ''' columns.
      ''' </summary>
      Protected Sub New()
        MyBase.New("BV_CDZUOBER")
        ' The ReadOnly column fields must be created before AddColumns runs, because that method
        ' adds these fields. Calling it earlier would pass Nothing to Columns.Add three times.
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX")
        AddColumns()
        ' InitClass runs last, once the columns are in place.
        InitClass()
      End Sub

      ''' <summary>
      ''' Attaches the table under a GEBO table. The order is fixed: own columns, then child tables,
      ''' then relations, then InitClass. Each step uses what the one before it produced.
      ''' </summary>
      Public Sub New(ByVal parentTable As GEBOView.GEBOTable)
        MyBase.New("BV_CDZUOBER", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX")
        AddColumns()
        ' Child tables must exist before the relations below, because each relation finds its
        ' child column by table name through Column(name, "REFPKEY").
        CreateChildTables()

        ' Joins this table's PKEY to REFPKEY in CDZUOADRSNRBER. BV_CDZUOBERRow.CDZUOADRSNRBER_Row
        ' uses the same pairing when it looks up child rows whose REFPKEY equals the parent's
        ' PKEY. Relation names follow the pattern parent_child.
        CreateRelation("BV_CDZUOBER_CDZUOADRSNRBER", Columns.Column("PKEY"), Column("CDZUOADRSNRBER", "REFPKEY"), True)
        ' Same join for CDZUOHONBER. All seven relations use the parent's PKEY column as the
        ' source.
        CreateRelation("BV_CDZUOBER_CDZUOHONBER", Columns.Column("PKEY"), Column("CDZUOHONBER", "REFPKEY"), True)
        CreateRelation("BV_CDZUOBER_CDZUOVGARTBER", Columns.Column("PKEY"), Column("CDZUOVGARTBER", "REFPKEY"), True)
        CreateRelation("BV_CDZUOBER_CDZUOP14IDBER", Columns.Column("PKEY"), Column("CDZUOP14IDBER", "REFPKEY"), True)
        CreateRelation("BV_CDZUOBER_CDZUOFKTBER", Columns.Column("PKEY"), Column("CDZUOFKTBER", "REFPKEY"), True)
        CreateRelation("BV_CDZUOBER_CDZUOAMTBER", Columns.Column("PKEY"), Column("CDZUOAMTBER", "REFPKEY"), True)
        ' Seventh relation, one for each child table built in CreateChildTables. A new child needs
        ' its own line here as well.
        CreateRelation("BV_CDZUOBER_CDZUOAKTIVBER", Columns.Column("PKEY"), Column("CDZUOAKTIVBER", "REFPKEY"), True)
        ' Runs after the relations, unlike the protected constructor, which has no relations at
        ' that point.
        InitClass()
      End Sub

      ''' <summary>
      ''' Builds the copy from the protected parameterless constructor, then hands it to the base
      ''' InitClone. The new instance starts with no parent table, no child tables and no relations
      ''' of its own.
      ''' </summary>
      Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
        Return MyBase.InitClone(New BV_CDZUOBERTable())
      End Function

      ''' <summary>
      ''' Adds the three column objects in a fixed order: PKEY, REFPKEY, IDX. Both constructors call
      ''' it right after creating the fields.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)

        Columns.Add(REFPKEYColumn)

        Columns.Add(IDXColumn)

      End Sub

      ''' <summary>
      ''' Builds each child table with Me as its parent. The local variables are never read
      ''' afterwards, so any later lookup of these tables by name depends on what the child
      ''' constructors did with that parent reference. Overridable, so a derived table can build a
      ''' different set.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim CDZUOADRSNRBER As New CDZUOADRSNRBERTable(Me)

        Dim CDZUOHONBER As New CDZUOHONBERTable(Me)

        Dim CDZUOVGARTBER As New CDZUOVGARTBERTable(Me)

        Dim CDZUOP14IDBER As New CDZUOP14IDBERTable(Me)

        Dim CDZUOFKTBER As New CDZUOFKTBERTable(Me)

        Dim CDZUOAMTBER As New CDZUOAMTBERTable(Me)

        Dim CDZUOAKTIVBER As New CDZUOAKTIVBERTable(Me)

      End Sub

      ''' <summary>
      ''' Chooses the view constructor from the runtime type of parentRow, and the first TypeOf test
      ''' that matches wins. For example, a GEBORowView parent yields a view built by the
      ''' GEBORowView overload with parentRelation passed through. A parent matching none of the
      ''' four types goes to the base CreateView.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As Global.ObroFen.Data.ModelView
        ' No parent row means an unscoped view over this table alone.
        If (parentRow Is Nothing) Then
          Return New BV_CDZUOBERView(Me)
        ElseIf TypeOf parentRow Is GEBOView.GEBORowView Then
          ' The GEBO row-view test comes before the GEBO table-row test, so a row view always
          ' takes this branch.
          Return New BV_CDZUOBERView(CType(parentRow, GEBOView.GEBORowView), parentRelation)
        ElseIf TypeOf parentRow Is GEBOView.GEBOTable.GEBORow Then
          Return New BV_CDZUOBERView(CType(parentRow, GEBOView.GEBOTable.GEBORow), parentRelation)
        ElseIf TypeOf parentRow Is BV_CDZUOBERView.BV_CDZUOBERRowView Then
          ' The two self-typed branches let this view nest under rows of its own kind. They mirror
          ' the view's last two constructors.
          Return New BV_CDZUOBERView(CType(parentRow, BV_CDZUOBERView.BV_CDZUOBERRowView), parentRelation)
        ElseIf TypeOf parentRow Is BV_CDZUOBERView.BV_CDZUOBERTable.BV_CDZUOBERRow Then
          Return New BV_CDZUOBERView(CType(parentRow, BV_CDZUOBERView.BV_CDZUOBERTable.BV_CDZUOBERRow), parentRelation)
        Else
          ' Parent row types not listed above fall back to the base, so they get no
          ' BV_CDZUOBERView from this method.
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      ''' <summary>
      ''' Seeds the primary key column with the row's RowIdentifier as the row is built. The parent
      ''' accessors later overwrite a child's PKEY with a GUID string, so a child row created there
      ''' does not keep this seed.
      ''' </summary>
      Protected Overrides Function InitRow(result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Creates a typed row and runs it through InitRow only. The child accessors still call
      ''' AddRow themselves after NewRow.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return Me.InitRow(New BV_CDZUOBERRow(Me))
      End Function

      ''' <summary>
      ''' Must name the same type that NewRow creates.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(BV_CDZUOBERRow)
        End Get
      End Property

      ''' <summary>
      ''' The parent reports Standard, while each of its seven child tables reports Nested.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As Global.PatConstants.enumTableKind
        Get
          Return Global.PatConstants.enumTableKind.Standard
        End Get
      End Property


      ''' <summary>
      ''' Typed row of the parent table. Besides the three key properties, it offers for each child
      ''' a lookup-or-create row accessor, a value property backed by VALUEDB and a read-only _DESC
      ''' property backed by VALUE.
      ''' </summary>
      Public Class BV_CDZUOBERRow : Inherits Global.ObroFen.Data.ModelRow

        Public Sub New(ByVal table As BV_CDZUOBERTable)
          MyBase.New(table)
        End Sub


        Public Property PKEY() As String
          Get
            ' Each access finds the column through the owning table by casting _container to
            ' BV_CDZUOBERTable. A row whose container is another type fails this cast.
            Return Me.Get(Of String)(CType(_container, BV_CDZUOBERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, BV_CDZUOBERTable).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Only the child tables' REFPKEY columns take part in the relations built in this file.
        ''' This row's own REFPKEY is simply stored and returned.
        ''' </summary>
        Public Property REFPKEY() As String
          Get
            Return Me.Get(Of String)(CType(_container, BV_CDZUOBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, BV_CDZUOBERTable).REFPKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Plain Integer access to IDX. The accessors below never use it when creating or choosing
        ''' child rows.
        ''' </summary>
        Public Property IDX() As Integer
          Get
            Return Me.Get(Of Integer)(CType(_container, BV_CDZUOBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(Of Integer)(CType(_container, BV_CDZUOBERTable).IDXColumn, value)
          End Set
        End Property


        ''' <summary>
        ''' Returns this parent's single CDZUOADRSNRBER row, creating it on demand. It looks the row
        ''' up by REFPKEY equal to this row's PKEY, returns the first match, and otherwise builds a
        ''' row, links it and adds it to the child table. Reading this property, or CDZUOADRSNR or
        ''' CDZUOADRSNR_DESC, can therefore add a row.
        ''' </summary>
        Public ReadOnly Property CDZUOADRSNRBER_Row() As CDZUOADRSNRBERTable.CDZUOADRSNRBERRow
          Get
            ' The child table is requested by its name string. The result is assigned to a typed
            ' variable, so the entry must be a CDZUOADRSNRBERTable at run time.
            Dim t As CDZUOADRSNRBERTable = GetSafeChildTableProperties("CDZUOADRSNRBER")

            ' Uses the REFPKEY index for an exact-match lookup on this row's current PKEY. If PKEY
            ' is "A1", the collection holds every CDZUOADRSNRBER row whose REFPKEY is "A1".
            Dim i As Global.ObroFen.Data.Collections.ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY)

            ' With two or more matches only the first, at position 0, is used, and the others are
            ' never reached through these properties.
            If i.Count <> 0 Then

              Return CType(i(0), CDZUOADRSNRBERTable.CDZUOADRSNRBERRow)

            Else
              ' NewRow gives a row already seeded by the child table's InitRow. Its key is
              ' replaced just below.
              Dim nRow As CDZUOADRSNRBERTable.CDZUOADRSNRBERRow = CType(t.NewRow, CDZUOADRSNRBERTable.CDZUOADRSNRBERRow)

              ' The "N" format gives 32 hex digits with no hyphens, and that string becomes the
              ' child's PKEY in place of the RowIdentifier seed.
              nRow.PKEY = Guid.NewGuid.ToString("N")
              ' Links the child to this row's PKEY as it stands now. If PKEY changes later, the
              ' existing child stays under the old key and the next read creates a fresh, empty
              ' one.
              nRow.REFPKEY = PKEY

              ' Puts the row into the child table before returning it. Without this, every read
              ' would build a new detached row and values set on it would not land in the table.
              t.AddRow(nRow)
              Return nRow
            End If

          End Get
        End Property
        ''' <summary>
        ''' Reads and writes the child's VALUEDB through CDZUOADRSNRBER_Row, so both the getter and
        ''' the setter may first create the child row.
        ''' </summary>
        Public Property CDZUOADRSNR() As String
          Get
            With CDZUOADRSNRBER_Row
              Return .VALUEDB
            End With
          End Get
          Set(value As String)
            With CDZUOADRSNRBER_Row
              ' Writes only when Compare.String returns False for the stored VALUEDB and the new
              ' value. Setting "X" twice writes once; the second call finds VALUEDB already "X"
              ' and leaves both columns alone.
              If Not Global.ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then

                ' Both columns receive the same string, VALUEDB first, then VALUE. Whatever VALUE
                ' held before, as returned by CDZUOADRSNR_DESC, is replaced by the raw value on
                ' every change.
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' Returns the child's VALUE column, which the setter above keeps equal to VALUEDB whenever
        ''' it writes. A value placed in VALUE by other code is what shows here until the next
        ''' change through CDZUOADRSNR.
        ''' </summary>
        Public ReadOnly Property CDZUOADRSNR_DESC() As String
          Get
            With CDZUOADRSNRBER_Row
              Return .VALUE
            End With
          End Get
        End Property

        ''' <summary>
        ''' Same lookup-or-create as CDZUOADRSNRBER_Row, but against CDZUOHONBER and its REFPKEY
        ''' index. It adds a linked row with a new GUID key when none carries this row's PKEY.
        ''' </summary>
        Public ReadOnly Property CDZUOHONBER_Row() As CDZUOHONBERTable.CDZUOHONBERRow
          Get
            Dim t As CDZUOHONBERTable = GetSafeChildTableProperties("CDZUOHONBER")

            ' The lookup key is this row's PKEY, read again on every access rather than cached.
            Dim i As Global.ObroFen.Data.Collections.ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY)

            If i.Count <> 0 Then

              Return CType(i(0), CDZUOHONBERTable.CDZUOHONBERRow)

            Else
              ' When no CDZUOHONBER row matches, a new one is built here, keyed and linked, and
              ' added before it is returned.
              Dim nRow As CDZUOHONBERTable.CDZUOHONBERRow = CType(t.NewRow, CDZUOHONBERTable.CDZUOHONBERRow)

              nRow.PKEY = Guid.NewGuid.ToString("N")
              nRow.REFPKEY = PKEY

              t.AddRow(nRow)
              Return nRow
            End If

          End Get
        End Property
        ''' <summary>
        ''' VALUEDB-backed value of the CDZUOHONBER child. On a change, the setter also copies the
        ''' new string into VALUE.
        ''' </summary>
        Public Property CDZUOHON() As String
          Get
            With CDZUOHONBER_Row
              Return .VALUEDB
            End With
          End Get
          Set(value As String)
            With CDZUOHONBER_Row
              ' The same compare-then-write rule as CDZUOADRSNR. An unchanged value causes no
              ' write to either column.
              If Not Global.ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then

                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' The VALUE column of the CDZUOHONBER child. Reading it can still create the child row
        ''' through CDZUOHONBER_Row.
        ''' </summary>
        Public ReadOnly Property CDZUOHON_DESC() As String
          Get
            With CDZUOHONBER_Row
              Return .VALUE
            End With
          End Get
        End Property

        ''' <summary>
        ''' Lookup-or-create for CDZUOVGARTBER, following the same steps and using the first match
        ''' only.
        ''' </summary>
        Public ReadOnly Property CDZUOVGARTBER_Row() As CDZUOVGARTBERTable.CDZUOVGARTBERRow
          Get
            Dim t As CDZUOVGARTBERTable = GetSafeChildTableProperties("CDZUOVGARTBER")

            Dim i As Global.ObroFen.Data.Collections.ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY)

            If i.Count <> 0 Then

              Return CType(i(0), CDZUOVGARTBERTable.CDZUOVGARTBERRow)

            Else
              ' New CDZUOVGARTBER row for this parent. PKEY becomes a 32-digit GUID string,
              ' REFPKEY becomes this PKEY, and the row is added before it is returned.
              Dim nRow As CDZUOVGARTBERTable.CDZUOVGARTBERRow = CType(t.NewRow, CDZUOVGARTBERTable.CDZUOVGARTBERRow)

              nRow.PKEY = Guid.NewGuid.ToString("N")
              nRow.REFPKEY = PKEY

              t.AddRow(nRow)
              Return nRow
            End If

          End Get
        End Property
        ''' <summary>
        ''' VALUEDB-backed value of the CDZUOVGARTBER child. A changed value is written to both
        ''' VALUEDB and VALUE.
        ''' </summary>
        Public Property CDZUOVGART() As String
          Get
            With CDZUOVGARTBER_Row
              Return .VALUEDB
            End With
          End Get
          Set(value As String)
            With CDZUOVGARTBER_Row
              If Not Global.ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then

                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' VALUE of the CDZUOVGARTBER child, kept equal to VALUEDB by the setter above whenever
        ''' that setter writes.
        ''' </summary>
        Public ReadOnly Property CDZUOVGART_DESC() As String
          Get
            With CDZUOVGARTBER_Row
              Return .VALUE
            End With
          End Get
        End Property

        ''' <summary>
        ''' Lookup-or-create for CDZUOP14IDBER. The string passed to GetSafeChildTableProperties
        ''' must match that table's registered name.
        ''' </summary>
        Public ReadOnly Property CDZUOP14IDBER_Row() As CDZUOP14IDBERTable.CDZUOP14IDBERRow
          Get
            Dim t As CDZUOP14IDBERTable = GetSafeChildTableProperties("CDZUOP14IDBER")

            Dim i As Global.ObroFen.Data.Collections.ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY)

            If i.Count <> 0 Then

              Return CType(i(0), CDZUOP14IDBERTable.CDZUOP14IDBERRow)

            Else
              ' Creates and links the missing CDZUOP14IDBER row. IDX and the value columns are
              ' left as the child table's InitRow produced them.
              Dim nRow As CDZUOP14IDBERTable.CDZUOP14IDBERRow = CType(t.NewRow, CDZUOP14IDBERTable.CDZUOP14IDBERRow)

              nRow.PKEY = Guid.NewGuid.ToString("N")
              nRow.REFPKEY = PKEY

              t.AddRow(nRow)
              Return nRow
            End If

          End Get
        End Property
        ''' <summary>
        ''' VALUEDB-backed value of the CDZUOP14IDBER child, paired with CDZUOP14_DESC below.
        ''' </summary>
        Public Property CDZUOP14() As String
          Get
            With CDZUOP14IDBER_Row
              Return .VALUEDB
            End With
          End Get
          Set(value As String)
            With CDZUOP14IDBER_Row
              ' Same change test as the other value setters. Only when Compare.String reports a
              ' difference are VALUEDB and VALUE both set to the new value.
              If Not Global.ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then

                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' VALUE of the CDZUOP14IDBER child.
        ''' </summary>
        Public ReadOnly Property CDZUOP14_DESC() As String
          Get
            With CDZUOP14IDBER_Row
              Return .VALUE
            End With
          End Get
        End Property

        ''' <summary>
        ''' Lookup-or-create for CDZUOFKTBER, with the same REFPKEY-equals-PKEY rule and the same
        ''' first-match choice.
        ''' </summary>
        Public ReadOnly Property CDZUOFKTBER_Row() As CDZUOFKTBERTable.CDZUOFKTBERRow
          Get
            Dim t As CDZUOFKTBERTable = GetSafeChildTableProperties("CDZUOFKTBER")

            Dim i As Global.ObroFen.Data.Collections.ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY)

            If i.Count <> 0 Then

              Return CType(i(0), CDZUOFKTBERTable.CDZUOFKTBERRow)

            Else
              ' Builds, links and adds the missing CDZUOFKTBER row, exactly as the accessors above
              ' do.
              Dim nRow As CDZUOFKTBERTable.CDZUOFKTBERRow = CType(t.NewRow, CDZUOFKTBERTable.CDZUOFKTBERRow)

              nRow.PKEY = Guid.NewGuid.ToString("N")
              nRow.REFPKEY = PKEY

              t.AddRow(nRow)
              Return nRow
            End If

          End Get
        End Property
        ''' <summary>
        ''' VALUEDB-backed value of the CDZUOFKTBER child.
        ''' </summary>
        Public Property CDZUOFKT() As String
          Get
            With CDZUOFKTBER_Row
              Return .VALUEDB
            End With
          End Get
          Set(value As String)
            With CDZUOFKTBER_Row
              ' Writes only on a difference reported by Compare.String. VALUE then mirrors the new
              ' VALUEDB.
              If Not Global.ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then

                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' VALUE of the CDZUOFKTBER child.
        ''' </summary>
        Public ReadOnly Property CDZUOFKT_DESC() As String
          Get
            With CDZUOFKTBER_Row
              Return .VALUE
            End With
          End Get
        End Property

        ''' <summary>
        ''' Lookup-or-create for CDZUOAMTBER. Even though other properties of this row hold many
        ''' values, this child is always reached as a single row.
        ''' </summary>
        Public ReadOnly Property CDZUOAMTBER_Row() As CDZUOAMTBERTable.CDZUOAMTBERRow
          Get
            Dim t As CDZUOAMTBERTable = GetSafeChildTableProperties("CDZUOAMTBER")

            Dim i As Global.ObroFen.Data.Collections.ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY)

            If i.Count <> 0 Then

              Return CType(i(0), CDZUOAMTBERTable.CDZUOAMTBERRow)

            Else
              ' Builds, links and adds the missing CDZUOAMTBER row.
              Dim nRow As CDZUOAMTBERTable.CDZUOAMTBERRow = CType(t.NewRow, CDZUOAMTBERTable.CDZUOAMTBERRow)

              nRow.PKEY = Guid.NewGuid.ToString("N")
              nRow.REFPKEY = PKEY

              t.AddRow(nRow)
              Return nRow
            End If

          End Get
        End Property
        ''' <summary>
        ''' VALUEDB-backed value of the CDZUOAMTBER child. It is typed String even where the name
        ''' suggests an amount, so no conversion happens here.
        ''' </summary>
        Public Property CDZUOAMT() As String
          Get
            With CDZUOAMTBER_Row
              Return .VALUEDB
            End With
          End Get
          Set(value As String)
            With CDZUOAMTBER_Row
              ' Same compare-then-write rule. Equal strings leave both columns untouched.
              If Not Global.ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then

                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' VALUE of the CDZUOAMTBER child.
        ''' </summary>
        Public ReadOnly Property CDZUOAMT_DESC() As String
          Get
            With CDZUOAMTBER_Row
              Return .VALUE
            End With
          End Get
        End Property

        ''' <summary>
        ''' Lookup-or-create for CDZUOAKTIVBER, the seventh and last child accessor.
        ''' </summary>
        Public ReadOnly Property CDZUOAKTIVBER_Row() As CDZUOAKTIVBERTable.CDZUOAKTIVBERRow
          Get
            Dim t As CDZUOAKTIVBERTable = GetSafeChildTableProperties("CDZUOAKTIVBER")

            Dim i As Global.ObroFen.Data.Collections.ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY)

            If i.Count <> 0 Then

              Return CType(i(0), CDZUOAKTIVBERTable.CDZUOAKTIVBERRow)

            Else
              ' Builds, links and adds the missing CDZUOAKTIVBER row.
              Dim nRow As CDZUOAKTIVBERTable.CDZUOAKTIVBERRow = CType(t.NewRow, CDZUOAKTIVBERTable.CDZUOAKTIVBERRow)

              nRow.PKEY = Guid.NewGuid.ToString("N")
              nRow.REFPKEY = PKEY

              t.AddRow(nRow)
              Return nRow
            End If

          End Get
        End Property
        ''' <summary>
        ''' VALUEDB-backed value of the CDZUOAKTIVBER child, stored as a String.
        ''' </summary>
        Public Property CDZUOAKTIV() As String
          Get
            With CDZUOAKTIVBER_Row
              Return .VALUEDB
            End With
          End Get
          Set(value As String)
            With CDZUOAKTIVBER_Row
              ' Writes VALUEDB and then VALUE only when Compare.String returns False.
              If Not Global.ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then

                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' VALUE of the CDZUOAKTIVBER child.
        ''' </summary>
        Public ReadOnly Property CDZUOAKTIV_DESC() As String
          Get
            With CDZUOAKTIVBER_Row
              Return .VALUE
            End With
          End Get
        End Property


      End Class
    End Class


    ''' <summary>
    ''' Nested child table of BV_CDZUOBER. Besides the three key columns, each row holds five string
    ''' value columns. BV_CDZUOBERRow reaches its CDZUOADRSNRBER row through REFPKEY, and the view
    ''' binds the five value columns by their field names.
    ''' </summary>
    Public Class CDZUOADRSNRBERTable : Inherits Global.ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' The ReadOnly column fields are assigned in the constructors and read by the row
      ''' properties, the parent's lookup and the view's CreateColumns.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      ''' <summary>
      ''' REFPKEY holds the owning parent's PKEY. Both the relation built in BV_CDZUOBERTable and
      ''' the parent's index lookup match on this column.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      ''' <summary>
      ''' VALUEDB is the column the parent's CDZUOADRSNR property reads. VALUE, declared above, is
      ''' the one CDZUOADRSNR_DESC reads.
      ''' </summary>
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Used by Clone. It has no parent table, but otherwise builds the same eight columns as the
      ''' public constructor.
      ''' </summary>
      Protected Sub New()
        MyBase.New("CDZUOADRSNRBER")
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX")
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' The form used by BV_CDZUOBERTable.CreateChildTables. The name passed to the base must
      ''' match the strings used in the view's _tables lookup, in the relation and in the parent's
      ''' accessor.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_CDZUOBERView.BV_CDZUOBERTable)
        MyBase.New("CDZUOADRSNRBER", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX")
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
        ' Columns are created first and added second, as in the parent table. Reversing the steps
        ' would hand Nothing to Columns.Add.
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Clones through the parentless constructor before handing the instance to the base
      ''' InitClone.
      ''' </summary>
      Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
        Return MyBase.InitClone(New CDZUOADRSNRBERTable())
      End Function

      ''' <summary>
      ''' Fixed column order: the three key columns first, then VALUE, VALUEFIC, VALUEQMODE,
      ''' VALUEINFOCONDPARAM and VALUEDB.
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

      End Sub


      ''' <summary>
      ''' Seeds the primary key with RowIdentifier. For rows made by the parent's accessor, this
      ''' seed is then replaced by a GUID string.
      ''' </summary>
      Protected Overrides Function InitRow(result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Builds and seeds a typed row without adding it. The parent's accessor adds it with AddRow.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return Me.InitRow(New CDZUOADRSNRBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(CDZUOADRSNRBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Reported as Nested, unlike the Standard parent.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As Global.PatConstants.enumTableKind
        Get
          Return Global.PatConstants.enumTableKind.Nested
        End Get
      End Property


      ''' <summary>
      ''' Typed row of CDZUOADRSNRBER. Each property resolves its column by casting _container to
      ''' CDZUOADRSNRBERTable, so the row must belong to such a table.
      ''' </summary>
      Public Class CDZUOADRSNRBERRow : Inherits Global.ObroFen.Data.ModelRow

        Public Sub New(ByVal table As CDZUOADRSNRBERTable)
          MyBase.New(table)
        End Sub


        ''' <summary>
        ''' Set to a 32-digit GUID string when the parent's accessor creates the row.
        ''' </summary>
        Public Property PKEY() As String
          Get
            Return Me.Get(Of String)(CType(_container, CDZUOADRSNRBERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, CDZUOADRSNRBERTable).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Matching on this value is how the parent finds its child. Changing it moves the row away
        ''' from its current parent's lookup.
        ''' </summary>
        Public Property REFPKEY() As String
          Get
            Return Me.Get(Of String)(CType(_container, CDZUOADRSNRBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, CDZUOADRSNRBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            Return Me.Get(Of Integer)(CType(_container, CDZUOADRSNRBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(Of Integer)(CType(_container, CDZUOADRSNRBERTable).IDXColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Square brackets let VALUE be used as a property name. The parent's value setter writes
        ''' here as well as to VALUEDB, and CDZUOADRSNR_DESC reads it.
        ''' </summary>
        Public Property [VALUE]() As String
          Get
            Return Me.Get(Of String)(CType(_container, CDZUOADRSNRBERTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, CDZUOADRSNRBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return Me.Get(Of String)(CType(_container, CDZUOADRSNRBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, CDZUOADRSNRBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(Of String)(CType(_container, CDZUOADRSNRBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, CDZUOADRSNRBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(CType(_container, CDZUOADRSNRBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, CDZUOADRSNRBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' The column compared and written first by the parent's CDZUOADRSNR setter.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return Me.Get(Of String)(CType(_container, CDZUOADRSNRBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, CDZUOADRSNRBERTable).VALUEDBColumn, value)
          End Set
        End Property


      End Class
    End Class


    ''' <summary>
    ''' Second nested child, CDZUOHONBER. It has the same eight columns as CDZUOADRSNRBERTable and
    ''' is linked to the parent by REFPKEY.
    ''' </summary>
    Public Class CDZUOHONBERTable : Inherits Global.ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

      Protected Sub New()
        MyBase.New("CDZUOHONBER")
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX")
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Child-table form used by CreateChildTables. Its name must match the CDZUOHONBER strings
      ''' used in the parent table, the view and the row accessor.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_CDZUOBERView.BV_CDZUOBERTable)
        MyBase.New("CDZUOHONBER", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX")
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Clones through the parentless constructor.
      ''' </summary>
      Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
        Return MyBase.InitClone(New CDZUOHONBERTable())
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
      ''' Seeds the primary key from RowIdentifier. The parent's accessor then overwrites it.
      ''' </summary>
      Protected Overrides Function InitRow(result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' The CDZUOHONBER_Row accessor adds the row after this method returns it.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return Me.InitRow(New CDZUOHONBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(CDZUOHONBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As Global.PatConstants.enumTableKind
        Get
          ' Nested, like every child table here.
          Return Global.PatConstants.enumTableKind.Nested
        End Get
      End Property


      ''' <summary>
      ''' Typed CDZUOHONBER row. The container cast must succeed for any property access.
      ''' </summary>
      Public Class CDZUOHONBERRow : Inherits Global.ObroFen.Data.ModelRow

        Public Sub New(ByVal table As CDZUOHONBERTable)
          MyBase.New(table)
        End Sub


        Public Property PKEY() As String
          Get
            Return Me.Get(Of String)(CType(_container, CDZUOHONBERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, CDZUOHONBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return Me.Get(Of String)(CType(_container, CDZUOHONBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, CDZUOHONBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            Return Me.Get(Of Integer)(CType(_container, CDZUOHONBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(Of Integer)(CType(_container, CDZUOHONBERTable).IDXColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Target of the second write in the parent's CDZUOHON setter, and the source of
        ''' CDZUOHON_DESC.
        ''' </summary>
        Public Property [VALUE]() As String
          Get
            Return Me.Get(Of String)(CType(_container, CDZUOHONBERTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, CDZUOHONBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return Me.Get(Of String)(CType(_container, CDZUOHONBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, CDZUOHONBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(Of String)(CType(_container, CDZUOHONBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, CDZUOHONBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(CType(_container, CDZUOHONBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, CDZUOHONBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Compared and written by the parent's CDZUOHON setter.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return Me.Get(Of String)(CType(_container, CDZUOHONBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, CDZUOHONBERTable).VALUEDBColumn, value)
          End Set
        End Property


      End Class
    End Class


    ''' <summary>
    ''' Third nested child, CDZUOVGARTBER, with the same column layout.
    ''' </summary>
    Public Class CDZUOVGARTBERTable : Inherits Global.ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

      Protected Sub New()
        MyBase.New("CDZUOVGARTBER")
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX")
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Registered by this name, which the view, the relation and the parent's accessor all
      ''' repeat.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_CDZUOBERView.BV_CDZUOBERTable)
        MyBase.New("CDZUOVGARTBER", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX")
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Clones through the parentless constructor.
      ''' </summary>
      Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
        Return MyBase.InitClone(New CDZUOVGARTBERTable())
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
      ''' Seeds the primary key from RowIdentifier.
      ''' </summary>
      Protected Overrides Function InitRow(result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return Me.InitRow(New CDZUOVGARTBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(CDZUOVGARTBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As Global.PatConstants.enumTableKind
        Get
          Return Global.PatConstants.enumTableKind.Nested
        End Get
      End Property


      ''' <summary>
      ''' Typed CDZUOVGARTBER row.
      ''' </summary>
      Public Class CDZUOVGARTBERRow : Inherits Global.ObroFen.Data.ModelRow

        Public Sub New(ByVal table As CDZUOVGARTBERTable)
          MyBase.New(table)
        End Sub


        Public Property PKEY() As String
          Get
            Return Me.Get(Of String)(CType(_container, CDZUOVGARTBERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, CDZUOVGARTBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return Me.Get(Of String)(CType(_container, CDZUOVGARTBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, CDZUOVGARTBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            Return Me.Get(Of Integer)(CType(_container, CDZUOVGARTBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(Of Integer)(CType(_container, CDZUOVGARTBERTable).IDXColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Mirrors VALUEDB after each change made through the parent's CDZUOVGART setter.
        ''' </summary>
        Public Property [VALUE]() As String
          Get
            Return Me.Get(Of String)(CType(_container, CDZUOVGARTBERTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, CDZUOVGARTBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return Me.Get(Of String)(CType(_container, CDZUOVGARTBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, CDZUOVGARTBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(Of String)(CType(_container, CDZUOVGARTBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, CDZUOVGARTBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(CType(_container, CDZUOVGARTBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, CDZUOVGARTBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Read by the parent's CDZUOVGART getter.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return Me.Get(Of String)(CType(_container, CDZUOVGARTBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, CDZUOVGARTBERTable).VALUEDBColumn, value)
          End Set
        End Property


      End Class
    End Class


    ''' <summary>
    ''' Fourth nested child, CDZUOP14IDBER, with the same column layout.
    ''' </summary>
    Public Class CDZUOP14IDBERTable : Inherits Global.ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

      Protected Sub New()
        MyBase.New("CDZUOP14IDBER")
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX")
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Child-table form used by CreateChildTables, with the name the other lookups rely on.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_CDZUOBERView.BV_CDZUOBERTable)
        MyBase.New("CDZUOP14IDBER", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX")
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Clones through the parentless constructor.
      ''' </summary>
      Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
        Return MyBase.InitClone(New CDZUOP14IDBERTable())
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
      ''' Seeds the primary key from RowIdentifier.
      ''' </summary>
      Protected Overrides Function InitRow(result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return Me.InitRow(New CDZUOP14IDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(CDZUOP14IDBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As Global.PatConstants.enumTableKind
        Get
          Return Global.PatConstants.enumTableKind.Nested
        End Get
      End Property


      ''' <summary>
      ''' Typed CDZUOP14IDBER row.
      ''' </summary>
      Public Class CDZUOP14IDBERRow : Inherits Global.ObroFen.Data.ModelRow

        Public Sub New(ByVal table As CDZUOP14IDBERTable)
          MyBase.New(table)
        End Sub


        Public Property PKEY() As String
          Get
            Return Me.Get(Of String)(CType(_container, CDZUOP14IDBERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, CDZUOP14IDBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return Me.Get(Of String)(CType(_container, CDZUOP14IDBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, CDZUOP14IDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            Return Me.Get(Of Integer)(CType(_container, CDZUOP14IDBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(Of Integer)(CType(_container, CDZUOP14IDBERTable).IDXColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Written together with VALUEDB by the parent's CDZUOP14 setter.
        ''' </summary>
        Public Property [VALUE]() As String
          Get
            Return Me.Get(Of String)(CType(_container, CDZUOP14IDBERTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, CDZUOP14IDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return Me.Get(Of String)(CType(_container, CDZUOP14IDBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, CDZUOP14IDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(Of String)(CType(_container, CDZUOP14IDBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, CDZUOP14IDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(CType(_container, CDZUOP14IDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, CDZUOP14IDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Read and compared by the parent's CDZUOP14 property.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return Me.Get(Of String)(CType(_container, CDZUOP14IDBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, CDZUOP14IDBERTable).VALUEDBColumn, value)
          End Set
        End Property


      End Class
    End Class


    ''' <summary>
    ''' Fifth nested child, CDZUOFKTBER, with the same column layout.
    ''' </summary>
    Public Class CDZUOFKTBERTable : Inherits Global.ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

      Protected Sub New()
        MyBase.New("CDZUOFKTBER")
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX")
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Child-table form used by CreateChildTables.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_CDZUOBERView.BV_CDZUOBERTable)
        MyBase.New("CDZUOFKTBER", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX")
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Clones through the parentless constructor.
      ''' </summary>
      Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
        Return MyBase.InitClone(New CDZUOFKTBERTable())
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
      ''' Seeds the primary key from RowIdentifier.
      ''' </summary>
      Protected Overrides Function InitRow(result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return Me.InitRow(New CDZUOFKTBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(CDZUOFKTBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As Global.PatConstants.enumTableKind
        Get
          Return Global.PatConstants.enumTableKind.Nested
        End Get
      End Property


      ''' <summary>
      ''' Typed CDZUOFKTBER row.
      ''' </summary>
      Public Class CDZUOFKTBERRow : Inherits Global.ObroFen.Data.ModelRow

        Public Sub New(ByVal table As CDZUOFKTBERTable)
          MyBase.New(table)
        End Sub


        Public Property PKEY() As String
          Get
            Return Me.Get(Of String)(CType(_container, CDZUOFKTBERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, CDZUOFKTBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return Me.Get(Of String)(CType(_container, CDZUOFKTBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, CDZUOFKTBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            Return Me.Get(Of Integer)(CType(_container, CDZUOFKTBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(Of Integer)(CType(_container, CDZUOFKTBERTable).IDXColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Written together with VALUEDB by the parent's CDZUOFKT setter.
        ''' </summary>
        Public Property [VALUE]() As String
          Get
            Return Me.Get(Of String)(CType(_container, CDZUOFKTBERTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, CDZUOFKTBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return Me.Get(Of String)(CType(_container, CDZUOFKTBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, CDZUOFKTBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(Of String)(CType(_container, CDZUOFKTBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, CDZUOFKTBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(CType(_container, CDZUOFKTBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, CDZUOFKTBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Read and compared by the parent's CDZUOFKT property.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return Me.Get(Of String)(CType(_container, CDZUOFKTBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, CDZUOFKTBERTable).VALUEDBColumn, value)
          End Set
        End Property


      End Class
    End Class


    ''' <summary>
    ''' Sixth nested child, CDZUOAMTBER, with the same column layout.
    ''' </summary>
    Public Class CDZUOAMTBERTable : Inherits Global.ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

      Protected Sub New()
        MyBase.New("CDZUOAMTBER")
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX")
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Child-table form used by CreateChildTables.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_CDZUOBERView.BV_CDZUOBERTable)
        MyBase.New("CDZUOAMTBER", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX")
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Clones through the parentless constructor.
      ''' </summary>
      Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
        Return MyBase.InitClone(New CDZUOAMTBERTable())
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
      ''' Seeds the primary key from RowIdentifier.
      ''' </summary>
      Protected Overrides Function InitRow(result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return Me.InitRow(New CDZUOAMTBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(CDZUOAMTBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As Global.PatConstants.enumTableKind
        Get
          Return Global.PatConstants.enumTableKind.Nested
        End Get
      End Property


      ''' <summary>
      ''' Typed CDZUOAMTBER row.
      ''' </summary>
      Public Class CDZUOAMTBERRow : Inherits Global.ObroFen.Data.ModelRow

        Public Sub New(ByVal table As CDZUOAMTBERTable)
          MyBase.New(table)
        End Sub


        Public Property PKEY() As String
          Get
            Return Me.Get(Of String)(CType(_container, CDZUOAMTBERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, CDZUOAMTBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return Me.Get(Of String)(CType(_container, CDZUOAMTBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, CDZUOAMTBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            Return Me.Get(Of Integer)(CType(_container, CDZUOAMTBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(Of Integer)(CType(_container, CDZUOAMTBERTable).IDXColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Written together with VALUEDB by the parent's CDZUOAMT setter.
        ''' </summary>
        Public Property [VALUE]() As String
          Get
            Return Me.Get(Of String)(CType(_container, CDZUOAMTBERTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, CDZUOAMTBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return Me.Get(Of String)(CType(_container, CDZUOAMTBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, CDZUOAMTBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(Of String)(CType(_container, CDZUOAMTBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, CDZUOAMTBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(CType(_container, CDZUOAMTBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, CDZUOAMTBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Read and compared by the parent's CDZUOAMT property.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return Me.Get(Of String)(CType(_container, CDZUOAMTBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, CDZUOAMTBERTable).VALUEDBColumn, value)
          End Set
        End Property


      End Class
    End Class


    ''' <summary>
    ''' Seventh and last nested child, CDZUOAKTIVBER, with the same column layout.
    ''' </summary>
    Public Class CDZUOAKTIVBERTable : Inherits Global.ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

      Protected Sub New()
        MyBase.New("CDZUOAKTIVBER")
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX")
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Child-table form used by CreateChildTables.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_CDZUOBERView.BV_CDZUOBERTable)
        MyBase.New("CDZUOAKTIVBER", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX")
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Clones through the parentless constructor.
      ''' </summary>
      Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
        Return MyBase.InitClone(New CDZUOAKTIVBERTable())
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
      ''' Seeds the primary key from RowIdentifier.
      ''' </summary>
      Protected Overrides Function InitRow(result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return Me.InitRow(New CDZUOAKTIVBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(CDZUOAKTIVBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As Global.PatConstants.enumTableKind
        Get
          Return Global.PatConstants.enumTableKind.Nested
        End Get
      End Property


      ''' <summary>
      ''' Typed CDZUOAKTIVBER row.
      ''' </summary>
      Public Class CDZUOAKTIVBERRow : Inherits Global.ObroFen.Data.ModelRow

        Public Sub New(ByVal table As CDZUOAKTIVBERTable)
          MyBase.New(table)
        End Sub


        Public Property PKEY() As String
          Get
            Return Me.Get(Of String)(CType(_container, CDZUOAKTIVBERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, CDZUOAKTIVBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return Me.Get(Of String)(CType(_container, CDZUOAKTIVBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, CDZUOAKTIVBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            Return Me.Get(Of Integer)(CType(_container, CDZUOAKTIVBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(Of Integer)(CType(_container, CDZUOAKTIVBERTable).IDXColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Written together with VALUEDB by the parent's CDZUOAKTIV setter.
        ''' </summary>
        Public Property [VALUE]() As String
          Get
            Return Me.Get(Of String)(CType(_container, CDZUOAKTIVBERTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, CDZUOAKTIVBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return Me.Get(Of String)(CType(_container, CDZUOAKTIVBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, CDZUOAKTIVBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(Of String)(CType(_container, CDZUOAKTIVBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, CDZUOAKTIVBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(CType(_container, CDZUOAKTIVBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, CDZUOAKTIVBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Read and compared by the parent's CDZUOAKTIV property.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return Me.Get(Of String)(CType(_container, CDZUOAKTIVBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, CDZUOAKTIVBERTable).VALUEDBColumn, value)
          End Set
        End Property


      End Class
    End Class


    Partial Public Class BV_CDZUOBERRowView : Inherits ModelRowView

      ''' <summary>
      ''' Row-view accessors cast _container to BV_CDZUOBERView and use the bound column from
      ''' CreateColumns. The DisplayName renames two of each child's five properties: the VALUE
      ''' property is shown as child name plus _DESC, and the VALUEDB property as the bare child
      ''' name. The other three keep their own names.
      ''' </summary>
      <DisplayName("CDZUOADRSNRBER_DESC")>
      Public Property CDZUOADRSNRBER_VALUE() As String
        Get
          Return Me.Get(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOADRSNRBER_VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOADRSNRBER_VALUEColumn, value)
        End Set
      End Property


      ''' <summary>
      ''' The display name equals the property name, as for VALUEQMODE and VALUEINFOCONDPARAM.
      ''' </summary>
      <DisplayName("CDZUOADRSNRBER_VALUEFIC")>
      Public Property CDZUOADRSNRBER_VALUEFIC() As String
        Get
          Return Me.Get(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOADRSNRBER_VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOADRSNRBER_VALUEFICColumn, value)
        End Set
      End Property


      <DisplayName("CDZUOADRSNRBER_VALUEQMODE")>
      Public Property CDZUOADRSNRBER_VALUEQMODE() As String
        Get
          Return Me.Get(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOADRSNRBER_VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOADRSNRBER_VALUEQMODEColumn, value)
        End Set
      End Property


      <DisplayName("CDZUOADRSNRBER_VALUEINFOCONDPARAM")>
      Public Property CDZUOADRSNRBER_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOADRSNRBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOADRSNRBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property


      ''' <summary>
      ''' Shown as plain CDZUOADRSNRBER. Unlike BV_CDZUOBERRow.CDZUOADRSNR, this setter makes no
      ''' comparison and does not also set VALUE; it passes the value straight to Set with the bound
      ''' view column.
      ''' </summary>
      <DisplayName("CDZUOADRSNRBER")>
      Public Property CDZUOADRSNRBER_VALUEDB() As String
        Get
          Return Me.Get(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOADRSNRBER_VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOADRSNRBER_VALUEDBColumn, value)
        End Set
      End Property


      ''' <summary>
      ''' Shown as CDZUOHONBER_DESC, the same pattern as the first child's VALUE property.
      ''' </summary>
      <DisplayName("CDZUOHONBER_DESC")>
      Public Property CDZUOHONBER_VALUE() As String
        Get
          Return Me.Get(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOHONBER_VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOHONBER_VALUEColumn, value)
        End Set
      End Property


      <DisplayName("CDZUOHONBER_VALUEFIC")>
      Public Property CDZUOHONBER_VALUEFIC() As String
        Get
          Return Me.Get(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOHONBER_VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOHONBER_VALUEFICColumn, value)
        End Set
      End Property


      <DisplayName("CDZUOHONBER_VALUEQMODE")>
      Public Property CDZUOHONBER_VALUEQMODE() As String
        Get
          Return Me.Get(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOHONBER_VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOHONBER_VALUEQMODEColumn, value)
        End Set
      End Property


      <DisplayName("CDZUOHONBER_VALUEINFOCONDPARAM")>
      Public Property CDZUOHONBER_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOHONBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOHONBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property


      ''' <summary>
      ''' Shown as CDZUOHONBER. Writing here sets only this bound column, with no copy into
      ''' CDZUOHONBER_VALUE.
      ''' </summary>
      <DisplayName("CDZUOHONBER")>
      Public Property CDZUOHONBER_VALUEDB() As String
        Get
          Return Me.Get(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOHONBER_VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOHONBER_VALUEDBColumn, value)
        End Set
      End Property


      ''' <summary>
      ''' Shown as CDZUOVGARTBER_DESC.
      ''' </summary>
      <DisplayName("CDZUOVGARTBER_DESC")>
      Public Property CDZUOVGARTBER_VALUE() As String
        Get
          Return Me.Get(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOVGARTBER_VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOVGARTBER_VALUEColumn, value)
        End Set
      End Property


      <DisplayName("CDZUOVGARTBER_VALUEFIC")>
      Public Property CDZUOVGARTBER_VALUEFIC() As String
        Get
          Return Me.Get(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOVGARTBER_VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOVGARTBER_VALUEFICColumn, value)
        End Set
      End Property


      <DisplayName("CDZUOVGARTBER_VALUEQMODE")>
      Public Property CDZUOVGARTBER_VALUEQMODE() As String
        Get
          Return Me.Get(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOVGARTBER_VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOVGARTBER_VALUEQMODEColumn, value)
        End Set
      End Property


      <DisplayName("CDZUOVGARTBER_VALUEINFOCONDPARAM")>
      Public Property CDZUOVGARTBER_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOVGARTBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOVGARTBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property


      ''' <summary>
      ''' Shown as CDZUOVGARTBER. It writes only the bound VALUEDB column.
      ''' </summary>
      <DisplayName("CDZUOVGARTBER")>
      Public Property CDZUOVGARTBER_VALUEDB() As String
        Get
          Return Me.Get(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOVGARTBER_VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOVGARTBER_VALUEDBColumn, value)
        End Set
      End Property


      ''' <summary>
      ''' Shown as CDZUOP14IDBER_DESC.
      ''' </summary>
      <DisplayName("CDZUOP14IDBER_DESC")>
      Public Property CDZUOP14IDBER_VALUE() As String
        Get
          Return Me.Get(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOP14IDBER_VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOP14IDBER_VALUEColumn, value)
        End Set
      End Property


      <DisplayName("CDZUOP14IDBER_VALUEFIC")>
      Public Property CDZUOP14IDBER_VALUEFIC() As String
        Get
          Return Me.Get(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOP14IDBER_VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOP14IDBER_VALUEFICColumn, value)
        End Set
      End Property


      <DisplayName("CDZUOP14IDBER_VALUEQMODE")>
      Public Property CDZUOP14IDBER_VALUEQMODE() As String
        Get
          Return Me.Get(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOP14IDBER_VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOP14IDBER_VALUEQMODEColumn, value)
        End Set
      End Property


      <DisplayName("CDZUOP14IDBER_VALUEINFOCONDPARAM")>
      Public Property CDZUOP14IDBER_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOP14IDBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOP14IDBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property


      ''' <summary>
      ''' Shown as CDZUOP14IDBER. It writes only the bound VALUEDB column.
      ''' </summary>
      <DisplayName("CDZUOP14IDBER")>
      Public Property CDZUOP14IDBER_VALUEDB() As String
        Get
          Return Me.Get(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOP14IDBER_VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOP14IDBER_VALUEDBColumn, value)
        End Set
      End Property


      ''' <summary>
      ''' Shown as CDZUOFKTBER_DESC.
      ''' </summary>
      <DisplayName("CDZUOFKTBER_DESC")>
      Public Property CDZUOFKTBER_VALUE() As String
        Get
          Return Me.Get(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOFKTBER_VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOFKTBER_VALUEColumn, value)
        End Set
      End Property


      <DisplayName("CDZUOFKTBER_VALUEFIC")>
      Public Property CDZUOFKTBER_VALUEFIC() As String
        Get
          Return Me.Get(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOFKTBER_VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOFKTBER_VALUEFICColumn, value)
        End Set
      End Property


      <DisplayName("CDZUOFKTBER_VALUEQMODE")>
      Public Property CDZUOFKTBER_VALUEQMODE() As String
        Get
          Return Me.Get(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOFKTBER_VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOFKTBER_VALUEQMODEColumn, value)
        End Set
      End Property


      <DisplayName("CDZUOFKTBER_VALUEINFOCONDPARAM")>
      Public Property CDZUOFKTBER_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOFKTBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOFKTBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property


      ''' <summary>
      ''' Shown as CDZUOFKTBER. It writes only the bound VALUEDB column.
      ''' </summary>
      <DisplayName("CDZUOFKTBER")>
      Public Property CDZUOFKTBER_VALUEDB() As String
        Get
          Return Me.Get(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOFKTBER_VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOFKTBER_VALUEDBColumn, value)
        End Set
      End Property


      ''' <summary>
      ''' Shown as CDZUOAMTBER_DESC.
      ''' </summary>
      <DisplayName("CDZUOAMTBER_DESC")>
      Public Property CDZUOAMTBER_VALUE() As String
        Get
          Return Me.Get(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOAMTBER_VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOAMTBER_VALUEColumn, value)
        End Set
      End Property


      <DisplayName("CDZUOAMTBER_VALUEFIC")>
      Public Property CDZUOAMTBER_VALUEFIC() As String
        Get
          Return Me.Get(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOAMTBER_VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOAMTBER_VALUEFICColumn, value)
        End Set
      End Property


      <DisplayName("CDZUOAMTBER_VALUEQMODE")>
      Public Property CDZUOAMTBER_VALUEQMODE() As String
        Get
          Return Me.Get(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOAMTBER_VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOAMTBER_VALUEQMODEColumn, value)
        End Set
      End Property


      <DisplayName("CDZUOAMTBER_VALUEINFOCONDPARAM")>
      Public Property CDZUOAMTBER_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOAMTBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOAMTBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property


      ''' <summary>
      ''' Shown as CDZUOAMTBER. It writes only the bound VALUEDB column.
      ''' </summary>
      <DisplayName("CDZUOAMTBER")>
      Public Property CDZUOAMTBER_VALUEDB() As String
        Get
          Return Me.Get(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOAMTBER_VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOAMTBER_VALUEDBColumn, value)
        End Set
      End Property


      ''' <summary>
      ''' Shown as CDZUOAKTIVBER_DESC.
      ''' </summary>
      <DisplayName("CDZUOAKTIVBER_DESC")>
      Public Property CDZUOAKTIVBER_VALUE() As String
        Get
          Return Me.Get(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOAKTIVBER_VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOAKTIVBER_VALUEColumn, value)
        End Set
      End Property


      <DisplayName("CDZUOAKTIVBER_VALUEFIC")>
      Public Property CDZUOAKTIVBER_VALUEFIC() As String
        Get
          Return Me.Get(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOAKTIVBER_VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOAKTIVBER_VALUEFICColumn, value)
        End Set
      End Property


      <DisplayName("CDZUOAKTIVBER_VALUEQMODE")>
      Public Property CDZUOAKTIVBER_VALUEQMODE() As String
        Get
          Return Me.Get(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOAKTIVBER_VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOAKTIVBER_VALUEQMODEColumn, value)
        End Set
      End Property


      <DisplayName("CDZUOAKTIVBER_VALUEINFOCONDPARAM")>
      Public Property CDZUOAKTIVBER_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOAKTIVBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOAKTIVBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property


      ''' <summary>
      ''' Last of the 35 row-view properties, shown as CDZUOAKTIVBER. It must keep matching
      ''' CDZUOAKTIVBER_VALUEDBColumn on the view.
      ''' </summary>
      <DisplayName("CDZUOAKTIVBER")>
      Public Property CDZUOAKTIVBER_VALUEDB() As String
        Get
          Return Me.Get(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOAKTIVBER_VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)((CType(_container, BV_CDZUOBERView)).CDZUOAKTIVBER_VALUEDBColumn, value)
        End Set
      End Property


    End Class


  End Class


End Namespace
