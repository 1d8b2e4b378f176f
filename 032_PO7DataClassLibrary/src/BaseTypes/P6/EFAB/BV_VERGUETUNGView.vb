' Models a table, BV_VERGUETUNGTable, whose rows are linked by PKEY to six child tables that share
' one eight-column layout. It also provides a view, BV_VERGUETUNGView, that flattens five value
' columns from each child into thirty columns of a single row. The table's public constructor
' builds the six child tables and then one relation per child from its PKEY to that child's
' REFPKEY. The row class reaches a child through an index on REFPKEY and creates the child row the
' first time it is asked for one. Typed row properties treat the child's VALUEDB as the code and
' VALUE as its description, and writing a code stores it in both. The view's CreateColumns binds
' its columns to child table columns looked up by name in _tables, NewRow wraps each inner row in
' a BV_VERGUETUNGRowView, and that row view reads and writes through the view's columns.
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.EFAB


Partial Public Class BV_VERGUETUNGView
  Inherits ObroFen.Data.Specialized.ModelView

#Region "BV_VERGUETUNGView - Columns"
  ''' <summary>
  ''' Each child table contributes five view columns in the order VALUE, VALUEFIC, VALUEQMODE,
  ''' VALUEINFOCONDPARAM, VALUEDB. These fields are assigned only in CreateColumns, so they stay
  ''' Nothing until that override has run, and the read-only properties below return Nothing before
  ''' then.
  ''' </summary>
  Protected _VERGERFBER_VALUEColumn As ModelColumn(Of String, String)
  Protected _VERGERFBER_VALUEFICColumn As ModelColumn(Of String, String)
  Protected _VERGERFBER_VALUEQMODEColumn As ModelColumn(Of String, String)
  Protected _VERGERFBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
  ''' <summary>
  ''' The VALUEDB column of each group carries the stored code that the table row's VERGERF property
  ''' reads and writes; the VALUE column carries the matching description.
  ''' </summary>
  Protected _VERGERFBER_VALUEDBColumn As ModelColumn(Of String, String)
  ''' <summary>
  ''' The VERGARTBER group has the same five columns as the VERGERFBER group above; CreateColumns
  ''' binds it to VERGARTBERTable instead.
  ''' </summary>
  Protected _VERGARTBER_VALUEColumn As ModelColumn(Of String, String)
  Protected _VERGARTBER_VALUEFICColumn As ModelColumn(Of String, String)
  Protected _VERGARTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
  Protected _VERGARTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
  Protected _VERGARTBER_VALUEDBColumn As ModelColumn(Of String, String)
  ''' <summary>
  ''' The VERGBETEILNBER group is bound to VERGBETEILNBERTable in CreateColumns, with the same
  ''' five-column layout.
  ''' </summary>
  Protected _VERGBETEILNBER_VALUEColumn As ModelColumn(Of String, String)
  Protected _VERGBETEILNBER_VALUEFICColumn As ModelColumn(Of String, String)
  Protected _VERGBETEILNBER_VALUEQMODEColumn As ModelColumn(Of String, String)
  Protected _VERGBETEILNBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
  Protected _VERGBETEILNBER_VALUEDBColumn As ModelColumn(Of String, String)
  ''' <summary>
  ''' The VERGANTEILABER group takes its data from VERGANTEILABERTable; the suffixes keep the same
  ''' order as in every other group.
  ''' </summary>
  Protected _VERGANTEILABER_VALUEColumn As ModelColumn(Of String, String)
  Protected _VERGANTEILABER_VALUEFICColumn As ModelColumn(Of String, String)
  Protected _VERGANTEILABER_VALUEQMODEColumn As ModelColumn(Of String, String)
  Protected _VERGANTEILABER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
  Protected _VERGANTEILABER_VALUEDBColumn As ModelColumn(Of String, String)
  ''' <summary>
  ''' The VERGGEZAHLTBER group maps onto VERGGEZAHLTBERTable, so edits through these columns land in
  ''' that child table's columns.
  ''' </summary>
  Protected _VERGGEZAHLTBER_VALUEColumn As ModelColumn(Of String, String)
  Protected _VERGGEZAHLTBER_VALUEFICColumn As ModelColumn(Of String, String)
  Protected _VERGGEZAHLTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
  Protected _VERGGEZAHLTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
  Protected _VERGGEZAHLTBER_VALUEDBColumn As ModelColumn(Of String, String)
  ''' <summary>
  ''' The last group maps VERGZAHLBETRBERTable. It completes the 6 × 5 = 30 column fields that
  ''' CreateColumns fills.
  ''' </summary>
  Protected _VERGZAHLBETRBER_VALUEColumn As ModelColumn(Of String, String)
  Protected _VERGZAHLBETRBER_VALUEFICColumn As ModelColumn(Of String, String)
  Protected _VERGZAHLBETRBER_VALUEQMODEColumn As ModelColumn(Of String, String)
  Protected _VERGZAHLBETRBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
  Protected _VERGZAHLBETRBER_VALUEDBColumn As ModelColumn(Of String, String)

#Region "BV_VERGUETUNGView - Constructors"
  ''' <summary>
  ''' Builds the view over a whole BV_VERGUETUNGTable with no parent row; CreateView chooses this
  ''' overload when its parentRow argument is Nothing. All five constructors pass the same view name
  ''' to the base class.
  ''' </summary>
  Public Sub New(ByVal mt As BV_VERGUETUNGTable)
    ' The CType widens the table to the Specialized ModelTable type the base constructor takes; it
    ' cannot fail, because BV_VERGUETUNGTable inherits that type.
    MyBase.New("EFAB_BV_VERGUETUNG", CType(mt, ObroFen.Data.Specialized.ModelTable))
  End Sub

  ''' <summary>
  ''' Builds the view under a parent EFAB row view, following the given relation. CreateView picks
  ''' this overload when the parent row is an EFABView.EFABRowView.
  ''' </summary>
  Public Sub New(ByVal parentRow As EFABView.EFABRowView, ByVal relation As ModelRelation)
    MyBase.New("EFAB_BV_VERGUETUNG", parentRow, relation)
  End Sub

  ''' <summary>
  ''' Same as the previous overload, but the parent is a raw EFABRow from the EFAB table rather than
  ''' its row view.
  ''' </summary>
  Public Sub New(ByVal parentRow As EFABView.EFABTable.EFABRow, ByVal relation As ModelRelation)
    MyBase.New("EFAB_BV_VERGUETUNG", parentRow, relation)
  End Sub

  ''' <summary>
  ''' The parent is a row view of this same type, so a BV_VERGUETUNG view can also be opened beneath
  ''' one of its own row views through the given relation.
  ''' </summary>
  Public Sub New(ByVal parentRow As BV_VERGUETUNGRowView, ByVal relation As ModelRelation)
    MyBase.New("EFAB_BV_VERGUETUNG", parentRow, relation)
  End Sub

  ''' <summary>
  ''' The parent is a raw BV_VERGUETUNGRow. CreateView reaches this overload when it is handed a
  ''' table row of its own type instead of a row view.
  ''' </summary>
  Public Sub New(ByVal parentRow As BV_VERGUETUNGTable.BV_VERGUETUNGRow, ByVal relation As ModelRelation)
    MyBase.New("EFAB_BV_VERGUETUNG", parentRow, relation)
  End Sub

  ''' <summary>
  ''' Creates the thirty view columns, five per child table. Each is named after its child table
  ''' plus an underscore plus the child column name, and each is bound to that child column. The
  ''' order of the Columns.Add calls sets the column order: VERGERFBER first, VERGZAHLBETRBER last.
  ''' </summary>
  Protected Overrides Sub CreateColumns()
    ' Each child table is fetched from _tables by its exact name and cast to its typed class. A
    ' value of another type makes CType throw InvalidCastException before any column is created,
    ' because all six lookups run first.
    Dim modelTable_VERGERFBER As VERGERFBERTable = CType(_tables.Value("VERGERFBER"), VERGERFBERTable)
    Dim modelTable_VERGARTBER As VERGARTBERTable = CType(_tables.Value("VERGARTBER"), VERGARTBERTable)
    Dim modelTable_VERGBETEILNBER As VERGBETEILNBERTable = CType(_tables.Value("VERGBETEILNBER"), VERGBETEILNBERTable)
    Dim modelTable_VERGANTEILABER As VERGANTEILABERTable = CType(_tables.Value("VERGANTEILABER"), VERGANTEILABERTable)
    Dim modelTable_VERGGEZAHLTBER As VERGGEZAHLTBERTable = CType(_tables.Value("VERGGEZAHLTBER"), VERGGEZAHLTBERTable)
    Dim modelTable_VERGZAHLBETRBER As VERGZAHLBETRBERTable = CType(_tables.Value("VERGZAHLBETRBER"), VERGZAHLBETRBERTable)

    ' The view column VERGERFBER_VALUE draws from VALUE of VERGERFBERTable. The two trailing
    ' Nothing arguments are the same for all thirty columns.
    _VERGERFBER_VALUEColumn = New ModelColumn(Of String, String)("VERGERFBER_VALUE", modelTable_VERGERFBER.VALUEColumn, Nothing, Nothing)
    ' Each column is added right after it is created, so the position of a column in Columns
    ' follows the order of these statements. A column assigned here but never added would have a
    ' property but no place in the view's column set.
    Columns.Add(_VERGERFBER_VALUEColumn)
    _VERGERFBER_VALUEFICColumn = New ModelColumn(Of String, String)("VERGERFBER_VALUEFIC", modelTable_VERGERFBER.VALUEFICColumn, Nothing, Nothing)
    Columns.Add(_VERGERFBER_VALUEFICColumn)
    _VERGERFBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("VERGERFBER_VALUEQMODE", modelTable_VERGERFBER.VALUEQMODEColumn, Nothing, Nothing)
    Columns.Add(_VERGERFBER_VALUEQMODEColumn)
    ' VALUEINFOCONDPARAM is passed through under the prefixed name; nothing in this class reads or
    ' interprets it.
    _VERGERFBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VERGERFBER_VALUEINFOCONDPARAM", modelTable_VERGERFBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
    Columns.Add(_VERGERFBER_VALUEINFOCONDPARAMColumn)
    ' VERGERFBER_VALUEDB carries the stored code; the row view shows it under the display name
    ' VERGERFBER, while VALUE is shown as VERGERFBER_DESC.
    _VERGERFBER_VALUEDBColumn = New ModelColumn(Of String, String)("VERGERFBER_VALUEDB", modelTable_VERGERFBER.VALUEDBColumn, Nothing, Nothing)
    Columns.Add(_VERGERFBER_VALUEDBColumn)
    ' The second group repeats the same five bindings against VERGARTBERTable, starting with its
    ' VALUE column.
    _VERGARTBER_VALUEColumn = New ModelColumn(Of String, String)("VERGARTBER_VALUE", modelTable_VERGARTBER.VALUEColumn, Nothing, Nothing)
    Columns.Add(_VERGARTBER_VALUEColumn)
    _VERGARTBER_VALUEFICColumn = New ModelColumn(Of String, String)("VERGARTBER_VALUEFIC", modelTable_VERGARTBER.VALUEFICColumn, Nothing, Nothing)
    Columns.Add(_VERGARTBER_VALUEFICColumn)
    _VERGARTBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("VERGARTBER_VALUEQMODE", modelTable_VERGARTBER.VALUEQMODEColumn, Nothing, Nothing)
    Columns.Add(_VERGARTBER_VALUEQMODEColumn)
    _VERGARTBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VERGARTBER_VALUEINFOCONDPARAM", modelTable_VERGARTBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
    Columns.Add(_VERGARTBER_VALUEINFOCONDPARAMColumn)
    ' The VERGARTBER code column; a write here and a write through VERGARTBERRow.VALUEDB address
    ' the same child column.
    _VERGARTBER_VALUEDBColumn = New ModelColumn(Of String, String)("VERGARTBER_VALUEDB", modelTable_VERGARTBER.VALUEDBColumn, Nothing, Nothing)
    Columns.Add(_VERGARTBER_VALUEDBColumn)
    ' The third group binds to VERGBETEILNBERTable, in the same suffix order.
    _VERGBETEILNBER_VALUEColumn = New ModelColumn(Of String, String)("VERGBETEILNBER_VALUE", modelTable_VERGBETEILNBER.VALUEColumn, Nothing, Nothing)
    Columns.Add(_VERGBETEILNBER_VALUEColumn)
    _VERGBETEILNBER_VALUEFICColumn = New ModelColumn(Of String, String)("VERGBETEILNBER_VALUEFIC", modelTable_VERGBETEILNBER.VALUEFICColumn, Nothing, Nothing)
    Columns.Add(_VERGBETEILNBER_VALUEFICColumn)
    _VERGBETEILNBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("VERGBETEILNBER_VALUEQMODE", modelTable_VERGBETEILNBER.VALUEQMODEColumn, Nothing, Nothing)
    Columns.Add(_VERGBETEILNBER_VALUEQMODEColumn)
    _VERGBETEILNBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VERGBETEILNBER_VALUEINFOCONDPARAM", modelTable_VERGBETEILNBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
    Columns.Add(_VERGBETEILNBER_VALUEINFOCONDPARAMColumn)
    ' The VERGBETEILNBER code column closes the third group, which puts 15 columns in Columns at
    ' this point.
    _VERGBETEILNBER_VALUEDBColumn = New ModelColumn(Of String, String)("VERGBETEILNBER_VALUEDB", modelTable_VERGBETEILNBER.VALUEDBColumn, Nothing, Nothing)
    Columns.Add(_VERGBETEILNBER_VALUEDBColumn)
    ' The fourth group binds to VERGANTEILABERTable.
    _VERGANTEILABER_VALUEColumn = New ModelColumn(Of String, String)("VERGANTEILABER_VALUE", modelTable_VERGANTEILABER.VALUEColumn, Nothing, Nothing)
    Columns.Add(_VERGANTEILABER_VALUEColumn)
    _VERGANTEILABER_VALUEFICColumn = New ModelColumn(Of String, String)("VERGANTEILABER_VALUEFIC", modelTable_VERGANTEILABER.VALUEFICColumn, Nothing, Nothing)
    Columns.Add(_VERGANTEILABER_VALUEFICColumn)
    _VERGANTEILABER_VALUEQMODEColumn = New ModelColumn(Of String, String)("VERGANTEILABER_VALUEQMODE", modelTable_VERGANTEILABER.VALUEQMODEColumn, Nothing, Nothing)
    Columns.Add(_VERGANTEILABER_VALUEQMODEColumn)
    _VERGANTEILABER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VERGANTEILABER_VALUEINFOCONDPARAM", modelTable_VERGANTEILABER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
    Columns.Add(_VERGANTEILABER_VALUEINFOCONDPARAMColumn)
    ' The VERGANTEILABER code column ends the fourth group, for 20 columns so far.
    _VERGANTEILABER_VALUEDBColumn = New ModelColumn(Of String, String)("VERGANTEILABER_VALUEDB", modelTable_VERGANTEILABER.VALUEDBColumn, Nothing, Nothing)
    Columns.Add(_VERGANTEILABER_VALUEDBColumn)
    ' The fifth group binds to VERGGEZAHLTBERTable.
    _VERGGEZAHLTBER_VALUEColumn = New ModelColumn(Of String, String)("VERGGEZAHLTBER_VALUE", modelTable_VERGGEZAHLTBER.VALUEColumn, Nothing, Nothing)
    Columns.Add(_VERGGEZAHLTBER_VALUEColumn)
    _VERGGEZAHLTBER_VALUEFICColumn = New ModelColumn(Of String, String)("VERGGEZAHLTBER_VALUEFIC", modelTable_VERGGEZAHLTBER.VALUEFICColumn, Nothing, Nothing)
    Columns.Add(_VERGGEZAHLTBER_VALUEFICColumn)
    _VERGGEZAHLTBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("VERGGEZAHLTBER_VALUEQMODE", modelTable_VERGGEZAHLTBER.VALUEQMODEColumn, Nothing, Nothing)
    Columns.Add(_VERGGEZAHLTBER_VALUEQMODEColumn)
    _VERGGEZAHLTBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VERGGEZAHLTBER_VALUEINFOCONDPARAM", modelTable_VERGGEZAHLTBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
    Columns.Add(_VERGGEZAHLTBER_VALUEINFOCONDPARAMColumn)
    ' The VERGGEZAHLTBER code column brings the count to 25.
    _VERGGEZAHLTBER_VALUEDBColumn = New ModelColumn(Of String, String)("VERGGEZAHLTBER_VALUEDB", modelTable_VERGGEZAHLTBER.VALUEDBColumn, Nothing, Nothing)
    Columns.Add(_VERGGEZAHLTBER_VALUEDBColumn)
    ' The sixth and last group binds to VERGZAHLBETRBERTable.
    _VERGZAHLBETRBER_VALUEColumn = New ModelColumn(Of String, String)("VERGZAHLBETRBER_VALUE", modelTable_VERGZAHLBETRBER.VALUEColumn, Nothing, Nothing)
    Columns.Add(_VERGZAHLBETRBER_VALUEColumn)
    _VERGZAHLBETRBER_VALUEFICColumn = New ModelColumn(Of String, String)("VERGZAHLBETRBER_VALUEFIC", modelTable_VERGZAHLBETRBER.VALUEFICColumn, Nothing, Nothing)
    Columns.Add(_VERGZAHLBETRBER_VALUEFICColumn)
    _VERGZAHLBETRBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("VERGZAHLBETRBER_VALUEQMODE", modelTable_VERGZAHLBETRBER.VALUEQMODEColumn, Nothing, Nothing)
    Columns.Add(_VERGZAHLBETRBER_VALUEQMODEColumn)
    _VERGZAHLBETRBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VERGZAHLBETRBER_VALUEINFOCONDPARAM", modelTable_VERGZAHLBETRBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
    Columns.Add(_VERGZAHLBETRBER_VALUEINFOCONDPARAMColumn)
    _VERGZAHLBETRBER_VALUEDBColumn = New ModelColumn(Of String, String)("VERGZAHLBETRBER_VALUEDB", modelTable_VERGZAHLBETRBER.VALUEDBColumn, Nothing, Nothing)
    ' This is the last column added here, which makes 30 in total: 6 child tables times 5 columns
    ' each.
    Columns.Add(_VERGZAHLBETRBER_VALUEDBColumn)
  End Sub

