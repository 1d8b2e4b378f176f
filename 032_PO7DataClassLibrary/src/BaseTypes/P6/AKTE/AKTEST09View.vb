' Builds a flat, editable view that joins each AKTEST09 record with the single row it owns in each
' of five value tables (ADRS, ADRSAP, FUNKTION, POSTART1 and POSTART2), so one view row carries
' columns from six tables. AKTEST09Table creates those value tables plus the multi-row
' AKTEST09ST01 child, and links each one to it by its own PKEY against the child's REFPKEY.
' AKTEST09View.CreateColumns wraps selected columns from the six tables in view columns named
' TABLE_COLUMN. AKTEST09RowView reads and writes through those view columns. On the record side,
' AKTEST09Row reaches each value table through a *_Row accessor that adds the row the first time
' it is missing. Its code and description pairs (ADRS, ADRS_DESC and so on) are kept in step by
' their setters.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Collections
Imports ObroFen.Common
Imports ObroFen.Interfaces
Imports PatConstants
Imports System.ComponentModel

Namespace BaseTypes.P6.AKTE
''' <summary>
''' View over AKTEST09 records, registered under the name "AKTE_AKTEST09" in every constructor. Its
''' column list is filled by CreateColumns and its rows are typed by NewRow and RowType. Only the
''' data columns are exposed: key and ordering columns (PKEY, REFPKEY, REFPKEYMAIN, IDX) and the
''' AKTEST09ST01 child rows are left out, so those are reached through AKTEST09Table.AKTEST09Row
''' instead.
''' </summary>
Public Class AKTEST09View
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Private data"

    ''' <summary>
    ''' Backing fields for the view columns, assigned only in CreateColumns and exposed read-only
    ''' below. Each one wraps a column of one inner table, and its name puts the table first, so
    ''' AKTEST09_ZEICHEN wraps AKTEST09Table.ZEICHENColumn. They stay Nothing until the base class
    ''' runs CreateColumns.
    ''' </summary>
    Protected _AKTEST09_ZEICHENColumn As ModelColumn(Of String, String)
    Protected _AKTEST09_AVARTColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Decimal is the only non-String view column, mirroring RGANTEILColumn in AKTEST09Table; the
    ''' row view reads and writes it as Decimal.
    ''' </summary>
    Protected _AKTEST09_RGANTEILColumn As ModelColumn(Of Decimal, Decimal)
    ''' <summary>
    ''' ADRS contributes seven columns, two more than the other value tables, because only ADRSTable
    ''' defines VALUE1 and VALUE2. AKTEST09Row.ADRS clears both of them whenever the ADRS code
    ''' changes.
    ''' </summary>
    Protected _ADRS_VALUEColumn As ModelColumn(Of String, String)
    Protected _ADRS_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _ADRS_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _ADRS_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _ADRS_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _ADRS_VALUE1Column As ModelColumn(Of String, String)
    Protected _ADRS_VALUE2Column As ModelColumn(Of String, String)
    ''' <summary>
    ''' ADRSAP, FUNKTION, POSTART1 and POSTART2 each contribute the same five columns: VALUE,
    ''' VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB.
    ''' </summary>
    Protected _ADRSAP_VALUEColumn As ModelColumn(Of String, String)
    Protected _ADRSAP_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _ADRSAP_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _ADRSAP_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _ADRSAP_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _FUNKTION_VALUEColumn As ModelColumn(Of String, String)
    Protected _FUNKTION_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _FUNKTION_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _FUNKTION_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _FUNKTION_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _POSTART1_VALUEColumn As ModelColumn(Of String, String)
    Protected _POSTART1_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _POSTART1_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _POSTART1_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _POSTART1_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _POSTART2_VALUEColumn As ModelColumn(Of String, String)
    Protected _POSTART2_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _POSTART2_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _POSTART2_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _POSTART2_VALUEDBColumn As ModelColumn(Of String, String)

#End Region

