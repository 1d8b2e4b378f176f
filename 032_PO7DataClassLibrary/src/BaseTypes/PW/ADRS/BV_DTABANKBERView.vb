Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Collections.Generic
Namespace BaseTypes.PW.ADRS
Partial Public Class BV_DTABANKBERView
  Inherits ObroFen.Data.Specialized.ModelView

  ''' <summary>
  ''' The 30 fields form six groups of five, one group per child table, each ordered VALUE,
  ''' VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB. CreateColumns is the only code in these
  ''' files that assigns them. Because they are Protected, a subclass could replace one later; the
  ''' row view would then read the replacement, while Columns still holds the instance added first.
  ''' </summary>
  Protected _DTABANKBEZBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _DTABANKBEZBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  ''' <summary>
  ''' This is the QMODE field of DTABANKBEZBER, the third column of the first block.
  ''' </summary>
  Protected _DTABANKBEZBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _DTABANKBEZBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  ''' <summary>
  ''' This is the fifth field of the group: its source is VALUEDBColumn of the DTABANKBEZBER table,
  ''' and the row view property over it is captioned with the bare table name.
  ''' </summary>
  Protected _DTABANKBEZBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

  ''' <summary>
  ''' CreateColumns adds the DTABANKSTRBER group right after the DTABANKBEZBER five, so these are
  ''' the 6th to 10th columns it adds.
  ''' </summary>
  Protected _DTABANKSTRBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _DTABANKSTRBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _DTABANKSTRBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _DTABANKSTRBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _DTABANKSTRBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

  ''' <summary>
  ''' The DTABANKORTBER group holds the 11th to 15th columns added; two blocks of five plus one
  ''' gives 11 for its first column.
  ''' </summary>
  Protected _DTABANKORTBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _DTABANKORTBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _DTABANKORTBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _DTABANKORTBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _DTABANKORTBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

  ''' <summary>
  ''' The DTABANKLANDBER group holds the 16th to 20th columns added.
  ''' </summary>
  Protected _DTABANKLANDBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _DTABANKLANDBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _DTABANKLANDBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _DTABANKLANDBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _DTABANKLANDBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

  ''' <summary>
  ''' The DTABANKBLZBER group holds the 21st to 25th columns added.
  ''' </summary>
  Protected _DTABANKBLZBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _DTABANKBLZBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _DTABANKBLZBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _DTABANKBLZBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _DTABANKBLZBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

  ''' <summary>
  ''' The DTABANKKTONRBER group comes last with the 26th to 30th columns added, so a field's
  ''' position is five times its group's zero-based index plus its place in the group; for example,
  ''' 5 × 5 + 3 = 28 for DTABANKKTONRBER_VALUEQMODE.
  ''' </summary>
  Protected _DTABANKKTONRBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _DTABANKKTONRBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _DTABANKKTONRBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _DTABANKKTONRBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _DTABANKKTONRBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)


  ''' <summary>
  ''' This binds the view directly to a BV_DTABANKBERTable with no parent row. Every constructor
  ''' passes the same view name, "P5ADRS_BV_DTABANKBER", whatever the parent is.
  ''' </summary>
  Public Sub New(mt As BV_DTABANKBERTable)
    ' mt goes to MyBase.New as given; nothing in this constructor checks it for Nothing or reads
    ' it.
    MyBase.New("P5ADRS_BV_DTABANKBER", mt)
  End Sub

  ''' <summary>
  ''' Each parent-row overload has a matching branch in BV_DTABANKBERTable.CreateView. Adding or
  ''' removing an overload here needs the same change there, or that parent type falls through to
  ''' MyBase.CreateView.
  ''' </summary>
  Public Sub New(parentRow As P5ADRSView.P5ADRSRowView, relation As ObroFen.Data.ModelRelation)
    ' Both arguments are forwarded unchanged and the constructor body adds no state, so every
    ' column field this class declares gets its value only in CreateColumns.
    MyBase.New("P5ADRS_BV_DTABANKBER", parentRow, relation)
  End Sub

  ''' <summary>
  ''' This overload differs from the one above only in taking the raw P5ADRSRow instead of its row
  ''' view; both give the base the same view name and forward relation untouched.
  ''' </summary>
  Public Sub New(parentRow As P5ADRSView.P5ADRSTable.P5ADRSRow, relation As ObroFen.Data.ModelRelation)
    MyBase.New("P5ADRS_BV_DTABANKBER", parentRow, relation)
  End Sub

  ''' <summary>
  ''' This takes a row view of this same type as the parent. CreateView checks for this type third.
  ''' </summary>
  Public Sub New(parentRow As BV_DTABANKBERRowView, relation As ObroFen.Data.ModelRelation)
    MyBase.New("P5ADRS_BV_DTABANKBER", parentRow, relation)
  End Sub

  ''' <summary>
  ''' This takes a raw BV_DTABANKBERRow as the parent. CreateView checks for this type last.
  ''' </summary>
  Public Sub New(parentRow As BV_DTABANKBERTable.BV_DTABANKBERRow, relation As ObroFen.Data.ModelRelation)
    ' Like every overload here, this one forwards relation without checking it, so a Nothing
    ' relation reaches the base constructor as Nothing.
    MyBase.New("P5ADRS_BV_DTABANKBER", parentRow, relation)
  End Sub

  ''' <summary>
  ''' This flattens the six child tables into one row: five columns from each, 30 in all, added one
  ''' table at a time. Every field assigned here is read on each get and set by the row view
  ''' properties.
  ''' </summary>
  Protected Overrides Sub CreateColumns()
    ' Each lookup key must equal the name that child table passes to MyBase.New, such as
    ' "DTABANKBEZBER". If a lookup yields Nothing, the first access to VALUEColumn below throws
    ' NullReferenceException.
    Dim DTABANKBEZBERTable As DTABANKBEZBERTable = CType(_tables.Value("DTABANKBEZBER"), DTABANKBEZBERTable)
    ' If the object stored under a key is of another table type, CType throws InvalidCastException
    ' on that line. All six lookups run before the first column is created, so such a failure
    ' leaves none of this view's 30 columns in Columns.
    Dim DTABANKSTRBERTable As DTABANKSTRBERTable = CType(_tables.Value("DTABANKSTRBER"), DTABANKSTRBERTable)
    Dim DTABANKORTBERTable As DTABANKORTBERTable = CType(_tables.Value("DTABANKORTBER"), DTABANKORTBERTable)
    Dim DTABANKLANDBERTable As DTABANKLANDBERTable = CType(_tables.Value("DTABANKLANDBER"), DTABANKLANDBERTable)
    Dim DTABANKBLZBERTable As DTABANKBLZBERTable = CType(_tables.Value("DTABANKBLZBER"), DTABANKBLZBERTable)
    ' The locals are typed as the specific table classes, so VALUEColumn and the other four column
    ' properties are resolved at compile time, and a table class that lacks one of them does not
    ' build.
    Dim DTABANKKTONRBERTable As DTABANKKTONRBERTable = CType(_tables.Value("DTABANKKTONRBER"), DTABANKKTONRBERTable)

    ' All six child tables use the same column names, so the table prefix is what keeps the 30
    ' view column names distinct. For example, DTABANKBEZBER_VALUE and DTABANKSTRBER_VALUE are
    ' both bound to a column named VALUE.
    _DTABANKBEZBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DTABANKBEZBER_VALUE", DTABANKBEZBERTable.VALUEColumn, Nothing, Nothing)
    ' The field is assigned before Columns.Add, so the public ...Column property returns the very
    ' instance held in Columns.
    Columns.Add(_DTABANKBEZBER_VALUEColumn)
    ' Each view column name is the table name, an underscore and the source column name:
    ' DTABANKBEZBER plus VALUEFIC gives DTABANKBEZBER_VALUEFIC, the same text the row view
    ' property uses as its name.
    _DTABANKBEZBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DTABANKBEZBER_VALUEFIC", DTABANKBEZBERTable.VALUEFICColumn, Nothing, Nothing)
    Columns.Add(_DTABANKBEZBER_VALUEFICColumn)
    ' In all 30 constructor calls the last two arguments are Nothing; only the name and the source
    ' column vary.
    _DTABANKBEZBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DTABANKBEZBER_VALUEQMODE", DTABANKBEZBERTable.VALUEQMODEColumn, Nothing, Nothing)
    Columns.Add(_DTABANKBEZBER_VALUEQMODEColumn)
    ' This is the fourth column added; its source is VALUEINFOCONDPARAMColumn of the same
    ' DTABANKBEZBER table.
    _DTABANKBEZBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DTABANKBEZBER_VALUEINFOCONDPARAM", DTABANKBEZBERTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
    Columns.Add(_DTABANKBEZBER_VALUEINFOCONDPARAMColumn)
    ' VALUEDB closes every block, making this the fifth column added and the one the row view
    ' captions DTABANKBEZBER.
    _DTABANKBEZBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DTABANKBEZBER_VALUEDB", DTABANKBEZBERTable.VALUEDBColumn, Nothing, Nothing)
    Columns.Add(_DTABANKBEZBER_VALUEDBColumn)

    ' These five columns are bound to DTABANKSTRBER. DTABANKSTRBER_VALUE and the other properties
    ' in the row view read these fields.
    _DTABANKSTRBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DTABANKSTRBER_VALUE", DTABANKSTRBERTable.VALUEColumn, Nothing, Nothing)
    ' This is the sixth column added. Reordering the Columns.Add calls changes column positions in
    ' Columns but not which field each row view property reads.
    Columns.Add(_DTABANKSTRBER_VALUEColumn)
    _DTABANKSTRBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DTABANKSTRBER_VALUEFIC", DTABANKSTRBERTable.VALUEFICColumn, Nothing, Nothing)
    Columns.Add(_DTABANKSTRBER_VALUEFICColumn)
    _DTABANKSTRBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DTABANKSTRBER_VALUEQMODE", DTABANKSTRBERTable.VALUEQMODEColumn, Nothing, Nothing)
    Columns.Add(_DTABANKSTRBER_VALUEQMODEColumn)
    ' This is the ninth column added, sourced from DTABANKSTRBERTable.VALUEINFOCONDPARAMColumn.
    _DTABANKSTRBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DTABANKSTRBER_VALUEINFOCONDPARAM", DTABANKSTRBERTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
    Columns.Add(_DTABANKSTRBER_VALUEINFOCONDPARAMColumn)
    ' The name string and the field are both typed by hand; a typo in the string still compiles
    ' and gives a view column whose name no longer matches its row view property, while the
    ' property keeps working through the field.
    _DTABANKSTRBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DTABANKSTRBER_VALUEDB", DTABANKSTRBERTable.VALUEDBColumn, Nothing, Nothing)
    Columns.Add(_DTABANKSTRBER_VALUEDBColumn)

    ' These five columns are bound to DTABANKORTBER, following the same pattern as the block
    ' above.
    _DTABANKORTBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DTABANKORTBER_VALUE", DTABANKORTBERTable.VALUEColumn, Nothing, Nothing)
    ' This is the 11th column added, the first of the DTABANKORTBER block.
    Columns.Add(_DTABANKORTBER_VALUEColumn)
    _DTABANKORTBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DTABANKORTBER_VALUEFIC", DTABANKORTBERTable.VALUEFICColumn, Nothing, Nothing)
    Columns.Add(_DTABANKORTBER_VALUEFICColumn)
    _DTABANKORTBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DTABANKORTBER_VALUEQMODE", DTABANKORTBERTable.VALUEQMODEColumn, Nothing, Nothing)
    Columns.Add(_DTABANKORTBER_VALUEQMODEColumn)
    _DTABANKORTBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DTABANKORTBER_VALUEINFOCONDPARAM", DTABANKORTBERTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
    ' This is the 14th column added: DTABANKORTBER_VALUEINFOCONDPARAM.
    Columns.Add(_DTABANKORTBER_VALUEINFOCONDPARAMColumn)
    _DTABANKORTBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DTABANKORTBER_VALUEDB", DTABANKORTBERTable.VALUEDBColumn, Nothing, Nothing)
    Columns.Add(_DTABANKORTBER_VALUEDBColumn)

    ' These five columns are bound to DTABANKLANDBER, following the same pattern as the block
    ' above.
    _DTABANKLANDBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DTABANKLANDBER_VALUE", DTABANKLANDBERTable.VALUEColumn, Nothing, Nothing)
    ' This is the 16th column added, the first of DTABANKLANDBER; its source is
    ' DTABANKLANDBERTable.VALUEColumn.
    Columns.Add(_DTABANKLANDBER_VALUEColumn)
    _DTABANKLANDBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DTABANKLANDBER_VALUEFIC", DTABANKLANDBERTable.VALUEFICColumn, Nothing, Nothing)
    Columns.Add(_DTABANKLANDBER_VALUEFICColumn)
    _DTABANKLANDBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DTABANKLANDBER_VALUEQMODE", DTABANKLANDBERTable.VALUEQMODEColumn, Nothing, Nothing)
    Columns.Add(_DTABANKLANDBER_VALUEQMODEColumn)
    ' This is the 19th column added: DTABANKLANDBER_VALUEINFOCONDPARAM.
    _DTABANKLANDBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DTABANKLANDBER_VALUEINFOCONDPARAM", DTABANKLANDBERTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
    Columns.Add(_DTABANKLANDBER_VALUEINFOCONDPARAMColumn)
    ' This is the 20th column added, the last of the DTABANKLANDBER block.
    _DTABANKLANDBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DTABANKLANDBER_VALUEDB", DTABANKLANDBERTable.VALUEDBColumn, Nothing, Nothing)
    Columns.Add(_DTABANKLANDBER_VALUEDBColumn)

    ' These five columns are bound to DTABANKBLZBER, following the same pattern as the block
    ' above.
    _DTABANKBLZBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DTABANKBLZBER_VALUE", DTABANKBLZBERTable.VALUEColumn, Nothing, Nothing)
    ' This is the 21st column added, the first of DTABANKBLZBER.
    Columns.Add(_DTABANKBLZBER_VALUEColumn)
    _DTABANKBLZBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DTABANKBLZBER_VALUEFIC", DTABANKBLZBERTable.VALUEFICColumn, Nothing, Nothing)
    Columns.Add(_DTABANKBLZBER_VALUEFICColumn)
    _DTABANKBLZBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DTABANKBLZBER_VALUEQMODE", DTABANKBLZBERTable.VALUEQMODEColumn, Nothing, Nothing)
    Columns.Add(_DTABANKBLZBER_VALUEQMODEColumn)
    ' This is the 24th column added: DTABANKBLZBER_VALUEINFOCONDPARAM, sourced from
    ' DTABANKBLZBERTable.VALUEINFOCONDPARAMColumn.
    _DTABANKBLZBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DTABANKBLZBER_VALUEINFOCONDPARAM", DTABANKBLZBERTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
    Columns.Add(_DTABANKBLZBER_VALUEINFOCONDPARAMColumn)
    ' This is the 25th column added: DTABANKBLZBER_VALUEDB, captioned DTABANKBLZBER in the row
    ' view.
    _DTABANKBLZBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DTABANKBLZBER_VALUEDB", DTABANKBLZBERTable.VALUEDBColumn, Nothing, Nothing)
    Columns.Add(_DTABANKBLZBER_VALUEDBColumn)

    ' These five columns are bound to DTABANKKTONRBER, following the same pattern as the block
    ' above.
    _DTABANKKTONRBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DTABANKKTONRBER_VALUE", DTABANKKTONRBERTable.VALUEColumn, Nothing, Nothing)
    ' This is the 26th column added, the first of the DTABANKKTONRBER block; this block ends the
    ' method.
    Columns.Add(_DTABANKKTONRBER_VALUEColumn)
    _DTABANKKTONRBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DTABANKKTONRBER_VALUEFIC", DTABANKKTONRBERTable.VALUEFICColumn, Nothing, Nothing)
    Columns.Add(_DTABANKKTONRBER_VALUEFICColumn)
    _DTABANKKTONRBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DTABANKKTONRBER_VALUEQMODE", DTABANKKTONRBERTable.VALUEQMODEColumn, Nothing, Nothing)
    Columns.Add(_DTABANKKTONRBER_VALUEQMODEColumn)
    ' This is the 29th column added, the INFOCONDPARAM column of DTABANKKTONRBER.
    _DTABANKKTONRBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DTABANKKTONRBER_VALUEINFOCONDPARAM", DTABANKKTONRBERTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
    Columns.Add(_DTABANKKTONRBER_VALUEINFOCONDPARAMColumn)
    _DTABANKKTONRBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DTABANKKTONRBER_VALUEDB", DTABANKKTONRBERTable.VALUEDBColumn, Nothing, Nothing)
    ' The last Add makes DTABANKKTONRBER_VALUEDB the 30th column this method adds; no column is
    ' added after it.
    Columns.Add(_DTABANKKTONRBER_VALUEDBColumn)

  End Sub

  ''' <summary>
  ''' All of these return Nothing until CreateColumns has run. The row view properties dereference
  ''' them without checking.
  ''' </summary>
  Public ReadOnly Property DTABANKBEZBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      ' These getters are ReadOnly, so code outside the class hierarchy cannot replace a column;
      ' only CreateColumns or a subclass writing the Protected field can change what is returned.
      Return _DTABANKBEZBER_VALUEColumn
    End Get
  End Property
  Public ReadOnly Property DTABANKBEZBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _DTABANKBEZBER_VALUEFICColumn
    End Get
  End Property
  Public ReadOnly Property DTABANKBEZBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _DTABANKBEZBER_VALUEQMODEColumn
    End Get
  End Property
  Public ReadOnly Property DTABANKBEZBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _DTABANKBEZBER_VALUEINFOCONDPARAMColumn
    End Get
  End Property
  Public ReadOnly Property DTABANKBEZBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _DTABANKBEZBER_VALUEDBColumn
    End Get
  End Property
  ''' <summary>
  ''' The DTABANKSTRBER getters start here, in the same order as the fields and the Columns.Add
  ''' calls.
  ''' </summary>
  Public ReadOnly Property DTABANKSTRBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _DTABANKSTRBER_VALUEColumn
    End Get
  End Property
  Public ReadOnly Property DTABANKSTRBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _DTABANKSTRBER_VALUEFICColumn
    End Get
  End Property
  Public ReadOnly Property DTABANKSTRBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _DTABANKSTRBER_VALUEQMODEColumn
    End Get
  End Property
  Public ReadOnly Property DTABANKSTRBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _DTABANKSTRBER_VALUEINFOCONDPARAMColumn
    End Get
  End Property
  Public ReadOnly Property DTABANKSTRBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _DTABANKSTRBER_VALUEDBColumn
    End Get
  End Property
  ''' <summary>
  ''' The row view's DTABANKORTBER_VALUE getter reads this column, whose source is
  ''' DTABANKORTBERTable.VALUEColumn.
  ''' </summary>
  Public ReadOnly Property DTABANKORTBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _DTABANKORTBER_VALUEColumn
    End Get
  End Property
  Public ReadOnly Property DTABANKORTBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _DTABANKORTBER_VALUEFICColumn
    End Get
  End Property
  Public ReadOnly Property DTABANKORTBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _DTABANKORTBER_VALUEQMODEColumn
    End Get
  End Property
  Public ReadOnly Property DTABANKORTBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _DTABANKORTBER_VALUEINFOCONDPARAMColumn
    End Get
  End Property
  Public ReadOnly Property DTABANKORTBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _DTABANKORTBER_VALUEDBColumn
    End Get
  End Property
  ''' <summary>
  ''' These DTABANKLANDBER getters back the row view properties captioned DTABANKLANDBER_DESC and
  ''' DTABANKLANDBER for _VALUE and _VALUEDB.
  ''' </summary>
  Public ReadOnly Property DTABANKLANDBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _DTABANKLANDBER_VALUEColumn
    End Get
  End Property
  Public ReadOnly Property DTABANKLANDBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _DTABANKLANDBER_VALUEFICColumn
    End Get
  End Property
  Public ReadOnly Property DTABANKLANDBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _DTABANKLANDBER_VALUEQMODEColumn
    End Get
  End Property
  Public ReadOnly Property DTABANKLANDBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _DTABANKLANDBER_VALUEINFOCONDPARAMColumn
    End Get
  End Property
  Public ReadOnly Property DTABANKLANDBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _DTABANKLANDBER_VALUEDBColumn
    End Get
  End Property
  ''' <summary>
  ''' This is the first DTABANKBLZBER getter; the row view's DTABANKBLZBER_VALUE reads it and shows
  ''' it as DTABANKBLZBER_DESC.
  ''' </summary>
  Public ReadOnly Property DTABANKBLZBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _DTABANKBLZBER_VALUEColumn
    End Get
  End Property
  Public ReadOnly Property DTABANKBLZBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _DTABANKBLZBER_VALUEFICColumn
    End Get
  End Property
  Public ReadOnly Property DTABANKBLZBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _DTABANKBLZBER_VALUEQMODEColumn
    End Get
  End Property
  Public ReadOnly Property DTABANKBLZBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _DTABANKBLZBER_VALUEINFOCONDPARAMColumn
    End Get
  End Property
  ''' <summary>
  ''' This column is returned to the row view's DTABANKBLZBER_VALUEDB property, captioned
  ''' DTABANKBLZBER.
  ''' </summary>
  Public ReadOnly Property DTABANKBLZBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _DTABANKBLZBER_VALUEDBColumn
    End Get
  End Property
  ''' <summary>
  ''' The DTABANKKTONRBER getters close the list, matching the last block in CreateColumns.
  ''' </summary>
  Public ReadOnly Property DTABANKKTONRBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _DTABANKKTONRBER_VALUEColumn
    End Get
  End Property
  Public ReadOnly Property DTABANKKTONRBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _DTABANKKTONRBER_VALUEFICColumn
    End Get
  End Property
  Public ReadOnly Property DTABANKKTONRBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _DTABANKKTONRBER_VALUEQMODEColumn
    End Get
  End Property
  Public ReadOnly Property DTABANKKTONRBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _DTABANKKTONRBER_VALUEINFOCONDPARAMColumn
    End Get
  End Property
  ''' <summary>
  ''' This is the last of the 30 getters; each field has exactly one getter, and each getter returns
  ''' only its own field.
  ''' </summary>
  Public ReadOnly Property DTABANKKTONRBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _DTABANKKTONRBER_VALUEDBColumn
    End Get
  End Property

  ''' <summary>
  ''' innerRow must be a BV_DTABANKBERRow. Any other row type makes DirectCast throw
  ''' InvalidCastException.
  ''' </summary>
  Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
    ' Me is passed as the view argument, so each row view made here is tied to this view instance;
    ' its properties cast their container to BV_DTABANKBERView and read these column fields.
    Return New BV_DTABANKBERRowView(Me, DirectCast(innerRow, BV_DTABANKBERTable.BV_DTABANKBERRow))
  End Function

  ''' <summary>
  ''' This must name the same type NewRow returns.
  ''' </summary>
  Public Overrides ReadOnly Property RowType() As System.Type
    Get
      ' This is a fixed GetType, not taken from NewRow, so the two stay in step only by naming the
      ' same type in both places.
      Return GetType(BV_DTABANKBERRowView)
    End Get
  End Property
End Class
End Namespace