#End Region

#Region "BV_VERGUETUNGView - Properties"
  ''' <summary>
  ''' Exposes the VERGERFBER VALUE column that the row view passes to Get and Set. Like every
  ''' accessor in this region, it returns the field as CreateColumns left it.
  ''' </summary>
  Public ReadOnly Property VERGERFBER_VALUEColumn() As ModelColumn(Of String, String)
    Get
      Return _VERGERFBER_VALUEColumn
    End Get
  End Property

  ''' <summary>
  ''' Accessor for the VALUEFIC column of the VERGERFBER group.
  ''' </summary>
  Public ReadOnly Property VERGERFBER_VALUEFICColumn() As ModelColumn(Of String, String)
    Get
      Return _VERGERFBER_VALUEFICColumn
    End Get
  End Property

  ''' <summary>
  ''' Accessor for the VALUEQMODE column of the VERGERFBER group.
  ''' </summary>
  Public ReadOnly Property VERGERFBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
    Get
      Return _VERGERFBER_VALUEQMODEColumn
    End Get
  End Property

  ''' <summary>
  ''' Accessor for the VALUEINFOCONDPARAM column of the VERGERFBER group.
  ''' </summary>
  Public ReadOnly Property VERGERFBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
    Get
      Return _VERGERFBER_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  ''' <summary>
  ''' Accessor for the VERGERFBER code column; BV_VERGUETUNGRowView.VERGERFBER_VALUEDB goes through
  ''' it.
  ''' </summary>
  Public ReadOnly Property VERGERFBER_VALUEDBColumn() As ModelColumn(Of String, String)
    Get
      Return _VERGERFBER_VALUEDBColumn
    End Get
  End Property

  ''' <summary>
  ''' From here on, the VERGARTBER accessors mirror the five VERGERFBER accessors above, one per
  ''' suffix.
  ''' </summary>
  Public ReadOnly Property VERGARTBER_VALUEColumn() As ModelColumn(Of String, String)
    Get
      Return _VERGARTBER_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property VERGARTBER_VALUEFICColumn() As ModelColumn(Of String, String)
    Get
      Return _VERGARTBER_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property VERGARTBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
    Get
      Return _VERGARTBER_VALUEQMODEColumn
    End Get
  End Property

  Public ReadOnly Property VERGARTBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
    Get
      Return _VERGARTBER_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  ''' <summary>
  ''' Accessor for the VERGARTBER code column, bound to VERGARTBERTable.VALUEDB.
  ''' </summary>
  Public ReadOnly Property VERGARTBER_VALUEDBColumn() As ModelColumn(Of String, String)
    Get
      Return _VERGARTBER_VALUEDBColumn
    End Get
  End Property

  ''' <summary>
  ''' The VERGBETEILNBER accessors follow the same pattern against the third group of fields.
  ''' </summary>
  Public ReadOnly Property VERGBETEILNBER_VALUEColumn() As ModelColumn(Of String, String)
    Get
      Return _VERGBETEILNBER_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property VERGBETEILNBER_VALUEFICColumn() As ModelColumn(Of String, String)
    Get
      Return _VERGBETEILNBER_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property VERGBETEILNBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
    Get
      Return _VERGBETEILNBER_VALUEQMODEColumn
    End Get
  End Property

  Public ReadOnly Property VERGBETEILNBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
    Get
      Return _VERGBETEILNBER_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  ''' <summary>
  ''' Accessor for the VERGBETEILNBER code column.
  ''' </summary>
  Public ReadOnly Property VERGBETEILNBER_VALUEDBColumn() As ModelColumn(Of String, String)
    Get
      Return _VERGBETEILNBER_VALUEDBColumn
    End Get
  End Property

  ''' <summary>
  ''' The VERGANTEILABER accessors serve the fourth group.
  ''' </summary>
  Public ReadOnly Property VERGANTEILABER_VALUEColumn() As ModelColumn(Of String, String)
    Get
      Return _VERGANTEILABER_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property VERGANTEILABER_VALUEFICColumn() As ModelColumn(Of String, String)
    Get
      Return _VERGANTEILABER_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property VERGANTEILABER_VALUEQMODEColumn() As ModelColumn(Of String, String)
    Get
      Return _VERGANTEILABER_VALUEQMODEColumn
    End Get
  End Property

  Public ReadOnly Property VERGANTEILABER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
    Get
      Return _VERGANTEILABER_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  ''' <summary>
  ''' Accessor for the VERGANTEILABER code column.
  ''' </summary>
  Public ReadOnly Property VERGANTEILABER_VALUEDBColumn() As ModelColumn(Of String, String)
    Get
      Return _VERGANTEILABER_VALUEDBColumn
    End Get
  End Property

  ''' <summary>
  ''' The VERGGEZAHLTBER accessors serve the fifth group.
  ''' </summary>
  Public ReadOnly Property VERGGEZAHLTBER_VALUEColumn() As ModelColumn(Of String, String)
    Get
      Return _VERGGEZAHLTBER_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property VERGGEZAHLTBER_VALUEFICColumn() As ModelColumn(Of String, String)
    Get
      Return _VERGGEZAHLTBER_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property VERGGEZAHLTBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
    Get
      Return _VERGGEZAHLTBER_VALUEQMODEColumn
    End Get
  End Property

  Public ReadOnly Property VERGGEZAHLTBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
    Get
      Return _VERGGEZAHLTBER_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  ''' <summary>
  ''' Accessor for the VERGGEZAHLTBER code column.
  ''' </summary>
  Public ReadOnly Property VERGGEZAHLTBER_VALUEDBColumn() As ModelColumn(Of String, String)
    Get
      Return _VERGGEZAHLTBER_VALUEDBColumn
    End Get
  End Property

  ''' <summary>
  ''' The VERGZAHLBETRBER accessors serve the sixth and last group.
  ''' </summary>
  Public ReadOnly Property VERGZAHLBETRBER_VALUEColumn() As ModelColumn(Of String, String)
    Get
      Return _VERGZAHLBETRBER_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property VERGZAHLBETRBER_VALUEFICColumn() As ModelColumn(Of String, String)
    Get
      Return _VERGZAHLBETRBER_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property VERGZAHLBETRBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
    Get
      Return _VERGZAHLBETRBER_VALUEQMODEColumn
    End Get
  End Property

  Public ReadOnly Property VERGZAHLBETRBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
    Get
      Return _VERGZAHLBETRBER_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  ''' <summary>
  ''' Accessor for the VERGZAHLBETRBER code column, the final column that CreateColumns assigns.
  ''' </summary>
  Public ReadOnly Property VERGZAHLBETRBER_VALUEDBColumn() As ModelColumn(Of String, String)
    Get
      Return _VERGZAHLBETRBER_VALUEDBColumn
    End Get
  End Property

  ''' <summary>
  ''' Wraps each inner table row in the typed row view, whose properties then read through this
  ''' view's columns. The CType throws InvalidCastException if innerRow is not a BV_VERGUETUNGRow,
  ''' so this view only accepts rows of BV_VERGUETUNGTable.
  ''' </summary>
  Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
    Return New BV_VERGUETUNGRowView(Me, CType(innerRow, BV_VERGUETUNGTable.BV_VERGUETUNGRow))
  End Function

  ''' <summary>
  ''' Reports the same type that NewRow constructs; if one of the two changes, the other must change
  ''' with it.
  ''' </summary>
  Public Overrides ReadOnly Property RowType() As System.Type
    Get
      Return GetType(BV_VERGUETUNGRowView)
    End Get
  End Property
#End Region

#End Region

#Region "BV_VERGUETUNGTable"
  Partial Public Class BV_VERGUETUNGTable
    Inherits ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' Primary key column, flagged IsPKey. InitRow seeds it from the row identifier. Each child row
    ''' copies this value into its own REFPKEY to belong to a row here.
    ''' </summary>
    Public ReadOnly PKEYColumn As ModelColumn(Of String)
    ''' <summary>
    ''' Declared with default Nothing. On rows it is read and written only through the REFPKEY
    ''' property; nothing in this class fills it.
    ''' </summary>
    Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
    ''' <summary>
    ''' Integer column with default 0, exposed on rows as IDX.
    ''' </summary>
    Public ReadOnly IDXColumn As ModelColumn(Of Int32)

    ''' <summary>
    ''' The parameterless constructor used by Clone. It creates and adds the three columns but no
    ''' child tables and no relations, and it passes no parent table to the base class.
    ''' </summary>
    Protected Sub New()
      MyBase.New("BV_VERGUETUNG")

      ' The ReadOnly column fields can only be assigned inside a constructor. That is why both
      ' constructors repeat these three lines instead of sharing them through a method.
      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
      IDXColumn = New ModelColumn(Of Integer)("IDX", 0)

      ' AddColumns must follow the assignments above; if it ran earlier, it would add Nothing
      ' instead of the columns.
      AddColumns()

      ' InitClass runs only after every column is in Columns.
      InitClass()
    End Sub

    ''' <summary>
    ''' Constructor for a table placed under an EFAB table. Besides the three columns, it creates
    ''' the six child tables and one relation to each of them.
    ''' </summary>
    Public Sub New(ByVal parentTable As EFABView.EFABTable)
      MyBase.New("BV_VERGUETUNG", parentTable)

      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
      IDXColumn = New ModelColumn(Of Integer)("IDX", 0)

      AddColumns()

      ' The child tables must exist before the relations below, because each CreateRelation call
      ' looks up its child column by table name through Column(...). Without the child tables,
      ' those lookups would have nothing to find.
      Call CreateChildTables()

      ' Pairs this table's PKEY with VERGERFBER's REFPKEY. This is the same pairing that
      ' VERGERFBER_Row uses when it looks up a child row by REFPKEY = PKEY. The final True
      ' argument is identical for all six relations.
      Call CreateRelation("BV_VERGUETUNG_VERGERFBER", Columns.Column("PKEY"), Column("VERGERFBER", "REFPKEY"), True)
      ' Relation names follow the pattern BV_VERGUETUNG_ plus the child table name; this one links
      ' VERGARTBER.
      Call CreateRelation("BV_VERGUETUNG_VERGARTBER", Columns.Column("PKEY"), Column("VERGARTBER", "REFPKEY"), True)
      ' Links VERGBETEILNBER through its REFPKEY.
      Call CreateRelation("BV_VERGUETUNG_VERGBETEILNBER", Columns.Column("PKEY"), Column("VERGBETEILNBER", "REFPKEY"), True)
      ' Links VERGANTEILABER through its REFPKEY.
      Call CreateRelation("BV_VERGUETUNG_VERGANTEILABER", Columns.Column("PKEY"), Column("VERGANTEILABER", "REFPKEY"), True)
      ' Links VERGGEZAHLTBER through its REFPKEY.
      Call CreateRelation("BV_VERGUETUNG_VERGGEZAHLTBER", Columns.Column("PKEY"), Column("VERGGEZAHLTBER", "REFPKEY"), True)
      ' Links VERGZAHLBETRBER, the sixth child; this completes one relation for each table built
      ' in CreateChildTables.
      Call CreateRelation("BV_VERGUETUNG_VERGZAHLBETRBER", Columns.Column("PKEY"), Column("VERGZAHLBETRBER", "REFPKEY"), True)

      ' As in the other constructor, InitClass comes last, here after the children and relations
      ' as well.
      InitClass()
    End Sub

    ''' <summary>
    ''' The clone starts from the parameterless constructor. The new instance therefore holds the
    ''' three columns but none of the child tables or relations that the EFAB constructor sets up,
    ''' before InitClone runs on it.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New BV_VERGUETUNGTable)
    End Function

    ''' <summary>
    ''' Adds PKEY, REFPKEY and IDX in that order, which fixes their positions in Columns. Both
    ''' constructors call it.
    ''' </summary>
    Protected Sub AddColumns()
      Columns.Add(PKEYColumn)
      Columns.Add(REFPKEYColumn)
      Columns.Add(IDXColumn)
    End Sub

    ''' <summary>
    ''' Overridable, so a subclass can change how the children are built. Because the EFAB
    ''' constructor calls it, a subclass override runs before that subclass's own constructor body
    ''' has run. The relations that follow still expect tables named VERGERFBER, VERGARTBER,
    ''' VERGBETEILNBER, VERGANTEILABER, VERGGEZAHLTBER and VERGZAHLBETRBER.
    ''' </summary>
    Protected Overridable Sub CreateChildTables()
      ' Each child constructor receives Me and passes it, together with its own table name, to its
      ' base constructor.
      Dim vERGERFBERChildTable = New VERGERFBERTable(Me)
      Dim vERGARTBERChildTable = New VERGARTBERTable(Me)
      Dim vERGBETEILNBERChildTable = New VERGBETEILNBERTable(Me)
      Dim vERGANTEILABERChildTable = New VERGANTEILABERTable(Me)
      Dim vERGGEZAHLTBERChildTable = New VERGGEZAHLTBERTable(Me)
      Dim vERGZAHLBETRBERChildTable = New VERGZAHLBETRBERTable(Me)
    End Sub

    ''' <summary>
    ''' Chooses the view constructor that matches the runtime type of parentRow. The four type
    ''' checks run in the order written, and the first match wins.
    ''' </summary>
    Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
      ' With no parent row, the view covers the whole table, and parentRelation is not used in
      ' this branch.
      If parentRow Is Nothing Then
        Return New BV_VERGUETUNGView(Me)
      ElseIf TypeOf parentRow Is EFABView.EFABRowView Then
        Return New BV_VERGUETUNGView(DirectCast(parentRow, EFABView.EFABRowView), parentRelation)
      ElseIf TypeOf parentRow Is EFABView.EFABTable.EFABRow Then
        Return New BV_VERGUETUNGView(DirectCast(parentRow, EFABView.EFABTable.EFABRow), parentRelation)
      ElseIf TypeOf parentRow Is BV_VERGUETUNGRowView Then
        Return New BV_VERGUETUNGView(DirectCast(parentRow, BV_VERGUETUNGRowView), parentRelation)
      ElseIf TypeOf parentRow Is BV_VERGUETUNGTable.BV_VERGUETUNGRow Then
        Return New BV_VERGUETUNGView(DirectCast(parentRow, BV_VERGUETUNGTable.BV_VERGUETUNGRow), parentRelation)
      End If

      ' Any other kind of parent row falls through to the base class's CreateView.
      Return MyBase.CreateView(parentRelation, parentRow)
    End Function

    ''' <summary>
    ''' Seeds the primary key of each new row with its row identifier, so a row from NewRow has a
    ''' key before anyone adds it to the table.
    ''' </summary>
    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result.Item(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    ''' <summary>
    ''' Builds the typed row and runs InitRow on it. The row is not added to the table here; callers
    ''' add it themselves, as the child accessors below do with AddRow.
    ''' </summary>
    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New BV_VERGUETUNGRow(Me))
    End Function

    ''' <summary>
    ''' Reports BV_VERGUETUNGRow, the type NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(BV_VERGUETUNGRow)
      End Get
    End Property

    ''' <summary>
    ''' This table reports kind BV; each of its six child tables reports CHILD.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.BV
      End Get
    End Property