#Region "Shortcuts to columns"

    ''' <summary>
    ''' Read-only accessors for the fields above, used by AKTEST09RowView to address each column
    ''' through the view that contains the row. They return Nothing if they are read before
    ''' CreateColumns has run.
    ''' </summary>
    Public ReadOnly Property AKTEST09_ZEICHENColumn As ModelColumn(Of String, String)
        Get
            Return _AKTEST09_ZEICHENColumn
        End Get
    End Property

    Public ReadOnly Property AKTEST09_AVARTColumn As ModelColumn(Of String, String)
        Get
            Return _AKTEST09_AVARTColumn
        End Get
    End Property

    ''' <summary>
    ''' Typed as Decimal on both sides, so callers get a Decimal without converting it; the wrapped
    ''' inner column uses zero as its second constructor argument.
    ''' </summary>
    Public ReadOnly Property AKTEST09_RGANTEILColumn As ModelColumn(Of Decimal, Decimal)
        Get
            Return _AKTEST09_RGANTEILColumn
        End Get
    End Property

    ''' <summary>
    ''' Wraps the VALUE column of ADRS; the row view shows it under the name "ADRS_DESC", the same
    ''' role the ADRS_DESC property plays on AKTEST09Row.
    ''' </summary>
    Public ReadOnly Property ADRS_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _ADRS_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property ADRS_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _ADRS_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property ADRS_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _ADRS_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property ADRS_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _ADRS_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    ''' <summary>
    ''' Wraps VALUEDB of ADRS; the row view labels it "ADRS", matching AKTEST09Row.ADRS, which reads
    ''' and writes this same column.
    ''' </summary>
    Public ReadOnly Property ADRS_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _ADRS_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property ADRS_VALUE1Column As ModelColumn(Of String, String)
        Get
            Return _ADRS_VALUE1Column
        End Get
    End Property

    Public ReadOnly Property ADRS_VALUE2Column As ModelColumn(Of String, String)
        Get
            Return _ADRS_VALUE2Column
        End Get
    End Property

    Public ReadOnly Property ADRSAP_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _ADRSAP_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property ADRSAP_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _ADRSAP_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property ADRSAP_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _ADRSAP_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property ADRSAP_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _ADRSAP_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property ADRSAP_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _ADRSAP_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property FUNKTION_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _FUNKTION_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property FUNKTION_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _FUNKTION_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property FUNKTION_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _FUNKTION_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property FUNKTION_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _FUNKTION_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property FUNKTION_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _FUNKTION_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property POSTART1_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _POSTART1_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property POSTART1_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _POSTART1_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property POSTART1_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _POSTART1_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property POSTART1_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _POSTART1_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property POSTART1_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _POSTART1_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property POSTART2_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _POSTART2_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property POSTART2_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _POSTART2_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property POSTART2_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _POSTART2_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property POSTART2_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _POSTART2_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property POSTART2_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _POSTART2_VALUEDBColumn
        End Get
    End Property

#End Region

#Region "Constructors and Initializers"

    ''' <summary>
    ''' Builds a top-level view directly over an AKTEST09 table. AKTEST09Table.CreateView chooses
    ''' this overload when it is given no parent row.
    ''' </summary>
    Public Sub New(ByVal mt As AKTEST09Table)
        MyBase.New("AKTE_AKTEST09", mt)
    End Sub

    ''' <summary>
    ''' Builds a view nested under an AKTE row view, following the given relation. The other three
    ''' overloads below differ only in the kind of parent they accept, and CreateView picks among
    ''' them by the parent row's runtime type.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As ModelRelation)
        MyBase.New("AKTE_AKTEST09", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the overload above, but the parent is a plain AKTE row rather than a row view.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As ModelRelation)
        MyBase.New("AKTE_AKTEST09", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Builds a view whose parent is itself an AKTEST09 row view, passing the relation on to the
    ''' base unchanged.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEST09RowView, ByVal relation As ModelRelation)
        MyBase.New("AKTE_AKTEST09", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Builds a view whose parent is a plain AKTEST09 row; the view name stays "AKTE_AKTEST09" in
    ''' every overload.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEST09Table.AKTEST09Row, ByVal relation As ModelRelation)
        MyBase.New("AKTE_AKTEST09", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Fills the view's column list. It looks up each of the six inner tables by name in _tables,
    ''' then wraps the columns listed below one by one. Every wrapper is stored in its field and
    ''' added to Columns in the same step, so the shortcut properties and the Columns collection
    ''' hold the same objects. The order in Columns follows the order of the Add calls here:
    ''' AKTEST09, then ADRS, ADRSAP, FUNKTION, POSTART1, POSTART2.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' First, shortcuts to the inner columns

        ' Table: 'AKTEST09'
        ' Column: 'ZEICHEN'
        ' Column: 'AVART'
        ' Column: 'RGANTEIL'
        ' Table: 'ADRS'
        ' Column: 'VALUE'
        ' Column: 'VALUEFIC'
        ' Column: 'VALUEQMODE'
        ' Column: 'VALUEINFOCONDPARAM'
        ' Column: 'VALUEDB'
        ' Column: 'VALUE1'
        ' Column: 'VALUE2'
        ' Table: 'ADRSAP'
        ' Column: 'VALUE'
        ' Column: 'VALUEFIC'
        ' Column: 'VALUEQMODE'
        ' Column: 'VALUEINFOCONDPARAM'
        ' Column: 'VALUEDB'
        ' Table: 'FUNKTION'
        ' Column: 'VALUE'
        ' Column: 'VALUEFIC'
        ' Column: 'VALUEQMODE'
        ' Column: 'VALUEINFOCONDPARAM'
        ' Column: 'VALUEDB'
        ' Table: 'POSTART1'
        ' Column: 'VALUE'
        ' Column: 'VALUEFIC'
        ' Column: 'VALUEQMODE'
        ' Column: 'VALUEINFOCONDPARAM'
        ' Column: 'VALUEDB'
        ' Table: 'POSTART2'
        ' Column: 'VALUE'
        ' Column: 'VALUEFIC'
        ' Column: 'VALUEQMODE'
        ' Column: 'VALUEINFOCONDPARAM'
        ' Column: 'VALUEDB'
        Dim AKTEST09Table As AKTEST09Table = CType(_tables.Value("AKTEST09"), AKTEST09Table)
        ' The value tables are fetched by the same names their constructors pass to the base
        ' ("ADRS", "ADRSAP" and so on). CType throws if an entry is there but has another type,
        ' and every later line dereferences these locals, so all six tables must be in _tables
        ' before this runs.
        Dim ADRSTable As ADRSTable = CType(_tables.Value("ADRS"), ADRSTable)
        Dim ADRSAPTable As ADRSAPTable = CType(_tables.Value("ADRSAP"), ADRSAPTable)
        Dim FUNKTIONTable As FUNKTIONTable = CType(_tables.Value("FUNKTION"), FUNKTIONTable)
        Dim POSTART1Table As POSTART1Table = CType(_tables.Value("POSTART1"), POSTART1Table)
        Dim POSTART2Table As POSTART2Table = CType(_tables.Value("POSTART2"), POSTART2Table)

        'Then creating columns
        _AKTEST09_ZEICHENColumn = New ModelColumn(Of [String], [String])("AKTEST09_ZEICHEN", AKTEST09Table.ZEICHENColumn, Nothing, Nothing)
        ' Each wrapper is named TABLE_COLUMN so that the VALUE columns of the five value tables
        ' keep distinct names in the one flat column list.
        Columns.Add(_AKTEST09_ZEICHENColumn)
        _AKTEST09_AVARTColumn = New ModelColumn(Of [String], [String])("AKTEST09_AVART", AKTEST09Table.AVARTColumn, Nothing, Nothing)
        Columns.Add(_AKTEST09_AVARTColumn)
        ' The last argument is 0D here, the same zero RGANTEIL uses in AKTEST09Table; the String
        ' wrappers pass Nothing in that position.
        _AKTEST09_RGANTEILColumn = New ModelColumn(Of [Decimal], [Decimal])("AKTEST09_RGANTEIL", AKTEST09Table.RGANTEILColumn, Nothing, 0D)
        Columns.Add(_AKTEST09_RGANTEILColumn)
        ' The ADRS block wraps seven columns: the five common value columns plus VALUE1 and
        ' VALUE2, which only ADRSTable defines.
        _ADRS_VALUEColumn = New ModelColumn(Of [String], [String])("ADRS_VALUE", ADRSTable.VALUEColumn, Nothing, Nothing)
        Columns.Add(_ADRS_VALUEColumn)
        _ADRS_VALUEFICColumn = New ModelColumn(Of [String], [String])("ADRS_VALUEFIC", ADRSTable.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_ADRS_VALUEFICColumn)
        _ADRS_VALUEQMODEColumn = New ModelColumn(Of [String], [String])("ADRS_VALUEQMODE", ADRSTable.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_ADRS_VALUEQMODEColumn)
        _ADRS_VALUEINFOCONDPARAMColumn = New ModelColumn(Of [String], [String])("ADRS_VALUEINFOCONDPARAM", ADRSTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_ADRS_VALUEINFOCONDPARAMColumn)
        _ADRS_VALUEDBColumn = New ModelColumn(Of [String], [String])("ADRS_VALUEDB", ADRSTable.VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_ADRS_VALUEDBColumn)
        ' VALUE1 and VALUE2 are wrapped like the other columns. AKTEST09Row.ADRS sets both to
        ' Nothing whenever it changes the ADRS code.
        _ADRS_VALUE1Column = New ModelColumn(Of [String], [String])("ADRS_VALUE1", ADRSTable.VALUE1Column, Nothing, Nothing)
        Columns.Add(_ADRS_VALUE1Column)
        _ADRS_VALUE2Column = New ModelColumn(Of [String], [String])("ADRS_VALUE2", ADRSTable.VALUE2Column, Nothing, Nothing)
        Columns.Add(_ADRS_VALUE2Column)
        ' ADRSAP and the three blocks below each wrap the same five columns of their own value
        ' table, named with that table's prefix.
        _ADRSAP_VALUEColumn = New ModelColumn(Of [String], [String])("ADRSAP_VALUE", ADRSAPTable.VALUEColumn, Nothing, Nothing)
        Columns.Add(_ADRSAP_VALUEColumn)
        _ADRSAP_VALUEFICColumn = New ModelColumn(Of [String], [String])("ADRSAP_VALUEFIC", ADRSAPTable.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_ADRSAP_VALUEFICColumn)
        _ADRSAP_VALUEQMODEColumn = New ModelColumn(Of [String], [String])("ADRSAP_VALUEQMODE", ADRSAPTable.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_ADRSAP_VALUEQMODEColumn)
        _ADRSAP_VALUEINFOCONDPARAMColumn = New ModelColumn(Of [String], [String])("ADRSAP_VALUEINFOCONDPARAM", ADRSAPTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_ADRSAP_VALUEINFOCONDPARAMColumn)
        _ADRSAP_VALUEDBColumn = New ModelColumn(Of [String], [String])("ADRSAP_VALUEDB", ADRSAPTable.VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_ADRSAP_VALUEDBColumn)
        ' FUNKTION block: the same five columns as ADRSAP, read from FUNKTIONTable.
        _FUNKTION_VALUEColumn = New ModelColumn(Of [String], [String])("FUNKTION_VALUE", FUNKTIONTable.VALUEColumn, Nothing, Nothing)
        Columns.Add(_FUNKTION_VALUEColumn)
        _FUNKTION_VALUEFICColumn = New ModelColumn(Of [String], [String])("FUNKTION_VALUEFIC", FUNKTIONTable.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_FUNKTION_VALUEFICColumn)
        _FUNKTION_VALUEQMODEColumn = New ModelColumn(Of [String], [String])("FUNKTION_VALUEQMODE", FUNKTIONTable.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_FUNKTION_VALUEQMODEColumn)
        _FUNKTION_VALUEINFOCONDPARAMColumn = New ModelColumn(Of [String], [String])("FUNKTION_VALUEINFOCONDPARAM", FUNKTIONTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_FUNKTION_VALUEINFOCONDPARAMColumn)
        _FUNKTION_VALUEDBColumn = New ModelColumn(Of [String], [String])("FUNKTION_VALUEDB", FUNKTIONTable.VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_FUNKTION_VALUEDBColumn)
        ' POSTART1 block: the same five columns, read from POSTART1Table.
        _POSTART1_VALUEColumn = New ModelColumn(Of [String], [String])("POSTART1_VALUE", POSTART1Table.VALUEColumn, Nothing, Nothing)
        Columns.Add(_POSTART1_VALUEColumn)
        _POSTART1_VALUEFICColumn = New ModelColumn(Of [String], [String])("POSTART1_VALUEFIC", POSTART1Table.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_POSTART1_VALUEFICColumn)
        _POSTART1_VALUEQMODEColumn = New ModelColumn(Of [String], [String])("POSTART1_VALUEQMODE", POSTART1Table.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_POSTART1_VALUEQMODEColumn)
        _POSTART1_VALUEINFOCONDPARAMColumn = New ModelColumn(Of [String], [String])("POSTART1_VALUEINFOCONDPARAM", POSTART1Table.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_POSTART1_VALUEINFOCONDPARAMColumn)
        _POSTART1_VALUEDBColumn = New ModelColumn(Of [String], [String])("POSTART1_VALUEDB", POSTART1Table.VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_POSTART1_VALUEDBColumn)
        ' POSTART2 block: the same five columns, read from POSTART2Table; it is the last group
        ' added to Columns.
        _POSTART2_VALUEColumn = New ModelColumn(Of [String], [String])("POSTART2_VALUE", POSTART2Table.VALUEColumn, Nothing, Nothing)
        Columns.Add(_POSTART2_VALUEColumn)
        _POSTART2_VALUEFICColumn = New ModelColumn(Of [String], [String])("POSTART2_VALUEFIC", POSTART2Table.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_POSTART2_VALUEFICColumn)
        _POSTART2_VALUEQMODEColumn = New ModelColumn(Of [String], [String])("POSTART2_VALUEQMODE", POSTART2Table.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_POSTART2_VALUEQMODEColumn)
        _POSTART2_VALUEINFOCONDPARAMColumn = New ModelColumn(Of [String], [String])("POSTART2_VALUEINFOCONDPARAM", POSTART2Table.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_POSTART2_VALUEINFOCONDPARAMColumn)
        _POSTART2_VALUEDBColumn = New ModelColumn(Of [String], [String])("POSTART2_VALUEDB", POSTART2Table.VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_POSTART2_VALUEDBColumn)
    End Sub

#End Region

#Region "Views and rowviews and enumerators..."


    ''' <summary>
    ''' Wraps an inner row in the typed row view. CType throws if the base passes a row that is not
    ''' an AKTEST09Row, so the rows behind this view must come from AKTEST09Table.NewRow.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New AKTEST09RowView(Me, CType(innerRow, AKTEST09Table.AKTEST09Row))
    End Function

    ''' <summary>
    ''' Reports AKTEST09RowView as the row type, the same type NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(AKTEST09RowView)
        End Get
    End Property
#End Region

#Region "Specialized Tables"

    ''' <summary>
    ''' Table of AKTEST09 records, reported as a sub table. Only the public constructor, which takes
    ''' an AKTE parent table, creates the six child tables and the relations from this table's PKEY
    ''' to each child's REFPKEY. The protected constructor used by Clone builds the columns only.
    ''' </summary>
    Public Class AKTEST09Table
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Primary key column, flagged with IsPKey in both constructors. InitRow fills it for every
        ''' new row, and each child table's REFPKEY is related to it.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Key column that holds a parent row's PKEY. It is declared here in the same way as in the
        ''' child tables, but no code in this class writes it.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Integer column with zero as its constructor argument. AKTEST09ST01 child rows created by
        ''' the indexer set their own IDX to their position under this row.
        ''' </summary>
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly ZEICHENColumn As ModelColumn(Of String)
        Public ReadOnly AVARTColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Decimal data column with 0.0D as its constructor argument, matching the 0D passed by the
        ''' view wrapper.
        ''' </summary>
        Public ReadOnly RGANTEILColumn As ModelColumn(Of Decimal)

#Region "Constructors and instance initializers"

        ''' <summary>
        ''' Bare constructor used only by Clone through InitClone. It builds and registers the same
        ''' seven columns as the public constructor but passes no parent table, creates no child
        ''' tables and makes no relations.
        ''' </summary>
        Protected Sub New()
            MyBase.New("AKTEST09")
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
            ' Marking PKEY as the key must happen before AddColumns registers it, so the table
            ' sees the flag when the column joins Columns.
            PKEYColumn.IsPKey = True
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            ZEICHENColumn = New ModelColumn(Of String)("ZEICHEN", Nothing)
            AVARTColumn = New ModelColumn(Of String)("AVART", Nothing)
            RGANTEILColumn = New ModelColumn(Of Decimal)("RGANTEIL", 0.0D)
            ' AddColumns runs after every ReadOnly column field has been assigned; run earlier, it
            ' would add Nothing entries. InitClass comes last, once the columns are in place.
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Main constructor: registers the table under its parent AKTE table, adds the seven
        ''' columns, then builds the child tables and relations. The steps run in this order because
        ''' each relation looks up columns that the earlier steps create.
        ''' </summary>
        Public Sub New(ByVal parentTable As AKTEView.AKTETable)
            MyBase.New("AKTEST09", parentTable)
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
            PKEYColumn.IsPKey = True
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            ZEICHENColumn = New ModelColumn(Of String)("ZEICHEN", Nothing)
            AVARTColumn = New ModelColumn(Of String)("AVART", Nothing)
            RGANTEILColumn = New ModelColumn(Of Decimal)("RGANTEIL", 0.0D)
            AddColumns()
            ' Child tables must exist before the CreateRelation calls below, which look up each
            ' child's REFPKEY column by table name.
            CreateChildTables()
            ' Six relations, all from this table's PKEY to a child's REFPKEY, with the same final
            ' True flag. Their names follow PARENT_CHILD, and the row accessors query the child
            ' REFPKEY indexes against PKEY.
            CreateRelation("AKTEST09_AKTEST09ST01", Columns.Column("PKEY"), Column("AKTEST09ST01", "REFPKEY"), True)
            CreateRelation("AKTEST09_ADRS", Columns.Column("PKEY"), Column("ADRS", "REFPKEY"), True)
            CreateRelation("AKTEST09_ADRSAP", Columns.Column("PKEY"), Column("ADRSAP", "REFPKEY"), True)
            CreateRelation("AKTEST09_FUNKTION", Columns.Column("PKEY"), Column("FUNKTION", "REFPKEY"), True)
            CreateRelation("AKTEST09_POSTART1", Columns.Column("PKEY"), Column("POSTART1", "REFPKEY"), True)
            CreateRelation("AKTEST09_POSTART2", Columns.Column("PKEY"), Column("POSTART2", "REFPKEY"), True)
            ' InitClass runs once the columns, child tables and relations are all in place.
            InitClass()
        End Sub

        ''' <summary>
        ''' Passes a column-only instance from the protected constructor to InitClone, which returns
        ''' the finished copy.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New AKTEST09Table())
        End Function

        ''' <summary>
        ''' Registers the columns in a fixed order: key columns first, then the data columns
        ''' ZEICHEN, AVART and RGANTEIL. Both constructors call it exactly once.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(REFPKEYMAINColumn)
            Columns.Add(IDXColumn)
            Columns.Add(ZEICHENColumn)
            Columns.Add(AVARTColumn)
            Columns.Add(RGANTEILColumn)
        End Sub

        ''' <summary>
        ''' Creates one instance of each child table with this table as its parent. The instances
        ''' are not kept in fields. Later code reaches them by table name: the relations through
        ''' Column(name, "REFPKEY") and the row accessors through GetSafeChildTableProperties. The
        ''' method is Overridable, so a subclass can change which children are built.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            ' AKTEST09ST01 is the only child whose table type is nested in another view class. It
            ' is also the only child accessed by row index rather than as a single row.
            Dim AKTEST09ST01Table As AKTEST09ST01View.AKTEST09ST01Table = New AKTEST09ST01View.AKTEST09ST01Table(Me)
            Dim ADRSTable As ADRSTable = New ADRSTable(Me)
            Dim ADRSAPTable As ADRSAPTable = New ADRSAPTable(Me)
            Dim FUNKTIONTable As FUNKTIONTable = New FUNKTIONTable(Me)
            Dim POSTART1Table As POSTART1Table = New POSTART1Table(Me)
            Dim POSTART2Table As POSTART2Table = New POSTART2Table(Me)
        End Sub


#End Region

#Region "Specialized Views"

        ''' <summary>
        ''' Picks the AKTEST09View constructor that matches the runtime type of parentRow. With no
        ''' parent row it builds a top-level view over this table. It tests two AKTE row types and
        ''' two AKTEST09 row types, and any other parent goes to the base implementation. Row views
        ''' are tested before plain rows.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            ' A Nothing parent means a top-level view, so parentRelation is not used in this
            ' branch.
            If parentRow Is Nothing Then
                Return New AKTEST09View(Me)
            ElseIf TypeOf parentRow Is AKTEView.AKTERowView Then
                Return New AKTEST09View(CType(parentRow, AKTEView.AKTERowView), parentRelation)
            ElseIf TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
                Return New AKTEST09View(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
            ElseIf TypeOf parentRow Is AKTEST09RowView Then
                Return New AKTEST09View(CType(parentRow, AKTEST09RowView), parentRelation)
            ElseIf TypeOf parentRow Is AKTEST09Table.AKTEST09Row Then
                Return New AKTEST09View(CType(parentRow, AKTEST09Table.AKTEST09Row), parentRelation)
            End If
            ' Reached only for a parent row of a type none of the four checks above matched.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

#End Region

#Region "Specialized Rows"

        ''' <summary>
        ''' Puts the row's RowIdentifier into the primary key column, so every row from NewRow
        ''' starts with a key. The child-row accessors in AKTEST09Row later overwrite that key with
        ''' a new GUID string.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Every new AKTEST09 row goes through InitRow, so it gets a key before any caller sees it.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New AKTEST09Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(AKTEST09Row)
            End Get
        End Property

        ''' <summary>
        ''' Reports this table as a sub table, while the five single-row children report ValueTable.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.SubTable
            End Get
        End Property

        ''' <summary>
        ''' Typed row of AKTEST09Table. Each scalar property reads and writes through the matching
        ''' column of the containing table, found by casting _container. Beyond those, it gives
        ''' access to its child rows: AKTEST09ST01 rows by index, and the one row in each value
        ''' table. For the value tables it also offers a code property backed by VALUEDB and a
        ''' description property backed by VALUE.
        ''' </summary>
        Public Class AKTEST09Row
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As AKTEST09Table)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Like every accessor here, this one finds its column by casting _container to
            ''' AKTEST09Table, so a row that is not held by an AKTEST09Table fails on this cast.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return Me.Get(CType(_container, AKTEST09Table).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, AKTEST09Table).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.Get(CType(_container, AKTEST09Table).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, AKTEST09Table).REFPKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEYMAIN As String
                Get
                    Return Me.Get(CType(_container, AKTEST09Table).REFPKEYMAINColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, AKTEST09Table).REFPKEYMAINColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' IDX is a plain Integer column here. Nothing in this row assigns its own IDX; only
            ''' the AKTEST09ST01 children get theirs set, by the indexer below.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return Me.Get(CType(_container, AKTEST09Table).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(CType(_container, AKTEST09Table).IDXColumn, value)
                End Set
            End Property

            Public Property ZEICHEN As String
                Get
                    Return Me.Get(CType(_container, AKTEST09Table).ZEICHENColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, AKTEST09Table).ZEICHENColumn, value)
                End Set
            End Property

            Public Property AVART As String
                Get
                    Return Me.Get(CType(_container, AKTEST09Table).AVARTColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, AKTEST09Table).AVARTColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' RGANTEIL is read and written as Decimal through the typed column, with no conversion
            ''' in this class.
            ''' </summary>
            Public Property RGANTEIL As Decimal
                Get
                    Return Me.Get(CType(_container, AKTEST09Table).RGANTEILColumn)
                End Get
                Set(ByVal value As Decimal)
                    Me.Set(CType(_container, AKTEST09Table).RGANTEILColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Default indexed property that returns the rowIndex-th AKTEST09ST01 child of this
            ''' row, in the order the REFPKEY index returns them. When that row does not exist, it
            ''' returns Nothing unless ensureRow is True. In that case it appends new children until
            ''' the index is reached and returns the last one added. Example: with one existing
            ''' child, asking for index 2 with ensureRow adds children with IDX 1 and IDX 2 and
            ''' returns the IDX 2 row.
            ''' </summary>
            Default Public ReadOnly Property AKTEST09ST01_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As AKTEST09ST01View.AKTEST09ST01Table.AKTEST09ST01Row
                Get
                    Dim childTable As AKTEST09ST01View.AKTEST09ST01Table = CType(GetSafeChildTableProperties("AKTEST09ST01"), AKTEST09ST01View.AKTEST09ST01Table)
                    ' Looks up the rows in the child table's REFPKEY index whose REFPKEY equals
                    ' this row's PKEY. These are the rows covered by the AKTEST09_AKTEST09ST01
                    ' relation.
                    Dim selectedRows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                    ' An existing row is returned as it is, even if ensureRow is True.
                    If selectedRows.Count > rowIndex Then Return CType(selectedRows(rowIndex), AKTEST09ST01View.AKTEST09ST01Table.AKTEST09ST01Row)

                    ' The loop below relies on selectedRows growing each time AddRow puts a
                    ' matching row into the REFPKEY index. Without that growth its exit test would
                    ' never become true.
                    If ensureRow Then
                        Dim row As AKTEST09ST01View.AKTEST09ST01Table.AKTEST09ST01Row = Nothing
                        Do
                            row = CType(childTable.NewRow, AKTEST09ST01View.AKTEST09ST01Table.AKTEST09ST01Row)
                            ' The new child gets a 32-character GUID string ("N" format, with no
                            ' hyphens) as PKEY, replacing the key InitRow assigned.
                            row.PKEY = Guid.NewGuid().ToString("N")
                            row.REFPKEY = PKEY
                            ' IDX is set to the number of matching children before the row is
                            ' added, so rows created here are numbered 0, 1, 2 and so on after the
                            ' existing ones.
                            row.IDX = selectedRows.Count
                            childTable.AddRow(row)
                        Loop While selectedRows.Count <= rowIndex
                        Return row
                    End If
                    ' Reached only when the requested index is missing and ensureRow is False; no
                    ' rows are added on this path.
                    Return Nothing
                End Get
            End Property

            ''' <summary>
            ''' All AKTEST09ST01 children whose REFPKEY equals this row's PKEY, from the same index
            ''' lookup as the indexer. Reading it never adds rows.
            ''' </summary>
            Public ReadOnly Property AKTEST09ST01_Rows As IEnumerable(Of AKTEST09ST01View.AKTEST09ST01Table.AKTEST09ST01Row)
                Get
                    Dim childTable As AKTEST09ST01View.AKTEST09ST01Table = CType(GetSafeChildTableProperties("AKTEST09ST01"), AKTEST09ST01View.AKTEST09ST01Table)
                    Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of AKTEST09ST01View.AKTEST09ST01Table.AKTEST09ST01Row)()
                End Get
            End Property

            ''' <summary>
            ''' Returns the first ADRS row whose REFPKEY is this row's PKEY. If there is none, it
            ''' adds one at once, so even reading ADRS or ADRS_DESC can add a row to the ADRS table.
            ''' If several rows match, only the first one returned by the index is used.
            ''' </summary>
            Public ReadOnly Property ADRS_Row As ADRSTable.ADRSRow
                Get
                    Dim childTable As ADRSTable = CType(GetSafeChildTableProperties("ADRS"), ADRSTable)
                    ' Same REFPKEY index lookup as the AKTEST09ST01 accessors, this time on the
                    ' ADRS table.
                    Dim selectedRows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                    ' Any match ends the call; rows after the first are never read here.
                    If selectedRows.Count <> 0 Then Return CType(selectedRows(0), ADRSTable.ADRSRow)

                    ' The new row gets a key from InitRow, then has it replaced by a GUID. Its IDX
                    ' is left as the column starts it, unlike AKTEST09ST01 rows.
                    Dim row As ADRSTable.ADRSRow = CType(childTable.NewRow, ADRSTable.ADRSRow)
                    row.PKEY = Guid.NewGuid().ToString("N")
                    row.REFPKEY = PKEY
                    ' After AddRow the index holds this row, so the next call finds it instead of
                    ' adding another one.
                    childTable.AddRow(row)
                    Return row
                End Get
            End Property

            ''' <summary>
            ''' Code for the ADRS entry, stored in VALUEDB of this row's ADRS row. Reading or
            ''' writing it adds that row if it is missing.
            ''' </summary>
            Public Property ADRS As String
                Get
                    ' Returns VALUEDB, not VALUE; the VALUE column is read by ADRS_DESC.
                    Return ADRS_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    Dim r = ADRS_Row
                    ' Writes only when the comparer says the stored code and the new value differ,
                    ' so setting the same value again leaves VALUE, VALUE1 and VALUE2 unchanged.
                    If Not CommonFunctions.Compare.String.Invoke(r.VALUEDB, value) Then
                        r.VALUEDB = value
                        ' The new code is also copied into VALUE, so ADRS_DESC returns the code
                        ' itself until something else writes VALUE.
                        r.VALUE = value
                        ' Only ADRS clears VALUE1 and VALUE2 on a change, because only ADRSTable
                        ' has them. The other four setters below update just VALUEDB and VALUE.
                        r.VALUE1 = Nothing
                        r.VALUE2 = Nothing
                    End If
                End Set
            End Property

            ''' <summary>
            ''' Returns VALUE of the ADRS row, which the ADRS setter fills with the code. Reading it
            ''' adds the ADRS row if there is none.
            ''' </summary>
            Public ReadOnly Property ADRS_DESC As String
                Get
                    Return ADRS_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Same find-or-add pattern as ADRS_Row, applied to the ADRSAP table: first match by
            ''' REFPKEY, otherwise a new row with a GUID PKEY.
            ''' </summary>
            Public ReadOnly Property ADRSAP_Row As ADRSAPTable.ADRSAPRow
                Get
                    Dim childTable As ADRSAPTable = CType(GetSafeChildTableProperties("ADRSAP"), ADRSAPTable)
                    Dim selectedRows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                    If selectedRows.Count <> 0 Then Return CType(selectedRows(0), ADRSAPTable.ADRSAPRow)

                    Dim row As ADRSAPTable.ADRSAPRow = CType(childTable.NewRow, ADRSAPTable.ADRSAPRow)
                    row.PKEY = Guid.NewGuid().ToString("N")
                    row.REFPKEY = PKEY
                    childTable.AddRow(row)
                    Return row
                End Get
            End Property

            ''' <summary>
            ''' Keeps VALUEDB and VALUE in step as ADRS does, but changes only those two columns,
            ''' since ADRSAPTable has no VALUE1 or VALUE2.
            ''' </summary>
            Public Property ADRSAP As String
                Get
                    Return ADRSAP_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    Dim r = ADRSAP_Row
                    If Not CommonFunctions.Compare.String.Invoke(r.VALUEDB, value) Then
                        r.VALUEDB = value
                        r.VALUE = value
                    End If
                End Set
            End Property

            ''' <summary>
            ''' Description for ADRSAP, read from VALUE; it may add the ADRSAP row, as every
            ''' accessor built on ADRSAP_Row can.
            ''' </summary>
            Public ReadOnly Property ADRSAP_DESC As String
                Get
                    Return ADRSAP_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Find-or-add accessor for the FUNKTION row linked to this PKEY, built the same way as
            ''' ADRS_Row.
            ''' </summary>
            Public ReadOnly Property FUNKTION_Row As FUNKTIONTable.FUNKTIONRow
                Get
                    Dim childTable As FUNKTIONTable = CType(GetSafeChildTableProperties("FUNKTION"), FUNKTIONTable)
                    Dim selectedRows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                    If selectedRows.Count <> 0 Then Return CType(selectedRows(0), FUNKTIONTable.FUNKTIONRow)

                    Dim row As FUNKTIONTable.FUNKTIONRow = CType(childTable.NewRow, FUNKTIONTable.FUNKTIONRow)
                    row.PKEY = Guid.NewGuid().ToString("N")
                    row.REFPKEY = PKEY
                    childTable.AddRow(row)
                    Return row
                End Get
            End Property

            ''' <summary>
            ''' Code for FUNKTION, stored in VALUEDB. A changed value is written to both VALUEDB and
            ''' VALUE; an equal value writes nothing.
            ''' </summary>
            Public Property FUNKTION As String
                Get
                    Return FUNKTION_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    Dim r = FUNKTION_Row
                    If Not CommonFunctions.Compare.String.Invoke(r.VALUEDB, value) Then
                        r.VALUEDB = value
                        r.VALUE = value
                    End If
                End Set
            End Property

            ''' <summary>
            ''' Description for FUNKTION, taken from VALUE of the row that FUNKTION_Row finds or
            ''' adds.
            ''' </summary>
            Public ReadOnly Property FUNKTION_DESC As String
                Get
                    Return FUNKTION_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Find-or-add accessor for the POSTART1 row linked to this PKEY, built the same way as
            ''' ADRS_Row.
            ''' </summary>
            Public ReadOnly Property POSTART1_Row As POSTART1Table.POSTART1Row
                Get
                    Dim childTable As POSTART1Table = CType(GetSafeChildTableProperties("POSTART1"), POSTART1Table)
                    Dim selectedRows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                    If selectedRows.Count <> 0 Then Return CType(selectedRows(0), POSTART1Table.POSTART1Row)

                    Dim row As POSTART1Table.POSTART1Row = CType(childTable.NewRow, POSTART1Table.POSTART1Row)
                    row.PKEY = Guid.NewGuid().ToString("N")
                    row.REFPKEY = PKEY
                    childTable.AddRow(row)
                    Return row
                End Get
            End Property

            ''' <summary>
            ''' Code for POSTART1 in VALUEDB, mirrored into VALUE on change, following the ADRSAP
            ''' pattern.
            ''' </summary>
            Public Property POSTART1 As String
                Get
                    Return POSTART1_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    Dim r = POSTART1_Row
                    If Not CommonFunctions.Compare.String.Invoke(r.VALUEDB, value) Then
                        r.VALUEDB = value
                        r.VALUE = value
                    End If
                End Set
            End Property

            ''' <summary>
            ''' Description for POSTART1, read from VALUE; it adds the POSTART1 row if there is none
            ''' yet.
            ''' </summary>
            Public ReadOnly Property POSTART1_DESC As String
                Get
                    Return POSTART1_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Find-or-add accessor for the POSTART2 row linked to this PKEY, built the same way as
            ''' ADRS_Row.
            ''' </summary>
            Public ReadOnly Property POSTART2_Row As POSTART2Table.POSTART2Row
                Get
                    Dim childTable As POSTART2Table = CType(GetSafeChildTableProperties("POSTART2"), POSTART2Table)
                    Dim selectedRows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                    If selectedRows.Count <> 0 Then Return CType(selectedRows(0), POSTART2Table.POSTART2Row)

                    Dim row As POSTART2Table.POSTART2Row = CType(childTable.NewRow, POSTART2Table.POSTART2Row)
                    row.PKEY = Guid.NewGuid().ToString("N")
                    row.REFPKEY = PKEY
                    childTable.AddRow(row)
                    Return row
                End Get
            End Property

            ''' <summary>
            ''' Code for POSTART2 in VALUEDB, mirrored into VALUE on change, following the ADRSAP
            ''' pattern.
            ''' </summary>
            Public Property POSTART2 As String
                Get
                    Return POSTART2_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    Dim r = POSTART2_Row
                    If Not CommonFunctions.Compare.String.Invoke(r.VALUEDB, value) Then
                        r.VALUEDB = value
                        r.VALUE = value
                    End If
                End Set
            End Property

            ''' <summary>
            ''' Description for POSTART2, read from VALUE of the row that POSTART2_Row finds or
            ''' adds.
            ''' </summary>
            Public ReadOnly Property POSTART2_DESC As String
                Get
                    Return POSTART2_Row.VALUE
                End Get
            End Property
        End Class

#End Region

    End Class

    ''' <summary>
    ''' Value table holding the ADRS entry of an AKTEST09 record. It is linked through REFPKEY to
    ''' the owning record's PKEY and is the only value table with the extra VALUE1 and VALUE2
    ''' columns. Unlike AKTEST09Table, its public constructor builds no children and no relations.
    ''' </summary>
    Public Class ADRSTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
        ''' <summary>
        ''' VALUE1 and VALUE2 exist only in ADRS. AKTEST09Row.ADRS sets both to Nothing whenever the
        ''' ADRS code changes.
        ''' </summary>
        Public ReadOnly VALUE1Column As ModelColumn(Of String)
        Public ReadOnly VALUE2Column As ModelColumn(Of String)