#Region "BV_VERGUETUNGRow"
    ''' <summary>
    ''' Typed row of BV_VERGUETUNGTable. Besides its own three columns, it gives get-or-create
    ''' access to one row in each of the six child tables, plus a code property and a description
    ''' property for each child.
    ''' </summary>
    Public Class BV_VERGUETUNGRow
      Inherits ObroFen.Data.ModelRow

      Public Sub New(ByVal table As BV_VERGUETUNGTable)
        MyBase.New(table)
      End Sub

      ''' <summary>
      ''' The value child rows point at: each child row created below copies it into its REFPKEY. If
      ''' PKEY changes after children exist, the lookups no longer find those children, and each
      ''' accessor creates a fresh child under the new key.
      ''' </summary>
      Public Property PKEY() As String
        Get
          ' _container is cast to BV_VERGUETUNGTable to reach the typed column; a row held in a
          ' container of another type would make this cast throw InvalidCastException.
          Return [Get](Of String)(CType(_container, BV_VERGUETUNGTable).PKEYColumn)
        End Get
        Set(ByVal [value] As String)
          [Set](CType(_container, BV_VERGUETUNGTable).PKEYColumn, [value])
        End Set
      End Property

      ''' <summary>
      ''' Typed access to REFPKEY; the child lookups below do not use this value.
      ''' </summary>
      Public Property REFPKEY() As String
        Get
          Return [Get](Of String)(CType(_container, BV_VERGUETUNGTable).REFPKEYColumn)
        End Get
        Set(ByVal [value] As String)
          [Set](CType(_container, BV_VERGUETUNGTable).REFPKEYColumn, [value])
        End Set
      End Property

      ''' <summary>
      ''' Integer position column; reads the stored value, and a new row keeps the column default 0
      ''' until it is set.
      ''' </summary>
      Public Property IDX() As Int32
        Get
          Return [Get](Of Int32)(CType(_container, BV_VERGUETUNGTable).IDXColumn)
        End Get
        Set(ByVal [value] As Int32)
          [Set](CType(_container, BV_VERGUETUNGTable).IDXColumn, [value])
        End Set
      End Property

      ''' <summary>
      ''' Returns this row's VERGERFBER child, creating and adding one if none exists. Merely
      ''' reading this property can therefore add a row to the child table. Example: for PKEY "P1"
      ''' with no child whose REFPKEY is "P1", the first read adds a child with a new GUID key and
      ''' REFPKEY "P1"; later reads look that child up through the REFPKEY index.
      ''' </summary>
      Public ReadOnly Property VERGERFBER_Row() As VERGERFBERTable.VERGERFBERRow
        Get
          ' Fetches the child table by name and casts it to VERGERFBERTable; if the lookup returns
          ' a different type, the cast throws InvalidCastException.
          Dim modelTable_VERGERFBER As VERGERFBERTable = CType(GetSafeChildTableProperties("VERGERFBER"), VERGERFBERTable)
          ' Asks for the index over the single column REFPKEY and takes the rows whose key equals
          ' this row's PKEY, which are the children belonging to this row.
          Dim modelRowCollection As ModelRowCollection = CType(modelTable_VERGERFBER, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {modelTable_VERGERFBER.REFPKEYColumn}).Rows(PKEY)

          ' Count is an Integer used as a condition, so any nonzero count is True and 0 is False.
          ' When two or more children match, only the one at index 0 is ever returned.
          If modelRowCollection.Count Then
            Return CType(modelRowCollection(0), VERGERFBERTable.VERGERFBERRow)
          Else
            ' The child table's NewRow runs its InitRow, which sets PKEY from the row identifier;
            ' the next statement overwrites that value.
            Dim VERGERFBERRow As VERGERFBERTable.VERGERFBERRow = CType(modelTable_VERGERFBER.NewRow, VERGERFBERTable.VERGERFBERRow)

            ' Format "N" yields 32 lowercase hexadecimal digits with no hyphens or braces, giving
            ' the child a fresh key of fixed length.
            VERGERFBERRow.PKEY = System.Guid.NewGuid.ToString("N")
            ' Ties the new child to this row. If this row's PKEY is Nothing, the child's REFPKEY
            ' is Nothing as well.
            VERGERFBERRow.REFPKEY = PKEY

            ' Adds the child to its table, so later lookups through the REFPKEY index can find it
            ' instead of creating another.
            CType(modelTable_VERGERFBER, ObroFen.Data.ModelTable).AddRow(VERGERFBERRow)

            Return VERGERFBERRow
          End If
        End Get
      End Property

      ''' <summary>
      ''' The VERGERFBER code. Both the getter and the setter go through VERGERFBER_Row, so either
      ''' one adds a child row when none exists yet.
      ''' </summary>
      Public Property VERGERF() As String
        Get
          Return VERGERFBER_Row.VALUEDB
        End Get
        Set(ByVal value As String)
          ' With evaluates VERGERFBER_Row once, so the comparison and both assignments act on the
          ' same child row, and the lookup-or-create step runs only once.
          With VERGERFBER_Row
            ' Writes only when Compare.String reports a difference from VALUEDB. Example: with
            ' VALUEDB "A" and VALUE "Alpha", setting "A" changes nothing, while setting "B" makes
            ' both VALUEDB and VALUE "B".
            If Compare.String(.VALUEDB, value) = False Then
              .VALUEDB = value
              ' VALUE is also set to the raw code, so any description stored there earlier is
              ' replaced until something writes VALUE again.
              .VALUE = value
            End If
          End With
        End Set
      End Property

      ''' <summary>
      ''' The description half of the VERGERFBER pair: it returns VALUE, which the VERGERF setter
      ''' fills with the code itself, and like the code it creates the child row when none exists.
      ''' </summary>
      Public ReadOnly Property VERGERF_DESC() As String
        Get
          Return VERGERFBER_Row.VALUE
        End Get
      End Property

      ''' <summary>
      ''' Get-or-create access to the VERGARTBER child, following the same steps as VERGERFBER_Row
      ''' but against VERGARTBERTable.
      ''' </summary>
      Public ReadOnly Property VERGARTBER_Row() As VERGARTBERTable.VERGARTBERRow
        Get
          Dim modelTable_VERGARTBER As VERGARTBERTable = CType(GetSafeChildTableProperties("VERGARTBER"), VERGARTBERTable)
          ' The REFPKEY index of VERGARTBERTable, queried with this row's PKEY.
          Dim modelRowCollection As ModelRowCollection = CType(modelTable_VERGARTBER, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {modelTable_VERGARTBER.REFPKEYColumn}).Rows(PKEY)

          ' Zero matches leads to creation; otherwise the first match is used, even when there are
          ' several.
          If modelRowCollection.Count Then
            Return CType(modelRowCollection(0), VERGARTBERTable.VERGARTBERRow)
          Else
            Dim VERGARTBERRow As VERGARTBERTable.VERGARTBERRow = CType(modelTable_VERGARTBER.NewRow, VERGARTBERTable.VERGARTBERRow)

            ' A new GUID key in format "N" replaces the identifier that InitRow set.
            VERGARTBERRow.PKEY = System.Guid.NewGuid.ToString("N")
            VERGARTBERRow.REFPKEY = PKEY

            ' Once added, this child is found through REFPKEY on later reads.
            CType(modelTable_VERGARTBER, ObroFen.Data.ModelTable).AddRow(VERGARTBERRow)

            Return VERGARTBERRow
          End If
        End Get
      End Property

      ''' <summary>
      ''' The VERGART code; reading it can add a VERGARTBER child just as writing can.
      ''' </summary>
      Public Property VERGART() As String
        Get
          Return VERGARTBER_Row.VALUEDB
        End Get
        Set(ByVal value As String)
          With VERGARTBER_Row
            ' Example: VALUEDB Nothing and value "X": if Compare.String reports a difference, both
            ' columns become "X"; repeating the same call then writes nothing.
            If Compare.String(.VALUEDB, value) = False Then
              .VALUEDB = value
              .VALUE = value
            End If
          End With
        End Set
      End Property

      ''' <summary>
      ''' Description of the VERGART pair, read from VALUE of the same child row.
      ''' </summary>
      Public ReadOnly Property VERGART_DESC() As String
        Get
          Return VERGARTBER_Row.VALUE
        End Get
      End Property

      ''' <summary>
      ''' Get-or-create access to the VERGBETEILNBER child, keyed by REFPKEY = PKEY like its
      ''' siblings.
      ''' </summary>
      Public ReadOnly Property VERGBETEILNBER_Row() As VERGBETEILNBERTable.VERGBETEILNBERRow
        Get
          Dim modelTable_VERGBETEILNBER As VERGBETEILNBERTable = CType(GetSafeChildTableProperties("VERGBETEILNBER"), VERGBETEILNBERTable)
          Dim modelRowCollection As ModelRowCollection = CType(modelTable_VERGBETEILNBER, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {modelTable_VERGBETEILNBER.REFPKEYColumn}).Rows(PKEY)

          ' With several matching children, only index 0 is returned, so a duplicate added
          ' elsewhere is never reached through this property.
          If modelRowCollection.Count Then
            Return CType(modelRowCollection(0), VERGBETEILNBERTable.VERGBETEILNBERRow)
          Else
            Dim VERGBETEILNBERRow As VERGBETEILNBERTable.VERGBETEILNBERRow = CType(modelTable_VERGBETEILNBER.NewRow, VERGBETEILNBERTable.VERGBETEILNBERRow)

            ' Fresh 32-digit hexadecimal key for the new child row.
            VERGBETEILNBERRow.PKEY = System.Guid.NewGuid.ToString("N")
            ' The new child is linked back to this row's current PKEY.
            VERGBETEILNBERRow.REFPKEY = PKEY

            CType(modelTable_VERGBETEILNBER, ObroFen.Data.ModelTable).AddRow(VERGBETEILNBERRow)

            Return VERGBETEILNBERRow
          End If
        End Get
      End Property

      ''' <summary>
      ''' The VERGBETEILN code, stored in VALUEDB of the VERGBETEILNBER child.
      ''' </summary>
      Public Property VERGBETEILN() As String
        Get
          Return VERGBETEILNBER_Row.VALUEDB
        End Get
        Set(ByVal value As String)
          With VERGBETEILNBER_Row
            If Compare.String(.VALUEDB, value) = False Then
              ' VALUEDB and VALUE are written together, so right after a change both hold the same
              ' string.
              .VALUEDB = value
              .VALUE = value
            End If
          End With
        End Set
      End Property

      ''' <summary>
      ''' Description of the VERGBETEILN pair; equals the code whenever the last write came through
      ''' the VERGBETEILN setter.
      ''' </summary>
      Public ReadOnly Property VERGBETEILN_DESC() As String
        Get
          Return VERGBETEILNBER_Row.VALUE
        End Get
      End Property

      ''' <summary>
      ''' Get-or-create access to the VERGANTEILABER child.
      ''' </summary>
      Public ReadOnly Property VERGANTEILABER_Row() As VERGANTEILABERTable.VERGANTEILABERRow
        Get
          Dim modelTable_VERGANTEILABER As VERGANTEILABERTable = CType(GetSafeChildTableProperties("VERGANTEILABER"), VERGANTEILABERTable)
          Dim modelRowCollection As ModelRowCollection = CType(modelTable_VERGANTEILABER, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {modelTable_VERGANTEILABER.REFPKEYColumn}).Rows(PKEY)

          ' A zero count falls to the Else branch, which builds and adds the child.
          If modelRowCollection.Count Then
            Return CType(modelRowCollection(0), VERGANTEILABERTable.VERGANTEILABERRow)
          Else
            Dim VERGANTEILABERRow As VERGANTEILABERTable.VERGANTEILABERRow = CType(modelTable_VERGANTEILABER.NewRow, VERGANTEILABERTable.VERGANTEILABERRow)

            ' The GUID key is set before AddRow, so the row enters the table already carrying its
            ' final key.
            VERGANTEILABERRow.PKEY = System.Guid.NewGuid.ToString("N")
            VERGANTEILABERRow.REFPKEY = PKEY

            CType(modelTable_VERGANTEILABER, ObroFen.Data.ModelTable).AddRow(VERGANTEILABERRow)

            Return VERGANTEILABERRow
          End If
        End Get
      End Property

      ''' <summary>
      ''' The VERGANTEILA code, read from and written to VALUEDB of the VERGANTEILABER child.
      ''' </summary>
      Public Property VERGANTEILA() As String
        Get
          Return VERGANTEILABER_Row.VALUEDB
        End Get
        Set(ByVal value As String)
          With VERGANTEILABER_Row
            ' The unchanged case skips both writes, so VALUE keeps whatever description it already
            ' held.
            If Compare.String(.VALUEDB, value) = False Then
              .VALUEDB = value
              .VALUE = value
            End If
          End With
        End Set
      End Property

      ''' <summary>
      ''' Description of the VERGANTEILA pair, taken from VALUE.
      ''' </summary>
      Public ReadOnly Property VERGANTEILA_DESC() As String
        Get
          Return VERGANTEILABER_Row.VALUE
        End Get
      End Property

      ''' <summary>
      ''' Get-or-create access to the VERGGEZAHLTBER child.
      ''' </summary>
      Public ReadOnly Property VERGGEZAHLTBER_Row() As VERGGEZAHLTBERTable.VERGGEZAHLTBERRow
        Get
          Dim modelTable_VERGGEZAHLTBER As VERGGEZAHLTBERTable = CType(GetSafeChildTableProperties("VERGGEZAHLTBER"), VERGGEZAHLTBERTable)
          Dim modelRowCollection As ModelRowCollection = CType(modelTable_VERGGEZAHLTBER, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {modelTable_VERGGEZAHLTBER.REFPKEYColumn}).Rows(PKEY)

          ' Nonzero count returns the first existing child; zero creates one.
          If modelRowCollection.Count Then
            Return CType(modelRowCollection(0), VERGGEZAHLTBERTable.VERGGEZAHLTBERRow)
          Else
            Dim VERGGEZAHLTBERRow As VERGGEZAHLTBERTable.VERGGEZAHLTBERRow = CType(modelTable_VERGGEZAHLTBER.NewRow, VERGGEZAHLTBERTable.VERGGEZAHLTBERRow)

            VERGGEZAHLTBERRow.PKEY = System.Guid.NewGuid.ToString("N")
            ' REFPKEY receives this row's PKEY, which is what the index lookup above matches on.
            VERGGEZAHLTBERRow.REFPKEY = PKEY

            CType(modelTable_VERGGEZAHLTBER, ObroFen.Data.ModelTable).AddRow(VERGGEZAHLTBERRow)

            Return VERGGEZAHLTBERRow
          End If
        End Get
      End Property

      ''' <summary>
      ''' The VERGGEZAHLT code in VALUEDB of the VERGGEZAHLTBER child.
      ''' </summary>
      Public Property VERGGEZAHLT() As String
        Get
          Return VERGGEZAHLTBER_Row.VALUEDB
        End Get
        Set(ByVal value As String)
          With VERGGEZAHLTBER_Row
            ' Example: VALUEDB "J" and a new value "N" differ, so both VALUEDB and VALUE become
            ' "N".
            If Compare.String(.VALUEDB, value) = False Then
              .VALUEDB = value
              .VALUE = value
            End If
          End With
        End Set
      End Property

      ''' <summary>
      ''' Description of the VERGGEZAHLT pair, read from VALUE.
      ''' </summary>
      Public ReadOnly Property VERGGEZAHLT_DESC() As String
        Get
          Return VERGGEZAHLTBER_Row.VALUE
        End Get
      End Property

      ''' <summary>
      ''' Get-or-create access to the VERGZAHLBETRBER child, the last of the six.
      ''' </summary>
      Public ReadOnly Property VERGZAHLBETRBER_Row() As VERGZAHLBETRBERTable.VERGZAHLBETRBERRow
        Get
          Dim modelTable_VERGZAHLBETRBER As VERGZAHLBETRBERTable = CType(GetSafeChildTableProperties("VERGZAHLBETRBER"), VERGZAHLBETRBERTable)
          Dim modelRowCollection As ModelRowCollection = CType(modelTable_VERGZAHLBETRBER, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {modelTable_VERGZAHLBETRBER.REFPKEYColumn}).Rows(PKEY)

          ' Same branch rule as the other five accessors: first match, or a newly created child.
          If modelRowCollection.Count Then
            Return CType(modelRowCollection(0), VERGZAHLBETRBERTable.VERGZAHLBETRBERRow)
          Else
            Dim VERGZAHLBETRBERRow As VERGZAHLBETRBERTable.VERGZAHLBETRBERRow = CType(modelTable_VERGZAHLBETRBER.NewRow, VERGZAHLBETRBERTable.VERGZAHLBETRBERRow)

            VERGZAHLBETRBERRow.PKEY = System.Guid.NewGuid.ToString("N")
            VERGZAHLBETRBERRow.REFPKEY = PKEY

            ' Adds the child to VERGZAHLBETRBERTable, after which the REFPKEY lookup can find it.
            CType(modelTable_VERGZAHLBETRBER, ObroFen.Data.ModelTable).AddRow(VERGZAHLBETRBERRow)

            Return VERGZAHLBETRBERRow
          End If
        End Get
      End Property

      ''' <summary>
      ''' The VERGZAHLBETR code. It is typed as String like the others, so any formatting of its
      ''' value is left to the caller.
      ''' </summary>
      Public Property VERGZAHLBETR() As String
        Get
          Return VERGZAHLBETRBER_Row.VALUEDB
        End Get
        Set(ByVal value As String)
          With VERGZAHLBETRBER_Row
            ' Writes happen only on a difference by Compare.String; an equal value leaves the
            ' child untouched.
            If Compare.String(.VALUEDB, value) = False Then
              .VALUEDB = value
              .VALUE = value
            End If
          End With
        End Set
      End Property

      ''' <summary>
      ''' Description of the VERGZAHLBETR pair, read from VALUE of the same child.
      ''' </summary>
      Public ReadOnly Property VERGZAHLBETR_DESC() As String
        Get
          Return VERGZAHLBETRBER_Row.VALUE
        End Get
      End Property
    End Class