#Region "Constructors and instance initializers"

        ''' <summary>
        ''' Column-only constructor used by Clone. It builds the same ten columns as the public one
        ''' but without a parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("ADRS")
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
            PKEYColumn.IsPKey = True
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
            VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
            AddColumns()
            ' Unlike the parentless constructor of AKTEST09Table, the two ADRSTable constructors
            ' differ only in whether a parent table is passed. Both end with AddColumns followed
            ' by InitClass.
            InitClass()
        End Sub

        ''' <summary>
        ''' Registers the table under its AKTEST09 parent. The parent's CreateRelation call then
        ''' finds this table's REFPKEY column by the name "ADRS".
        ''' </summary>
        Public Sub New(ByVal parentTable As AKTEST09Table)
            MyBase.New("ADRS", parentTable)
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
            PKEYColumn.IsPKey = True
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
            VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Passes a parentless instance to InitClone, the same pattern used by every table in this
        ''' view.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New ADRSTable())
        End Function

        ''' <summary>
        ''' Registers all ten columns, PKEY first, with VALUE1 and VALUE2 last.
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
            Columns.Add(VALUE2Column)
        End Sub


#End Region

#Region "Specialized Views"

#End Region

#Region "Specialized Rows"

        ''' <summary>
        ''' Same key rule as AKTEST09Table: RowIdentifier goes into the primary key column. The GUID
        ''' that AKTEST09Row.ADRS_Row writes into PKEY then replaces it.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New ADRSRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(ADRSRow)
            End Get
        End Property

        ''' <summary>
        ''' All five tables linked to AKTEST09 as single rows (ADRS, ADRSAP, FUNKTION, POSTART1,
        ''' POSTART2) report ValueTable. AKTEST09Table reports SubTable.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.ValueTable
            End Get
        End Property

        ''' <summary>
        ''' Typed ADRS row. Each property casts _container to ADRSTable to find its column, like the
        ''' accessors of AKTEST09Row.
        ''' </summary>
        Public Class ADRSRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As ADRSTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return Me.Get(CType(_container, ADRSTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, ADRSTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.Get(CType(_container, ADRSTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, ADRSTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return Me.Get(CType(_container, ADRSTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(CType(_container, ADRSTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return Me.Get(CType(_container, ADRSTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, ADRSTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.Get(CType(_container, ADRSTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, ADRSTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(CType(_container, ADRSTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, ADRSTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(CType(_container, ADRSTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, ADRSTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB holds the code that AKTEST09Row.ADRS reads and writes; VALUE holds the text
            ''' that ADRS_DESC returns.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return Me.Get(CType(_container, ADRSTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, ADRSTable).VALUEDBColumn, value)
                End Set
            End Property

            Public Property VALUE1 As String
                Get
                    Return Me.Get(CType(_container, ADRSTable).VALUE1Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, ADRSTable).VALUE1Column, value)
                End Set
            End Property

            Public Property VALUE2 As String
                Get
                    Return Me.Get(CType(_container, ADRSTable).VALUE2Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, ADRSTable).VALUE2Column, value)
                End Set
            End Property
        End Class

#End Region

    End Class

    ''' <summary>
    ''' Value table for the ADRSAP entry. It has the same layout and lifecycle as ADRSTable but
    ''' without VALUE1 and VALUE2, so it has eight columns.
    ''' </summary>
    Public Class ADRSAPTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

#Region "Constructors and instance initializers"

        Protected Sub New()
            MyBase.New("ADRSAP")
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
            PKEYColumn.IsPKey = True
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
        ''' Registers the table under its AKTEST09 parent as "ADRSAP", the name the parent uses for
        ''' the relation and for the child-table lookup in ADRSAP_Row.
        ''' </summary>
        Public Sub New(ByVal parentTable As AKTEST09Table)
            MyBase.New("ADRSAP", parentTable)
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
            PKEYColumn.IsPKey = True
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
            Return InitClone(New ADRSAPTable())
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


#End Region

#Region "Specialized Views"

#End Region

#Region "Specialized Rows"

        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New ADRSAPRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(ADRSAPRow)
            End Get
        End Property

        ''' <summary>
        ''' Reported as a value table, like the other single-row children of AKTEST09.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.ValueTable
            End Get
        End Property

        ''' <summary>
        ''' Typed ADRSAP row; its accessors cast _container to ADRSAPTable.
        ''' </summary>
        Public Class ADRSAPRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As ADRSAPTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return Me.Get(CType(_container, ADRSAPTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, ADRSAPTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.Get(CType(_container, ADRSAPTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, ADRSAPTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return Me.Get(CType(_container, ADRSAPTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(CType(_container, ADRSAPTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return Me.Get(CType(_container, ADRSAPTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, ADRSAPTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.Get(CType(_container, ADRSAPTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, ADRSAPTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(CType(_container, ADRSAPTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, ADRSAPTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(CType(_container, ADRSAPTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, ADRSAPTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return Me.Get(CType(_container, ADRSAPTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, ADRSAPTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class

#End Region

    End Class

    ''' <summary>
    ''' Value table for the FUNKTION entry, with the same eight-column layout as ADRSAPTable and
    ''' found by the name "FUNKTION".
    ''' </summary>
    Public Class FUNKTIONTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

#Region "Constructors and instance initializers"

        Protected Sub New()
            MyBase.New("FUNKTION")
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
            PKEYColumn.IsPKey = True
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

        Public Sub New(ByVal parentTable As AKTEST09Table)
            MyBase.New("FUNKTION", parentTable)
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
            PKEYColumn.IsPKey = True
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
            Return InitClone(New FUNKTIONTable())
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


#End Region

#Region "Specialized Views"

#End Region

#Region "Specialized Rows"

        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New FUNKTIONRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(FUNKTIONRow)
            End Get
        End Property

        ''' <summary>
        ''' Reported as a value table, like the other single-row children of AKTEST09.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.ValueTable
            End Get
        End Property

        ''' <summary>
        ''' Typed FUNKTION row; its accessors cast _container to FUNKTIONTable.
        ''' </summary>
        Public Class FUNKTIONRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As FUNKTIONTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return Me.Get(CType(_container, FUNKTIONTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, FUNKTIONTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.Get(CType(_container, FUNKTIONTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, FUNKTIONTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return Me.Get(CType(_container, FUNKTIONTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(CType(_container, FUNKTIONTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return Me.Get(CType(_container, FUNKTIONTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, FUNKTIONTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.Get(CType(_container, FUNKTIONTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, FUNKTIONTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(CType(_container, FUNKTIONTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, FUNKTIONTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(CType(_container, FUNKTIONTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, FUNKTIONTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return Me.Get(CType(_container, FUNKTIONTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, FUNKTIONTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class

#End Region

    End Class

    ''' <summary>
    ''' Value table for the POSTART1 entry, with the same eight-column layout as ADRSAPTable and
    ''' found by the name "POSTART1".
    ''' </summary>
    Public Class POSTART1Table
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

#Region "Constructors and instance initializers"

        Protected Sub New()
            MyBase.New("POSTART1")
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
            PKEYColumn.IsPKey = True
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

        Public Sub New(ByVal parentTable As AKTEST09Table)
            MyBase.New("POSTART1", parentTable)
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
            PKEYColumn.IsPKey = True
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
            Return InitClone(New POSTART1Table())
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


#End Region

#Region "Specialized Views"

#End Region

#Region "Specialized Rows"

        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New POSTART1Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(POSTART1Row)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.ValueTable
            End Get
        End Property

        ''' <summary>
        ''' Typed POSTART1 row; its accessors cast _container to POSTART1Table.
        ''' </summary>
        Public Class POSTART1Row
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As POSTART1Table)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return Me.Get(CType(_container, POSTART1Table).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, POSTART1Table).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.Get(CType(_container, POSTART1Table).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, POSTART1Table).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return Me.Get(CType(_container, POSTART1Table).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(CType(_container, POSTART1Table).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return Me.Get(CType(_container, POSTART1Table).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, POSTART1Table).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.Get(CType(_container, POSTART1Table).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, POSTART1Table).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(CType(_container, POSTART1Table).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, POSTART1Table).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(CType(_container, POSTART1Table).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, POSTART1Table).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return Me.Get(CType(_container, POSTART1Table).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, POSTART1Table).VALUEDBColumn, value)
                End Set
            End Property
        End Class

#End Region

    End Class

    ''' <summary>
    ''' Value table for the POSTART2 entry, with the same eight-column layout as ADRSAPTable and
    ''' found by the name "POSTART2".
    ''' </summary>
    Public Class POSTART2Table
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

#Region "Constructors and instance initializers"

        Protected Sub New()
            MyBase.New("POSTART2")
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
            PKEYColumn.IsPKey = True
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

        Public Sub New(ByVal parentTable As AKTEST09Table)
            MyBase.New("POSTART2", parentTable)
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
            PKEYColumn.IsPKey = True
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
            Return InitClone(New POSTART2Table())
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


#End Region

#Region "Specialized Views"

#End Region

#Region "Specialized Rows"

        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New POSTART2Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(POSTART2Row)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.ValueTable
            End Get
        End Property

        ''' <summary>
        ''' Typed POSTART2 row; its accessors cast _container to POSTART2Table.
        ''' </summary>
        Public Class POSTART2Row
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As POSTART2Table)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return Me.Get(CType(_container, POSTART2Table).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, POSTART2Table).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.Get(CType(_container, POSTART2Table).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, POSTART2Table).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return Me.Get(CType(_container, POSTART2Table).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(CType(_container, POSTART2Table).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return Me.Get(CType(_container, POSTART2Table).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, POSTART2Table).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.Get(CType(_container, POSTART2Table).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, POSTART2Table).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(CType(_container, POSTART2Table).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, POSTART2Table).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(CType(_container, POSTART2Table).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, POSTART2Table).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return Me.Get(CType(_container, POSTART2Table).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, POSTART2Table).VALUEDBColumn, value)
                End Set
            End Property
        End Class

#End Region

    End Class

    ''' <summary>
    ''' Row of AKTEST09View. Each property reads or writes one view column through Me.Get and
    ''' Me.Set, with the column taken from the containing view by casting _container to
    ''' AKTEST09View. The DisplayName attributes show each VALUE column as "X_DESC" and each VALUEDB
    ''' column as plain "X", the same naming as the code and description properties of AKTEST09Row.
    ''' </summary>
    Public Class AKTEST09RowView
        Inherits ObroFen.Data.ModelRowView

        ''' <summary>
        ''' The AKTEST09 columns keep their bare column name as the display name, without the table
        ''' prefix.
        ''' </summary>
        <DisplayName("ZEICHEN")>
        Public Property AKTEST09_ZEICHEN As String
            Get
                Return Me.Get(CType(_container, AKTEST09View).AKTEST09_ZEICHENColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, AKTEST09View).AKTEST09_ZEICHENColumn, value)
            End Set
        End Property

        <DisplayName("AVART")>
        Public Property AKTEST09_AVART As String
            Get
                Return Me.Get(CType(_container, AKTEST09View).AKTEST09_AVARTColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, AKTEST09View).AKTEST09_AVARTColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' RGANTEIL is the only Decimal property here, backed by the Decimal view column.
        ''' </summary>
        <DisplayName("RGANTEIL")>
        Public Property AKTEST09_RGANTEIL As Decimal
            Get
                Return Me.Get(CType(_container, AKTEST09View).AKTEST09_RGANTEILColumn)
            End Get
            Set(ByVal value As Decimal)
                Me.Set(CType(_container, AKTEST09View).AKTEST09_RGANTEILColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Shown as "ADRS_DESC" because VALUE is the column that AKTEST09Row.ADRS_DESC returns.
        ''' </summary>
        <DisplayName("ADRS_DESC")>
        Public Property ADRS_VALUE As String
            Get
                Return Me.Get(CType(_container, AKTEST09View).ADRS_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, AKTEST09View).ADRS_VALUEColumn, value)
            End Set
        End Property

        <DisplayName("ADRS_VALUEFIC")>
        Public Property ADRS_VALUEFIC As String
            Get
                Return Me.Get(CType(_container, AKTEST09View).ADRS_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, AKTEST09View).ADRS_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("ADRS_VALUEQMODE")>
        Public Property ADRS_VALUEQMODE As String
            Get
                Return Me.Get(CType(_container, AKTEST09View).ADRS_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, AKTEST09View).ADRS_VALUEQMODEColumn, value)
            End Set
        End Property

        <DisplayName("ADRS_VALUEINFOCONDPARAM")>
        Public Property ADRS_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(CType(_container, AKTEST09View).ADRS_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, AKTEST09View).ADRS_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Shown as "ADRS" because VALUEDB holds the ADRS code. This setter calls only Me.Set on
        ''' the view column. The copy into VALUE and the clearing of VALUE1 and VALUE2 belong to
        ''' AKTEST09Row.ADRS, not to this property.
        ''' </summary>
        <DisplayName("ADRS")>
        Public Property ADRS_VALUEDB As String
            Get
                Return Me.Get(CType(_container, AKTEST09View).ADRS_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, AKTEST09View).ADRS_VALUEDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' VALUE1 and VALUE2 keep their prefixed names as display names, like VALUEFIC, VALUEQMODE
        ''' and VALUEINFOCONDPARAM.
        ''' </summary>
        <DisplayName("ADRS_VALUE1")>
        Public Property ADRS_VALUE1 As String
            Get
                Return Me.Get(CType(_container, AKTEST09View).ADRS_VALUE1Column)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, AKTEST09View).ADRS_VALUE1Column, value)
            End Set
        End Property

        <DisplayName("ADRS_VALUE2")>
        Public Property ADRS_VALUE2 As String
            Get
                Return Me.Get(CType(_container, AKTEST09View).ADRS_VALUE2Column)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, AKTEST09View).ADRS_VALUE2Column, value)
            End Set
        End Property

        ''' <summary>
        ''' Shown as "ADRSAP_DESC", the VALUE column of the ADRSAP row.
        ''' </summary>
        <DisplayName("ADRSAP_DESC")>
        Public Property ADRSAP_VALUE As String
            Get
                Return Me.Get(CType(_container, AKTEST09View).ADRSAP_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, AKTEST09View).ADRSAP_VALUEColumn, value)
            End Set
        End Property

        <DisplayName("ADRSAP_VALUEFIC")>
        Public Property ADRSAP_VALUEFIC As String
            Get
                Return Me.Get(CType(_container, AKTEST09View).ADRSAP_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, AKTEST09View).ADRSAP_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("ADRSAP_VALUEQMODE")>
        Public Property ADRSAP_VALUEQMODE As String
            Get
                Return Me.Get(CType(_container, AKTEST09View).ADRSAP_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, AKTEST09View).ADRSAP_VALUEQMODEColumn, value)
            End Set
        End Property

        <DisplayName("ADRSAP_VALUEINFOCONDPARAM")>
        Public Property ADRSAP_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(CType(_container, AKTEST09View).ADRSAP_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, AKTEST09View).ADRSAP_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Shown as "ADRSAP". Like ADRS_VALUEDB, it writes only VALUEDB through the view column;
        ''' keeping VALUE in step is done by AKTEST09Row.ADRSAP.
        ''' </summary>
        <DisplayName("ADRSAP")>
        Public Property ADRSAP_VALUEDB As String
            Get
                Return Me.Get(CType(_container, AKTEST09View).ADRSAP_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, AKTEST09View).ADRSAP_VALUEDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Shown as "FUNKTION_DESC", the VALUE column of the FUNKTION row.
        ''' </summary>
        <DisplayName("FUNKTION_DESC")>
        Public Property FUNKTION_VALUE As String
            Get
                Return Me.Get(CType(_container, AKTEST09View).FUNKTION_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, AKTEST09View).FUNKTION_VALUEColumn, value)
            End Set
        End Property

        <DisplayName("FUNKTION_VALUEFIC")>
        Public Property FUNKTION_VALUEFIC As String
            Get
                Return Me.Get(CType(_container, AKTEST09View).FUNKTION_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, AKTEST09View).FUNKTION_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("FUNKTION_VALUEQMODE")>
        Public Property FUNKTION_VALUEQMODE As String
            Get
                Return Me.Get(CType(_container, AKTEST09View).FUNKTION_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, AKTEST09View).FUNKTION_VALUEQMODEColumn, value)
            End Set
        End Property

        <DisplayName("FUNKTION_VALUEINFOCONDPARAM")>
        Public Property FUNKTION_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(CType(_container, AKTEST09View).FUNKTION_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, AKTEST09View).FUNKTION_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Shown as "FUNKTION". It writes only VALUEDB through the view column, without the VALUE
        ''' mirroring done by AKTEST09Row.FUNKTION.
        ''' </summary>
        <DisplayName("FUNKTION")>
        Public Property FUNKTION_VALUEDB As String
            Get
                Return Me.Get(CType(_container, AKTEST09View).FUNKTION_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, AKTEST09View).FUNKTION_VALUEDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Shown as "POSTART1_DESC", the VALUE column of the POSTART1 row.
        ''' </summary>
        <DisplayName("POSTART1_DESC")>
        Public Property POSTART1_VALUE As String
            Get
                Return Me.Get(CType(_container, AKTEST09View).POSTART1_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, AKTEST09View).POSTART1_VALUEColumn, value)
            End Set
        End Property

        <DisplayName("POSTART1_VALUEFIC")>
        Public Property POSTART1_VALUEFIC As String
            Get
                Return Me.Get(CType(_container, AKTEST09View).POSTART1_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, AKTEST09View).POSTART1_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("POSTART1_VALUEQMODE")>
        Public Property POSTART1_VALUEQMODE As String
            Get
                Return Me.Get(CType(_container, AKTEST09View).POSTART1_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, AKTEST09View).POSTART1_VALUEQMODEColumn, value)
            End Set
        End Property

        <DisplayName("POSTART1_VALUEINFOCONDPARAM")>
        Public Property POSTART1_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(CType(_container, AKTEST09View).POSTART1_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, AKTEST09View).POSTART1_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Shown as "POSTART1". It writes only VALUEDB through the view column, without the VALUE
        ''' mirroring done by AKTEST09Row.POSTART1.
        ''' </summary>
        <DisplayName("POSTART1")>
        Public Property POSTART1_VALUEDB As String
            Get
                Return Me.Get(CType(_container, AKTEST09View).POSTART1_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, AKTEST09View).POSTART1_VALUEDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Shown as "POSTART2_DESC", the VALUE column of the POSTART2 row.
        ''' </summary>
        <DisplayName("POSTART2_DESC")>
        Public Property POSTART2_VALUE As String
            Get
                Return Me.Get(CType(_container, AKTEST09View).POSTART2_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, AKTEST09View).POSTART2_VALUEColumn, value)
            End Set
        End Property

        <DisplayName("POSTART2_VALUEFIC")>
        Public Property POSTART2_VALUEFIC As String
            Get
                Return Me.Get(CType(_container, AKTEST09View).POSTART2_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, AKTEST09View).POSTART2_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("POSTART2_VALUEQMODE")>
        Public Property POSTART2_VALUEQMODE As String
            Get
                Return Me.Get(CType(_container, AKTEST09View).POSTART2_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, AKTEST09View).POSTART2_VALUEQMODEColumn, value)
            End Set
        End Property

        <DisplayName("POSTART2_VALUEINFOCONDPARAM")>
        Public Property POSTART2_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(CType(_container, AKTEST09View).POSTART2_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, AKTEST09View).POSTART2_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Shown as "POSTART2". It writes only VALUEDB through the view column, without the VALUE
        ''' mirroring done by AKTEST09Row.POSTART2.
        ''' </summary>
        <DisplayName("POSTART2")>
        Public Property POSTART2_VALUEDB As String
            Get
                Return Me.Get(CType(_container, AKTEST09View).POSTART2_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, AKTEST09View).POSTART2_VALUEDBColumn, value)
            End Set
        End Property

    End Class


#End Region

End Class
End Namespace