#End Region

  End Class
#End Region

#Region "VERGERFBERTable"
  Partial Public Class VERGERFBERTable
    Inherits ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' Key of a VERGERFBER row. InitRow seeds it from the row identifier, but rows created by
    ''' BV_VERGUETUNGRow.VERGERFBER_Row overwrite it with a GUID string.
    ''' </summary>
    Public ReadOnly PKEYColumn As ModelColumn(Of String)
    ''' <summary>
    ''' Holds the PKEY of the BV_VERGUETUNG row that owns this child. The parent looks children up
    ''' through an index on this column, and the relation joins on it.
    ''' </summary>
    Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
    ''' <summary>
    ''' Integer column with default 0; no code in this class assigns it.
    ''' </summary>
    Public ReadOnly IDXColumn As ModelColumn(Of Int32)
    ''' <summary>
    ''' Description value; the parent row reads it as VERGERF_DESC, and the VERGERF setter
    ''' overwrites it with the code.
    ''' </summary>
    Public ReadOnly VALUEColumn As ModelColumn(Of String)
    ''' <summary>
    ''' String columns with default Nothing that are passed through to the view unchanged and are
    ''' not read elsewhere in this class.
    ''' </summary>
    Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
    Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
    Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
    ''' <summary>
    ''' Code value; the parent row reads it as VERGERF and compares against it before writing.
    ''' </summary>
    Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

    ''' <summary>
    ''' Parameterless constructor used by Clone; it builds the eight columns and passes no parent
    ''' table.
    ''' </summary>
    Protected Sub New()
      MyBase.New("VERGERFBER")

      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
      IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
      VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
      VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
      VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

      AddColumns()

      InitClass()
    End Sub

    ''' <summary>
    ''' Constructor called from BV_VERGUETUNGTable.CreateChildTables with the parent table, under
    ''' the name "VERGERFBER" that the parent's relations and the view's _tables lookup both use.
    ''' </summary>
    Public Sub New(ByVal parentTable As BV_VERGUETUNGTable)
      MyBase.New("VERGERFBER", parentTable)

      ' The eight column definitions repeat those of the other constructor, because ReadOnly
      ' fields can only be assigned in a constructor.
      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
      IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
      VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
      VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
      VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

      ' Columns are added only after all eight fields exist.
      AddColumns()

      InitClass()
    End Sub

    ''' <summary>
    ''' The clone is built from the parameterless constructor, so it has its columns but no parent
    ''' table before InitClone runs.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New VERGERFBERTable)
    End Function

    ''' <summary>
    ''' Fixes the column order: PKEY, REFPKEY, IDX, then the five value columns in the same order
    ''' the view uses for its groups.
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
    ''' Sets the primary key to the row identifier on every new row. The parent's get-or-create
    ''' accessor then replaces it with a GUID before adding the row.
    ''' </summary>
    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result.Item(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    ''' <summary>
    ''' Returns an initialized but not yet added VERGERFBERRow; the parent accessor adds it with
    ''' AddRow.
    ''' </summary>
    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New VERGERFBERRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(VERGERFBERRow)
      End Get
    End Property

    ''' <summary>
    ''' Marks this table as a child kind, unlike its parent, which reports BV.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.CHILD
      End Get
    End Property

#Region "VERGERFBERRow"
    ''' <summary>
    ''' Typed row of VERGERFBERTable. Each property casts _container to VERGERFBERTable, so the row
    ''' must belong to such a table or the cast throws InvalidCastException.
    ''' </summary>
    Public Class VERGERFBERRow
      Inherits ObroFen.Data.ModelRow

      Public Sub New(ByVal table As VERGERFBERTable)
        MyBase.New(table)
      End Sub

      Public Property PKEY() As String
        Get
          Return [Get](Of String)(CType(_container, VERGERFBERTable).PKEYColumn)
        End Get
        Set(ByVal [value] As String)
          [Set](CType(_container, VERGERFBERTable).PKEYColumn, [value])
        End Set
      End Property

      ''' <summary>
      ''' The link to the owning parent row, written once by the parent accessor when it creates
      ''' this row.
      ''' </summary>
      Public Property REFPKEY() As String
        Get
          Return [Get](Of String)(CType(_container, VERGERFBERTable).REFPKEYColumn)
        End Get
        Set(ByVal [value] As String)
          [Set](CType(_container, VERGERFBERTable).REFPKEYColumn, [value])
        End Set
      End Property

      Public Property IDX() As Int32
        Get
          Return [Get](Of Int32)(CType(_container, VERGERFBERTable).IDXColumn)
        End Get
        Set(ByVal [value] As Int32)
          [Set](CType(_container, VERGERFBERTable).IDXColumn, [value])
        End Set
      End Property

      ''' <summary>
      ''' Read as the description, and overwritten with the code by the parent's VERGERF setter.
      ''' </summary>
      Public Property VALUE() As String
        Get
          Return [Get](Of String)(CType(_container, VERGERFBERTable).VALUEColumn)
        End Get
        Set(ByVal [value] As String)
          [Set](CType(_container, VERGERFBERTable).VALUEColumn, [value])
        End Set
      End Property

      Public Property VALUEFIC() As String
        Get
          Return [Get](Of String)(CType(_container, VERGERFBERTable).VALUEFICColumn)
        End Get
        Set(ByVal [value] As String)
          [Set](CType(_container, VERGERFBERTable).VALUEFICColumn, [value])
        End Set
      End Property

      Public Property VALUEQMODE() As String
        Get
          Return [Get](Of String)(CType(_container, VERGERFBERTable).VALUEQMODEColumn)
        End Get
        Set(ByVal [value] As String)
          [Set](CType(_container, VERGERFBERTable).VALUEQMODEColumn, [value])
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM() As String
        Get
          Return [Get](Of String)(CType(_container, VERGERFBERTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal [value] As String)
          [Set](CType(_container, VERGERFBERTable).VALUEINFOCONDPARAMColumn, [value])
        End Set
      End Property

      ''' <summary>
      ''' Read as the code by the parent's VERGERF getter, and compared by its setter before any
      ''' write.
      ''' </summary>
      Public Property VALUEDB() As String
        Get
          Return [Get](Of String)(CType(_container, VERGERFBERTable).VALUEDBColumn)
        End Get
        Set(ByVal [value] As String)
          [Set](CType(_container, VERGERFBERTable).VALUEDBColumn, [value])
        End Set
      End Property
    End Class
#End Region

  End Class
#End Region

#Region "VERGARTBERTable"
  Partial Public Class VERGARTBERTable
    Inherits ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' VERGARTBERTable has the same eight columns as VERGERFBERTable; the parent reaches it through
    ''' VERGARTBER_Row.
    ''' </summary>
    Public ReadOnly PKEYColumn As ModelColumn(Of String)
    Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
    Public ReadOnly IDXColumn As ModelColumn(Of Int32)
    Public ReadOnly VALUEColumn As ModelColumn(Of String)
    Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
    Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
    Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
    Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

    ''' <summary>
    ''' Parameterless constructor used by Clone; no parent table is passed.
    ''' </summary>
    Protected Sub New()
      MyBase.New("VERGARTBER")

      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
      IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
      VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
      VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
      VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

      AddColumns()

      InitClass()
    End Sub

    ''' <summary>
    ''' Called from the parent's CreateChildTables; the name "VERGARTBER" must match the parent's
    ''' relation and the view's _tables key.
    ''' </summary>
    Public Sub New(ByVal parentTable As BV_VERGUETUNGTable)
      MyBase.New("VERGARTBER", parentTable)

      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
      IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
      VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
      VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
      VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

      ' The eight fields are assigned before they are added.
      AddColumns()

      InitClass()
    End Sub

    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New VERGARTBERTable)
    End Function

    ''' <summary>
    ''' Column order matches that of the other child tables, which keeps the five value columns in
    ''' the same order the view uses.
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
    ''' Seeds PKEY from the row identifier; the parent's accessor replaces it with a GUID.
    ''' </summary>
    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result.Item(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New VERGARTBERRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(VERGARTBERRow)
      End Get
    End Property

    ''' <summary>
    ''' Reports CHILD, like the other five child tables.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.CHILD
      End Get
    End Property

#Region "VERGARTBERRow"
    ''' <summary>
    ''' Typed row of VERGARTBERTable; every property casts _container to VERGARTBERTable.
    ''' </summary>
    Public Class VERGARTBERRow
      Inherits ObroFen.Data.ModelRow

      Public Sub New(ByVal table As VERGARTBERTable)
        MyBase.New(table)
      End Sub

      Public Property PKEY() As String
        Get
          Return [Get](Of String)(CType(_container, VERGARTBERTable).PKEYColumn)
        End Get
        Set(ByVal [value] As String)
          [Set](CType(_container, VERGARTBERTable).PKEYColumn, [value])
        End Set
      End Property

      Public Property REFPKEY() As String
        Get
          Return [Get](Of String)(CType(_container, VERGARTBERTable).REFPKEYColumn)
        End Get
        Set(ByVal [value] As String)
          [Set](CType(_container, VERGARTBERTable).REFPKEYColumn, [value])
        End Set
      End Property

      Public Property IDX() As Int32
        Get
          Return [Get](Of Int32)(CType(_container, VERGARTBERTable).IDXColumn)
        End Get
        Set(ByVal [value] As Int32)
          [Set](CType(_container, VERGARTBERTable).IDXColumn, [value])
        End Set
      End Property

      Public Property VALUE() As String
        Get
          Return [Get](Of String)(CType(_container, VERGARTBERTable).VALUEColumn)
        End Get
        Set(ByVal [value] As String)
          [Set](CType(_container, VERGARTBERTable).VALUEColumn, [value])
        End Set
      End Property

      Public Property VALUEFIC() As String
        Get
          Return [Get](Of String)(CType(_container, VERGARTBERTable).VALUEFICColumn)
        End Get
        Set(ByVal [value] As String)
          [Set](CType(_container, VERGARTBERTable).VALUEFICColumn, [value])
        End Set
      End Property

      Public Property VALUEQMODE() As String
        Get
          Return [Get](Of String)(CType(_container, VERGARTBERTable).VALUEQMODEColumn)
        End Get
        Set(ByVal [value] As String)
          [Set](CType(_container, VERGARTBERTable).VALUEQMODEColumn, [value])
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM() As String
        Get
          Return [Get](Of String)(CType(_container, VERGARTBERTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal [value] As String)
          [Set](CType(_container, VERGARTBERTable).VALUEINFOCONDPARAMColumn, [value])
        End Set
      End Property

      ''' <summary>
      ''' The code column read by the parent's VERGART property.
      ''' </summary>
      Public Property VALUEDB() As String
        Get
          Return [Get](Of String)(CType(_container, VERGARTBERTable).VALUEDBColumn)
        End Get
        Set(ByVal [value] As String)
          [Set](CType(_container, VERGARTBERTable).VALUEDBColumn, [value])
        End Set
      End Property
    End Class
#End Region

  End Class
#End Region

#Region "VERGBETEILNBERTable"
  Partial Public Class VERGBETEILNBERTable
    Inherits ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' VERGBETEILNBERTable uses the shared eight-column child layout; its parent accessor is
    ''' VERGBETEILNBER_Row.
    ''' </summary>
    Public ReadOnly PKEYColumn As ModelColumn(Of String)
    Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
    Public ReadOnly IDXColumn As ModelColumn(Of Int32)
    Public ReadOnly VALUEColumn As ModelColumn(Of String)
    Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
    Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
    Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
    Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

    Protected Sub New()
      MyBase.New("VERGBETEILNBER")

      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
      IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
      VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
      VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
      VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

      AddColumns()

      InitClass()
    End Sub

    ''' <summary>
    ''' Constructor used by CreateChildTables, under the name "VERGBETEILNBER".
    ''' </summary>
    Public Sub New(ByVal parentTable As BV_VERGUETUNGTable)
      MyBase.New("VERGBETEILNBER", parentTable)

      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
      IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
      VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
      VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
      VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

      AddColumns()

      InitClass()
    End Sub

    ''' <summary>
    ''' The clone starts from the parameterless constructor, without a parent table.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New VERGBETEILNBERTable)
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
    ''' Gives each new row a key from its row identifier until the parent accessor overwrites it.
    ''' </summary>
    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result.Item(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New VERGBETEILNBERRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(VERGBETEILNBERRow)
      End Get
    End Property

    Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.CHILD
      End Get
    End Property

#Region "VERGBETEILNBERRow"
    ''' <summary>
    ''' Typed row of VERGBETEILNBERTable; each property casts _container to VERGBETEILNBERTable.
    ''' </summary>
    Public Class VERGBETEILNBERRow
      Inherits ObroFen.Data.ModelRow

      Public Sub New(ByVal table As VERGBETEILNBERTable)
        MyBase.New(table)
      End Sub

      Public Property PKEY() As String
        Get
          Return [Get](Of String)(CType(_container, VERGBETEILNBERTable).PKEYColumn)
        End Get
        Set(ByVal [value] As String)
          [Set](CType(_container, VERGBETEILNBERTable).PKEYColumn, [value])
        End Set
      End Property

      Public Property REFPKEY() As String
        Get
          Return [Get](Of String)(CType(_container, VERGBETEILNBERTable).REFPKEYColumn)
        End Get
        Set(ByVal [value] As String)
          [Set](CType(_container, VERGBETEILNBERTable).REFPKEYColumn, [value])
        End Set
      End Property

      Public Property IDX() As Int32
        Get
          Return [Get](Of Int32)(CType(_container, VERGBETEILNBERTable).IDXColumn)
        End Get
        Set(ByVal [value] As Int32)
          [Set](CType(_container, VERGBETEILNBERTable).IDXColumn, [value])
        End Set
      End Property

      ''' <summary>
      ''' Holds the description that the parent exposes as VERGBETEILN_DESC.
      ''' </summary>
      Public Property VALUE() As String
        Get
          Return [Get](Of String)(CType(_container, VERGBETEILNBERTable).VALUEColumn)
        End Get
        Set(ByVal [value] As String)
          [Set](CType(_container, VERGBETEILNBERTable).VALUEColumn, [value])
        End Set
      End Property

      Public Property VALUEFIC() As String
        Get
          Return [Get](Of String)(CType(_container, VERGBETEILNBERTable).VALUEFICColumn)
        End Get
        Set(ByVal [value] As String)
          [Set](CType(_container, VERGBETEILNBERTable).VALUEFICColumn, [value])
        End Set
      End Property

      Public Property VALUEQMODE() As String
        Get
          Return [Get](Of String)(CType(_container, VERGBETEILNBERTable).VALUEQMODEColumn)
        End Get
        Set(ByVal [value] As String)
          [Set](CType(_container, VERGBETEILNBERTable).VALUEQMODEColumn, [value])
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM() As String
        Get
          Return [Get](Of String)(CType(_container, VERGBETEILNBERTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal [value] As String)
          [Set](CType(_container, VERGBETEILNBERTable).VALUEINFOCONDPARAMColumn, [value])
        End Set
      End Property

      ''' <summary>
      ''' Holds the code that the parent exposes as VERGBETEILN.
      ''' </summary>
      Public Property VALUEDB() As String
        Get
          Return [Get](Of String)(CType(_container, VERGBETEILNBERTable).VALUEDBColumn)
        End Get
        Set(ByVal [value] As String)
          [Set](CType(_container, VERGBETEILNBERTable).VALUEDBColumn, [value])
        End Set
      End Property
    End Class
#End Region

  End Class
#End Region

#Region "VERGANTEILABERTable"
  Partial Public Class VERGANTEILABERTable
    Inherits ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' VERGANTEILABERTable uses the shared child layout; the parent reaches it through
    ''' VERGANTEILABER_Row.
    ''' </summary>
    Public ReadOnly PKEYColumn As ModelColumn(Of String)
    Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
    Public ReadOnly IDXColumn As ModelColumn(Of Int32)
    Public ReadOnly VALUEColumn As ModelColumn(Of String)
    Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
    Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
    Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
    Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

    Protected Sub New()
      MyBase.New("VERGANTEILABER")

      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
      IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
      VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
      VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
      VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

      AddColumns()

      InitClass()
    End Sub

    ''' <summary>
    ''' Constructor used by CreateChildTables, under the name "VERGANTEILABER".
    ''' </summary>
    Public Sub New(ByVal parentTable As BV_VERGUETUNGTable)
      MyBase.New("VERGANTEILABER", parentTable)

      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
      IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
      VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
      VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
      VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

      AddColumns()

      InitClass()
    End Sub

    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New VERGANTEILABERTable)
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
    ''' Row identifier as the initial key, replaced by a GUID when the parent accessor creates the
    ''' row.
    ''' </summary>
    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result.Item(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New VERGANTEILABERRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(VERGANTEILABERRow)
      End Get
    End Property

    Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.CHILD
      End Get
    End Property

#Region "VERGANTEILABERRow"
    ''' <summary>
    ''' Typed row of VERGANTEILABERTable; its properties cast _container to VERGANTEILABERTable.
    ''' </summary>
    Public Class VERGANTEILABERRow
      Inherits ObroFen.Data.ModelRow

      Public Sub New(ByVal table As VERGANTEILABERTable)
        MyBase.New(table)
      End Sub

      Public Property PKEY() As String
        Get
          Return [Get](Of String)(CType(_container, VERGANTEILABERTable).PKEYColumn)
        End Get
        Set(ByVal [value] As String)
          [Set](CType(_container, VERGANTEILABERTable).PKEYColumn, [value])
        End Set
      End Property

      Public Property REFPKEY() As String
        Get
          Return [Get](Of String)(CType(_container, VERGANTEILABERTable).REFPKEYColumn)
        End Get
        Set(ByVal [value] As String)
          [Set](CType(_container, VERGANTEILABERTable).REFPKEYColumn, [value])
        End Set
      End Property

      Public Property IDX() As Int32
        Get
          Return [Get](Of Int32)(CType(_container, VERGANTEILABERTable).IDXColumn)
        End Get
        Set(ByVal [value] As Int32)
          [Set](CType(_container, VERGANTEILABERTable).IDXColumn, [value])
        End Set
      End Property

      Public Property VALUE() As String
        Get
          Return [Get](Of String)(CType(_container, VERGANTEILABERTable).VALUEColumn)
        End Get
        Set(ByVal [value] As String)
          [Set](CType(_container, VERGANTEILABERTable).VALUEColumn, [value])
        End Set
      End Property

      Public Property VALUEFIC() As String
        Get
          Return [Get](Of String)(CType(_container, VERGANTEILABERTable).VALUEFICColumn)
        End Get
        Set(ByVal [value] As String)
          [Set](CType(_container, VERGANTEILABERTable).VALUEFICColumn, [value])
        End Set
      End Property

      Public Property VALUEQMODE() As String
        Get
          Return [Get](Of String)(CType(_container, VERGANTEILABERTable).VALUEQMODEColumn)
        End Get
        Set(ByVal [value] As String)
          [Set](CType(_container, VERGANTEILABERTable).VALUEQMODEColumn, [value])
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM() As String
        Get
          Return [Get](Of String)(CType(_container, VERGANTEILABERTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal [value] As String)
          [Set](CType(_container, VERGANTEILABERTable).VALUEINFOCONDPARAMColumn, [value])
        End Set
      End Property

      ''' <summary>
      ''' The code column behind the parent's VERGANTEILA property.
      ''' </summary>
      Public Property VALUEDB() As String
        Get
          Return [Get](Of String)(CType(_container, VERGANTEILABERTable).VALUEDBColumn)
        End Get
        Set(ByVal [value] As String)
          [Set](CType(_container, VERGANTEILABERTable).VALUEDBColumn, [value])
        End Set
      End Property
    End Class
#End Region

  End Class
#End Region

#Region "VERGGEZAHLTBERTable"
  Partial Public Class VERGGEZAHLTBERTable
    Inherits ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' VERGGEZAHLTBERTable uses the shared child layout; the parent reaches it through
    ''' VERGGEZAHLTBER_Row.
    ''' </summary>
    Public ReadOnly PKEYColumn As ModelColumn(Of String)
    Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
    Public ReadOnly IDXColumn As ModelColumn(Of Int32)
    Public ReadOnly VALUEColumn As ModelColumn(Of String)
    Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
    Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
    Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
    Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

    Protected Sub New()
      MyBase.New("VERGGEZAHLTBER")

      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
      IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
      VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
      VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
      VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

      AddColumns()

      InitClass()
    End Sub

    ''' <summary>
    ''' Constructor used by CreateChildTables, under the name "VERGGEZAHLTBER".
    ''' </summary>
    Public Sub New(ByVal parentTable As BV_VERGUETUNGTable)
      MyBase.New("VERGGEZAHLTBER", parentTable)

      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
      IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
      VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
      VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
      VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

      AddColumns()

      InitClass()
    End Sub

    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New VERGGEZAHLTBERTable)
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
    ''' Initial key from the row identifier, overwritten by the parent accessor.
    ''' </summary>
    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result.Item(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New VERGGEZAHLTBERRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(VERGGEZAHLTBERRow)
      End Get
    End Property

    Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.CHILD
      End Get
    End Property

#Region "VERGGEZAHLTBERRow"
    ''' <summary>
    ''' Typed row of VERGGEZAHLTBERTable; its properties cast _container to VERGGEZAHLTBERTable.
    ''' </summary>
    Public Class VERGGEZAHLTBERRow
      Inherits ObroFen.Data.ModelRow

      Public Sub New(ByVal table As VERGGEZAHLTBERTable)
        MyBase.New(table)
      End Sub

      Public Property PKEY() As String
        Get
          Return [Get](Of String)(CType(_container, VERGGEZAHLTBERTable).PKEYColumn)
        End Get
        Set(ByVal [value] As String)
          [Set](CType(_container, VERGGEZAHLTBERTable).PKEYColumn, [value])
        End Set
      End Property

      Public Property REFPKEY() As String
        Get
          Return [Get](Of String)(CType(_container, VERGGEZAHLTBERTable).REFPKEYColumn)
        End Get
        Set(ByVal [value] As String)
          [Set](CType(_container, VERGGEZAHLTBERTable).REFPKEYColumn, [value])
        End Set
      End Property

      Public Property IDX() As Int32
        Get
          Return [Get](Of Int32)(CType(_container, VERGGEZAHLTBERTable).IDXColumn)
        End Get
        Set(ByVal [value] As Int32)
          [Set](CType(_container, VERGGEZAHLTBERTable).IDXColumn, [value])
        End Set
      End Property

      Public Property VALUE() As String
        Get
          Return [Get](Of String)(CType(_container, VERGGEZAHLTBERTable).VALUEColumn)
        End Get
        Set(ByVal [value] As String)
          [Set](CType(_container, VERGGEZAHLTBERTable).VALUEColumn, [value])
        End Set
      End Property

      Public Property VALUEFIC() As String
        Get
          Return [Get](Of String)(CType(_container, VERGGEZAHLTBERTable).VALUEFICColumn)
        End Get
        Set(ByVal [value] As String)
          [Set](CType(_container, VERGGEZAHLTBERTable).VALUEFICColumn, [value])
        End Set
      End Property

      Public Property VALUEQMODE() As String
        Get
          Return [Get](Of String)(CType(_container, VERGGEZAHLTBERTable).VALUEQMODEColumn)
        End Get
        Set(ByVal [value] As String)
          [Set](CType(_container, VERGGEZAHLTBERTable).VALUEQMODEColumn, [value])
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM() As String
        Get
          Return [Get](Of String)(CType(_container, VERGGEZAHLTBERTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal [value] As String)
          [Set](CType(_container, VERGGEZAHLTBERTable).VALUEINFOCONDPARAMColumn, [value])
        End Set
      End Property

      ''' <summary>
      ''' The code column behind the parent's VERGGEZAHLT property.
      ''' </summary>
      Public Property VALUEDB() As String
        Get
          Return [Get](Of String)(CType(_container, VERGGEZAHLTBERTable).VALUEDBColumn)
        End Get
        Set(ByVal [value] As String)
          [Set](CType(_container, VERGGEZAHLTBERTable).VALUEDBColumn, [value])
        End Set
      End Property
    End Class
#End Region

  End Class
#End Region

#Region "VERGZAHLBETRBERTable"
  Partial Public Class VERGZAHLBETRBERTable
    Inherits ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' VERGZAHLBETRBERTable, the sixth child, uses the same eight columns as the other five.
    ''' </summary>
    Public ReadOnly PKEYColumn As ModelColumn(Of String)
    Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
    Public ReadOnly IDXColumn As ModelColumn(Of Int32)
    Public ReadOnly VALUEColumn As ModelColumn(Of String)
    Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
    Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
    Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
    Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

    Protected Sub New()
      MyBase.New("VERGZAHLBETRBER")

      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
      IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
      VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
      VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
      VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

      AddColumns()

      InitClass()
    End Sub

    ''' <summary>
    ''' Constructor used by CreateChildTables, under the name "VERGZAHLBETRBER".
    ''' </summary>
    Public Sub New(ByVal parentTable As BV_VERGUETUNGTable)
      MyBase.New("VERGZAHLBETRBER", parentTable)

      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
      IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
      VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
      VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
      VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

      AddColumns()

      InitClass()
    End Sub

    ''' <summary>
    ''' The clone starts from the parameterless constructor, without a parent table.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New VERGZAHLBETRBERTable)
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
    ''' Initial key from the row identifier, which the parent accessor replaces with a GUID.
    ''' </summary>
    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result.Item(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New VERGZAHLBETRBERRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(VERGZAHLBETRBERRow)
      End Get
    End Property

    Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.CHILD
      End Get
    End Property

#Region "VERGZAHLBETRBERRow"
    ''' <summary>
    ''' Typed row of VERGZAHLBETRBERTable; its properties cast _container to VERGZAHLBETRBERTable.
    ''' </summary>
    Public Class VERGZAHLBETRBERRow
      Inherits ObroFen.Data.ModelRow

      Public Sub New(ByVal table As VERGZAHLBETRBERTable)
        MyBase.New(table)
      End Sub

      Public Property PKEY() As String
        Get
          Return [Get](Of String)(CType(_container, VERGZAHLBETRBERTable).PKEYColumn)
        End Get
        Set(ByVal [value] As String)
          [Set](CType(_container, VERGZAHLBETRBERTable).PKEYColumn, [value])
        End Set
      End Property

      Public Property REFPKEY() As String
        Get
          Return [Get](Of String)(CType(_container, VERGZAHLBETRBERTable).REFPKEYColumn)
        End Get
        Set(ByVal [value] As String)
          [Set](CType(_container, VERGZAHLBETRBERTable).REFPKEYColumn, [value])
        End Set
      End Property

      Public Property IDX() As Int32
        Get
          Return [Get](Of Int32)(CType(_container, VERGZAHLBETRBERTable).IDXColumn)
        End Get
        Set(ByVal [value] As Int32)
          [Set](CType(_container, VERGZAHLBETRBERTable).IDXColumn, [value])
        End Set
      End Property

      Public Property VALUE() As String
        Get
          Return [Get](Of String)(CType(_container, VERGZAHLBETRBERTable).VALUEColumn)
        End Get
        Set(ByVal [value] As String)
          [Set](CType(_container, VERGZAHLBETRBERTable).VALUEColumn, [value])
        End Set
      End Property

      Public Property VALUEFIC() As String
        Get
          Return [Get](Of String)(CType(_container, VERGZAHLBETRBERTable).VALUEFICColumn)
        End Get
        Set(ByVal [value] As String)
          [Set](CType(_container, VERGZAHLBETRBERTable).VALUEFICColumn, [value])
        End Set
      End Property

      Public Property VALUEQMODE() As String
        Get
          Return [Get](Of String)(CType(_container, VERGZAHLBETRBERTable).VALUEQMODEColumn)
        End Get
        Set(ByVal [value] As String)
          [Set](CType(_container, VERGZAHLBETRBERTable).VALUEQMODEColumn, [value])
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM() As String
        Get
          Return [Get](Of String)(CType(_container, VERGZAHLBETRBERTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal [value] As String)
          [Set](CType(_container, VERGZAHLBETRBERTable).VALUEINFOCONDPARAMColumn, [value])
        End Set
      End Property

      ''' <summary>
      ''' The code column behind the parent's VERGZAHLBETR property.
      ''' </summary>
      Public Property VALUEDB() As String
        Get
          Return [Get](Of String)(CType(_container, VERGZAHLBETRBERTable).VALUEDBColumn)
        End Get
        Set(ByVal [value] As String)
          [Set](CType(_container, VERGZAHLBETRBERTable).VALUEDBColumn, [value])
        End Set
      End Property
    End Class
#End Region

  End Class
#End Region

#Region "BV_VERGUETUNGRowView"
  Partial Public Class BV_VERGUETUNGRowView
    Inherits ObroFen.Data.ModelRowView

    ''' <summary>
    ''' DisplayName labels the VALUE column as VERGERFBER_DESC, in line with the table row's
    ''' VERGERF_DESC, while the VALUEDB property further down is labelled plain VERGERFBER.
    ''' </summary>
    <System.ComponentModel.DisplayName("VERGERFBER_DESC")>
    Public Property VERGERFBER_VALUE() As String
      Get
        ' Reads through the view column that CreateColumns bound to VERGERFBERTable.VALUE.
        ' _container must be a BV_VERGUETUNGView, or the cast throws InvalidCastException.
        Return [Get](CType(_container, BV_VERGUETUNGView).VERGERFBER_VALUEColumn)
      End Get
      Set(ByVal [value] As String)
        ' Writes through the same view column. This bypasses the code-and-description pairing of
        ' the table row's setter, so VALUE and VALUEDB can diverge when written here.
        [Set](CType(_container, BV_VERGUETUNGView).VERGERFBER_VALUEColumn, [value])
      End Set
    End Property

    <System.ComponentModel.DisplayName("VERGERFBER_VALUEFIC")>
    Public Property VERGERFBER_VALUEFIC() As String
      Get
        Return [Get](CType(_container, BV_VERGUETUNGView).VERGERFBER_VALUEFICColumn)
      End Get
      Set(ByVal [value] As String)
        [Set](CType(_container, BV_VERGUETUNGView).VERGERFBER_VALUEFICColumn, [value])
      End Set
    End Property

    <System.ComponentModel.DisplayName("VERGERFBER_VALUEQMODE")>
    Public Property VERGERFBER_VALUEQMODE() As String
      Get
        Return [Get](CType(_container, BV_VERGUETUNGView).VERGERFBER_VALUEQMODEColumn)
      End Get
      Set(ByVal [value] As String)
        [Set](CType(_container, BV_VERGUETUNGView).VERGERFBER_VALUEQMODEColumn, [value])
      End Set
    End Property

    <System.ComponentModel.DisplayName("VERGERFBER_VALUEINFOCONDPARAM")>
    Public Property VERGERFBER_VALUEINFOCONDPARAM() As String
      Get
        Return [Get](CType(_container, BV_VERGUETUNGView).VERGERFBER_VALUEINFOCONDPARAMColumn)
      End Get
      Set(ByVal [value] As String)
        [Set](CType(_container, BV_VERGUETUNGView).VERGERFBER_VALUEINFOCONDPARAMColumn, [value])
      End Set
    End Property

    ''' <summary>
    ''' The code column is labelled with the bare child name; set here, it changes VALUEDB without
    ''' touching VALUE.
    ''' </summary>
    <System.ComponentModel.DisplayName("VERGERFBER")>
    Public Property VERGERFBER_VALUEDB() As String
      Get
        Return [Get](CType(_container, BV_VERGUETUNGView).VERGERFBER_VALUEDBColumn)
      End Get
      Set(ByVal [value] As String)
        [Set](CType(_container, BV_VERGUETUNGView).VERGERFBER_VALUEDBColumn, [value])
      End Set
    End Property

    ''' <summary>
    ''' The VERGARTBER group follows the same labelling rule: VALUE is shown as VERGARTBER_DESC.
    ''' </summary>
    <System.ComponentModel.DisplayName("VERGARTBER_DESC")>
    Public Property VERGARTBER_VALUE() As String
      Get
        Return [Get](CType(_container, BV_VERGUETUNGView).VERGARTBER_VALUEColumn)
      End Get
      Set(ByVal [value] As String)
        [Set](CType(_container, BV_VERGUETUNGView).VERGARTBER_VALUEColumn, [value])
      End Set
    End Property

    <System.ComponentModel.DisplayName("VERGARTBER_VALUEFIC")>
    Public Property VERGARTBER_VALUEFIC() As String
      Get
        Return [Get](CType(_container, BV_VERGUETUNGView).VERGARTBER_VALUEFICColumn)
      End Get
      Set(ByVal [value] As String)
        [Set](CType(_container, BV_VERGUETUNGView).VERGARTBER_VALUEFICColumn, [value])
      End Set
    End Property

    <System.ComponentModel.DisplayName("VERGARTBER_VALUEQMODE")>
    Public Property VERGARTBER_VALUEQMODE() As String
      Get
        Return [Get](CType(_container, BV_VERGUETUNGView).VERGARTBER_VALUEQMODEColumn)
      End Get
      Set(ByVal [value] As String)
        [Set](CType(_container, BV_VERGUETUNGView).VERGARTBER_VALUEQMODEColumn, [value])
      End Set
    End Property

    <System.ComponentModel.DisplayName("VERGARTBER_VALUEINFOCONDPARAM")>
    Public Property VERGARTBER_VALUEINFOCONDPARAM() As String
      Get
        Return [Get](CType(_container, BV_VERGUETUNGView).VERGARTBER_VALUEINFOCONDPARAMColumn)
      End Get
      Set(ByVal [value] As String)
        [Set](CType(_container, BV_VERGUETUNGView).VERGARTBER_VALUEINFOCONDPARAMColumn, [value])
      End Set
    End Property

    ''' <summary>
    ''' The VERGARTBER code column is labelled with the child name alone.
    ''' </summary>
    <System.ComponentModel.DisplayName("VERGARTBER")>
    Public Property VERGARTBER_VALUEDB() As String
      Get
        Return [Get](CType(_container, BV_VERGUETUNGView).VERGARTBER_VALUEDBColumn)
      End Get
      Set(ByVal [value] As String)
        [Set](CType(_container, BV_VERGUETUNGView).VERGARTBER_VALUEDBColumn, [value])
      End Set
    End Property

    ''' <summary>
    ''' The VERGBETEILNBER description, labelled VERGBETEILNBER_DESC.
    ''' </summary>
    <System.ComponentModel.DisplayName("VERGBETEILNBER_DESC")>
    Public Property VERGBETEILNBER_VALUE() As String
      Get
        Return [Get](CType(_container, BV_VERGUETUNGView).VERGBETEILNBER_VALUEColumn)
      End Get
      Set(ByVal [value] As String)
        [Set](CType(_container, BV_VERGUETUNGView).VERGBETEILNBER_VALUEColumn, [value])
      End Set
    End Property

    <System.ComponentModel.DisplayName("VERGBETEILNBER_VALUEFIC")>
    Public Property VERGBETEILNBER_VALUEFIC() As String
      Get
        Return [Get](CType(_container, BV_VERGUETUNGView).VERGBETEILNBER_VALUEFICColumn)
      End Get
      Set(ByVal [value] As String)
        [Set](CType(_container, BV_VERGUETUNGView).VERGBETEILNBER_VALUEFICColumn, [value])
      End Set
    End Property

    <System.ComponentModel.DisplayName("VERGBETEILNBER_VALUEQMODE")>
    Public Property VERGBETEILNBER_VALUEQMODE() As String
      Get
        Return [Get](CType(_container, BV_VERGUETUNGView).VERGBETEILNBER_VALUEQMODEColumn)
      End Get
      Set(ByVal [value] As String)
        [Set](CType(_container, BV_VERGUETUNGView).VERGBETEILNBER_VALUEQMODEColumn, [value])
      End Set
    End Property

    <System.ComponentModel.DisplayName("VERGBETEILNBER_VALUEINFOCONDPARAM")>
    Public Property VERGBETEILNBER_VALUEINFOCONDPARAM() As String
      Get
        Return [Get](CType(_container, BV_VERGUETUNGView).VERGBETEILNBER_VALUEINFOCONDPARAMColumn)
      End Get
      Set(ByVal [value] As String)
        [Set](CType(_container, BV_VERGUETUNGView).VERGBETEILNBER_VALUEINFOCONDPARAMColumn, [value])
      End Set
    End Property

    ''' <summary>
    ''' The VERGBETEILNBER code; edits here go straight to VALUEDB through the view column.
    ''' </summary>
    <System.ComponentModel.DisplayName("VERGBETEILNBER")>
    Public Property VERGBETEILNBER_VALUEDB() As String
      Get
        Return [Get](CType(_container, BV_VERGUETUNGView).VERGBETEILNBER_VALUEDBColumn)
      End Get
      Set(ByVal [value] As String)
        [Set](CType(_container, BV_VERGUETUNGView).VERGBETEILNBER_VALUEDBColumn, [value])
      End Set
    End Property

    ''' <summary>
    ''' The VERGANTEILABER description, labelled VERGANTEILABER_DESC.
    ''' </summary>
    <System.ComponentModel.DisplayName("VERGANTEILABER_DESC")>
    Public Property VERGANTEILABER_VALUE() As String
      Get
        Return [Get](CType(_container, BV_VERGUETUNGView).VERGANTEILABER_VALUEColumn)
      End Get
      Set(ByVal [value] As String)
        [Set](CType(_container, BV_VERGUETUNGView).VERGANTEILABER_VALUEColumn, [value])
      End Set
    End Property

    <System.ComponentModel.DisplayName("VERGANTEILABER_VALUEFIC")>
    Public Property VERGANTEILABER_VALUEFIC() As String
      Get
        Return [Get](CType(_container, BV_VERGUETUNGView).VERGANTEILABER_VALUEFICColumn)
      End Get
      Set(ByVal [value] As String)
        [Set](CType(_container, BV_VERGUETUNGView).VERGANTEILABER_VALUEFICColumn, [value])
      End Set
    End Property

    <System.ComponentModel.DisplayName("VERGANTEILABER_VALUEQMODE")>
    Public Property VERGANTEILABER_VALUEQMODE() As String
      Get
        Return [Get](CType(_container, BV_VERGUETUNGView).VERGANTEILABER_VALUEQMODEColumn)
      End Get
      Set(ByVal [value] As String)
        [Set](CType(_container, BV_VERGUETUNGView).VERGANTEILABER_VALUEQMODEColumn, [value])
      End Set
    End Property

    <System.ComponentModel.DisplayName("VERGANTEILABER_VALUEINFOCONDPARAM")>
    Public Property VERGANTEILABER_VALUEINFOCONDPARAM() As String
      Get
        Return [Get](CType(_container, BV_VERGUETUNGView).VERGANTEILABER_VALUEINFOCONDPARAMColumn)
      End Get
      Set(ByVal [value] As String)
        [Set](CType(_container, BV_VERGUETUNGView).VERGANTEILABER_VALUEINFOCONDPARAMColumn, [value])
      End Set
    End Property

    ''' <summary>
    ''' The VERGANTEILABER code, labelled with the child name.
    ''' </summary>
    <System.ComponentModel.DisplayName("VERGANTEILABER")>
    Public Property VERGANTEILABER_VALUEDB() As String
      Get
        Return [Get](CType(_container, BV_VERGUETUNGView).VERGANTEILABER_VALUEDBColumn)
      End Get
      Set(ByVal [value] As String)
        [Set](CType(_container, BV_VERGUETUNGView).VERGANTEILABER_VALUEDBColumn, [value])
      End Set
    End Property

    ''' <summary>
    ''' The VERGGEZAHLTBER description, labelled VERGGEZAHLTBER_DESC.
    ''' </summary>
    <System.ComponentModel.DisplayName("VERGGEZAHLTBER_DESC")>
    Public Property VERGGEZAHLTBER_VALUE() As String
      Get
        Return [Get](CType(_container, BV_VERGUETUNGView).VERGGEZAHLTBER_VALUEColumn)
      End Get
      Set(ByVal [value] As String)
        [Set](CType(_container, BV_VERGUETUNGView).VERGGEZAHLTBER_VALUEColumn, [value])
      End Set
    End Property

    <System.ComponentModel.DisplayName("VERGGEZAHLTBER_VALUEFIC")>
    Public Property VERGGEZAHLTBER_VALUEFIC() As String
      Get
        Return [Get](CType(_container, BV_VERGUETUNGView).VERGGEZAHLTBER_VALUEFICColumn)
      End Get
      Set(ByVal [value] As String)
        [Set](CType(_container, BV_VERGUETUNGView).VERGGEZAHLTBER_VALUEFICColumn, [value])
      End Set
    End Property

    <System.ComponentModel.DisplayName("VERGGEZAHLTBER_VALUEQMODE")>
    Public Property VERGGEZAHLTBER_VALUEQMODE() As String
      Get
        Return [Get](CType(_container, BV_VERGUETUNGView).VERGGEZAHLTBER_VALUEQMODEColumn)
      End Get
      Set(ByVal [value] As String)
        [Set](CType(_container, BV_VERGUETUNGView).VERGGEZAHLTBER_VALUEQMODEColumn, [value])
      End Set
    End Property

    <System.ComponentModel.DisplayName("VERGGEZAHLTBER_VALUEINFOCONDPARAM")>
    Public Property VERGGEZAHLTBER_VALUEINFOCONDPARAM() As String
      Get
        Return [Get](CType(_container, BV_VERGUETUNGView).VERGGEZAHLTBER_VALUEINFOCONDPARAMColumn)
      End Get
      Set(ByVal [value] As String)
        [Set](CType(_container, BV_VERGUETUNGView).VERGGEZAHLTBER_VALUEINFOCONDPARAMColumn, [value])
      End Set
    End Property

    ''' <summary>
    ''' The VERGGEZAHLTBER code, labelled with the child name.
    ''' </summary>
    <System.ComponentModel.DisplayName("VERGGEZAHLTBER")>
    Public Property VERGGEZAHLTBER_VALUEDB() As String
      Get
        Return [Get](CType(_container, BV_VERGUETUNGView).VERGGEZAHLTBER_VALUEDBColumn)
      End Get
      Set(ByVal [value] As String)
        [Set](CType(_container, BV_VERGUETUNGView).VERGGEZAHLTBER_VALUEDBColumn, [value])
      End Set
    End Property

    ''' <summary>
    ''' The VERGZAHLBETRBER description, labelled VERGZAHLBETRBER_DESC.
    ''' </summary>
    <System.ComponentModel.DisplayName("VERGZAHLBETRBER_DESC")>
    Public Property VERGZAHLBETRBER_VALUE() As String
      Get
        Return [Get](CType(_container, BV_VERGUETUNGView).VERGZAHLBETRBER_VALUEColumn)
      End Get
      Set(ByVal [value] As String)
        [Set](CType(_container, BV_VERGUETUNGView).VERGZAHLBETRBER_VALUEColumn, [value])
      End Set
    End Property

    <System.ComponentModel.DisplayName("VERGZAHLBETRBER_VALUEFIC")>
    Public Property VERGZAHLBETRBER_VALUEFIC() As String
      Get
        Return [Get](CType(_container, BV_VERGUETUNGView).VERGZAHLBETRBER_VALUEFICColumn)
      End Get
      Set(ByVal [value] As String)
        [Set](CType(_container, BV_VERGUETUNGView).VERGZAHLBETRBER_VALUEFICColumn, [value])
      End Set
    End Property

    <System.ComponentModel.DisplayName("VERGZAHLBETRBER_VALUEQMODE")>
    Public Property VERGZAHLBETRBER_VALUEQMODE() As String
      Get
        Return [Get](CType(_container, BV_VERGUETUNGView).VERGZAHLBETRBER_VALUEQMODEColumn)
      End Get
      Set(ByVal [value] As String)
        [Set](CType(_container, BV_VERGUETUNGView).VERGZAHLBETRBER_VALUEQMODEColumn, [value])
      End Set
    End Property

    <System.ComponentModel.DisplayName("VERGZAHLBETRBER_VALUEINFOCONDPARAM")>
    Public Property VERGZAHLBETRBER_VALUEINFOCONDPARAM() As String
      Get
        Return [Get](CType(_container, BV_VERGUETUNGView).VERGZAHLBETRBER_VALUEINFOCONDPARAMColumn)
      End Get
      Set(ByVal [value] As String)
        [Set](CType(_container, BV_VERGUETUNGView).VERGZAHLBETRBER_VALUEINFOCONDPARAMColumn, [value])
      End Set
    End Property

    ''' <summary>
    ''' The last code column of the row view, labelled VERGZAHLBETRBER; like every property here, it
    ''' depends on CreateColumns having assigned the column before the first access.
    ''' </summary>
    <System.ComponentModel.DisplayName("VERGZAHLBETRBER")>
    Public Property VERGZAHLBETRBER_VALUEDB() As String
      Get
        Return [Get](CType(_container, BV_VERGUETUNGView).VERGZAHLBETRBER_VALUEDBColumn)
      End Get
      Set(ByVal [value] As String)
        [Set](CType(_container, BV_VERGUETUNGView).VERGZAHLBETRBER_VALUEDBColumn, [value])
      End Set
    End Property

  End Class
#End Region

End Class

End Namespace
