' Defines a base view over one parent table and five detail tables, where each detail row holds
' one value set (VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB) and is tied to a
' BV_FÄIDBER row through REFPKEY = PKEY. BV_FÄIDBERTable first builds its own three columns, then
' creates the five detail tables with itself as parent, then adds one relation from its PKEY to
' each detail REFPKEY. CreateView picks a view constructor from the runtime type of the parent
' row, and CreateColumns flattens the detail tables into 25 string view columns named
' table_column. Base rows reach their detail rows through lookup properties that add a missing
' detail row on first read, while BV_FÄIDBERRowView reads and writes the flattened view columns.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Collections
Imports ObroFen.Common
Imports ObroFen.Common.ColumnFilters
Imports PatConstants

Namespace BaseTypes.P6.TALA

    Partial Public Class BV_FÄIDBERView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Basis - View 
        ''' use all Key Columns as Columns
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub New(ByVal mt As BV_FÄIDBERTable)
            ' Root view over the whole table mt, used by CreateView when no parent row is given.
            ' Every constructor here passes the same view name literal, so a change to that name
            ' has to be made in all five places.
            MyBase.New("TALA_BV_FÄIDBER", mt)
        End Sub

        ''' <summary>
        ''' Hinzufügen einer sub-view an perent View
        ''' </summary>
        ''' <param name="parentRow">      direkt übergeordnete (parent) Zeile, auf die diese Untersicht sich bezieht</param>
        ''' <param name="relation"></param>
        ''' <remarks>beim CreateView generiert</remarks>
        Public Sub New(parentRow As TALAView.TALARowView, relation As ModelRelation)
            ' Sub-view hung under one TALA row view and the relation that leads to this table.
            ' CreateView selects this overload when the parent row is a TALARowView, and the
            ' relation is passed to the base unchanged.
            MyBase.New("TALA_BV_FÄIDBER", parentRow, relation)
        End Sub
        ''' <summary>
        ''' Same as the overload above, but for a raw TALARow rather than its row view wrapper. The
        ''' two are separate types, so CreateView needs a separate branch for each, and neither one
        ''' falls back to the other.
        ''' </summary>
        Public Sub New(parentRow As TALAView.TALATable.TALARow, relation As ModelRelation)
            MyBase.New("TALA_BV_FÄIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Hinzufügen einer Subview an perent row view
        ''' </summary>
        ''' <param name="parentRow">      direkt übergeordnete (parent) Zeile, auf die diese Untersicht sich bezieht</param>
        ''' <param name="relation"></param>
        ''' <remarks>beim CreateView generiert</remarks>
        Public Sub New(parentRow As BV_FÄIDBERView.BV_FÄIDBERRowView, relation As ModelRelation)
            ' Nests this view under a row view of its own type, so a BV_FÄIDBER row view can act
            ' as the parent of another BV_FÄIDBER view. The relation argument is handed to the
            ' base as given.
            MyBase.New("TALA_BV_FÄIDBER", parentRow, relation)
        End Sub
        ''' <summary>
        ''' Counterpart of the previous overload for a raw BV_FÄIDBERRow. CreateView picks it when
        ''' the parent is the table row itself and not its view wrapper.
        ''' </summary>
        Public Sub New(parentRow As BV_FÄIDBERView.BV_FÄIDBERTable.BV_FÄIDBERRow, relation As ModelRelation)
            MyBase.New("TALA_BV_FÄIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Alle Spalten aller os generieren 
        ''' </summary>
        ''' <remarks>called by Constructor and Sync</remarks>
        Protected Overrides Sub CreateColumns()

            ' Fetches the five detail tables by name from _tables. CType throws
            ' InvalidCastException if an entry holds another table class, so each name must map to
            ' the class that BV_FÄIDBERTable.CreateChildTables creates under that name.
            Dim FÄEINHBERTable As FÄEINHBERTable = CType(_tables.Value("FÄEINHBER"), FÄEINHBERTable)
            Dim FÄIDBERTable As FÄIDBERTable = CType(_tables.Value("FÄIDBER"), FÄIDBERTable)
            Dim FÄRNDSLBERTable As FÄRNDSLBERTable = CType(_tables.Value("FÄRNDSLBER"), FÄRNDSLBERTable)
            Dim FÄUIDBERTable As FÄUIDBERTable = CType(_tables.Value("FÄUIDBER"), FÄUIDBERTable)
            Dim FÄZTDIFFBERTable As FÄZTDIFFBERTable = CType(_tables.Value("FÄZTDIFFBER"), FÄZTDIFFBERTable)

            ' Each view column gets the detail table name as a prefix of the source column name,
            ' for example VALUEDB of FÄEINHBER becomes FÄEINHBER_VALUEDB, and wraps that source
            ' column. The backing field is assigned before Columns.Add, so the public ...Column
            ' property returns the same instance that is registered in Columns.
            _FÄEINHBER_VALUEColumn = New ModelColumn(Of String, String)("FÄEINHBER_VALUE", FÄEINHBERTable.VALUEColumn)
            ' Columns are added in a fixed order: table by table, and within each table VALUE,
            ' VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB. A column inserted here shifts the
            ' Add position of every later one.
            Columns.Add(_FÄEINHBER_VALUEColumn)
            _FÄEINHBER_VALUEFICColumn = New ModelColumn(Of String, String)("FÄEINHBER_VALUEFIC", FÄEINHBERTable.VALUEFICColumn)
            Columns.Add(_FÄEINHBER_VALUEFICColumn)
            _FÄEINHBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("FÄEINHBER_VALUEQMODE", FÄEINHBERTable.VALUEQMODEColumn)
            Columns.Add(_FÄEINHBER_VALUEQMODEColumn)
            _FÄEINHBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FÄEINHBER_VALUEINFOCONDPARAM", FÄEINHBERTable.VALUEINFOCONDPARAMColumn)
            Columns.Add(_FÄEINHBER_VALUEINFOCONDPARAMColumn)
            _FÄEINHBER_VALUEDBColumn = New ModelColumn(Of String, String)("FÄEINHBER_VALUEDB", FÄEINHBERTable.VALUEDBColumn)
            Columns.Add(_FÄEINHBER_VALUEDBColumn)

            ' Second block with the same five-column pattern against FÄIDBERTable. Only the prefix
            ' literal and the source table variable differ, so an edit copied from another block
            ' must change both together.
            _FÄIDBER_VALUEColumn = New ModelColumn(Of String, String)("FÄIDBER_VALUE", FÄIDBERTable.VALUEColumn)
            Columns.Add(_FÄIDBER_VALUEColumn)
            _FÄIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("FÄIDBER_VALUEFIC", FÄIDBERTable.VALUEFICColumn)
            Columns.Add(_FÄIDBER_VALUEFICColumn)
            _FÄIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("FÄIDBER_VALUEQMODE", FÄIDBERTable.VALUEQMODEColumn)
            Columns.Add(_FÄIDBER_VALUEQMODEColumn)
            _FÄIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FÄIDBER_VALUEINFOCONDPARAM", FÄIDBERTable.VALUEINFOCONDPARAMColumn)
            Columns.Add(_FÄIDBER_VALUEINFOCONDPARAMColumn)
            _FÄIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("FÄIDBER_VALUEDB", FÄIDBERTable.VALUEDBColumn)
            Columns.Add(_FÄIDBER_VALUEDBColumn)

            ' Third block, for FÄRNDSLBER. If the name literal and the source table do not match,
            ' the column name points to one detail table while its values come from another, and
            ' nothing here detects the mismatch.
            _FÄRNDSLBER_VALUEColumn = New ModelColumn(Of String, String)("FÄRNDSLBER_VALUE", FÄRNDSLBERTable.VALUEColumn)
            Columns.Add(_FÄRNDSLBER_VALUEColumn)
            _FÄRNDSLBER_VALUEFICColumn = New ModelColumn(Of String, String)("FÄRNDSLBER_VALUEFIC", FÄRNDSLBERTable.VALUEFICColumn)
            Columns.Add(_FÄRNDSLBER_VALUEFICColumn)
            _FÄRNDSLBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("FÄRNDSLBER_VALUEQMODE", FÄRNDSLBERTable.VALUEQMODEColumn)
            Columns.Add(_FÄRNDSLBER_VALUEQMODEColumn)
            _FÄRNDSLBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FÄRNDSLBER_VALUEINFOCONDPARAM", FÄRNDSLBERTable.VALUEINFOCONDPARAMColumn)
            Columns.Add(_FÄRNDSLBER_VALUEINFOCONDPARAMColumn)
            _FÄRNDSLBER_VALUEDBColumn = New ModelColumn(Of String, String)("FÄRNDSLBER_VALUEDB", FÄRNDSLBERTable.VALUEDBColumn)
            Columns.Add(_FÄRNDSLBER_VALUEDBColumn)

            ' Fourth block, sourced from FÄUIDBERTable. On BV_FÄIDBERRow the matching value
            ' shortcut is named FÄU instead of following the table name, so a search by table name
            ' does not find it.
            _FÄUIDBER_VALUEColumn = New ModelColumn(Of String, String)("FÄUIDBER_VALUE", FÄUIDBERTable.VALUEColumn)
            Columns.Add(_FÄUIDBER_VALUEColumn)
            _FÄUIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("FÄUIDBER_VALUEFIC", FÄUIDBERTable.VALUEFICColumn)
            Columns.Add(_FÄUIDBER_VALUEFICColumn)
            _FÄUIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("FÄUIDBER_VALUEQMODE", FÄUIDBERTable.VALUEQMODEColumn)
            Columns.Add(_FÄUIDBER_VALUEQMODEColumn)
            _FÄUIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FÄUIDBER_VALUEINFOCONDPARAM", FÄUIDBERTable.VALUEINFOCONDPARAMColumn)
            Columns.Add(_FÄUIDBER_VALUEINFOCONDPARAMColumn)
            _FÄUIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("FÄUIDBER_VALUEDB", FÄUIDBERTable.VALUEDBColumn)
            Columns.Add(_FÄUIDBER_VALUEDBColumn)

            ' Last block, for FÄZTDIFFBER. In total CreateColumns adds 25 columns, and none of
            ' them comes from the PKEY, REFPKEY or IDX columns of any table.
            _FÄZTDIFFBER_VALUEColumn = New ModelColumn(Of String, String)("FÄZTDIFFBER_VALUE", FÄZTDIFFBERTable.VALUEColumn)
            Columns.Add(_FÄZTDIFFBER_VALUEColumn)
            _FÄZTDIFFBER_VALUEFICColumn = New ModelColumn(Of String, String)("FÄZTDIFFBER_VALUEFIC", FÄZTDIFFBERTable.VALUEFICColumn)
            Columns.Add(_FÄZTDIFFBER_VALUEFICColumn)
            _FÄZTDIFFBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("FÄZTDIFFBER_VALUEQMODE", FÄZTDIFFBERTable.VALUEQMODEColumn)
            Columns.Add(_FÄZTDIFFBER_VALUEQMODEColumn)
            _FÄZTDIFFBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FÄZTDIFFBER_VALUEINFOCONDPARAM", FÄZTDIFFBERTable.VALUEINFOCONDPARAMColumn)
            Columns.Add(_FÄZTDIFFBER_VALUEINFOCONDPARAMColumn)
            _FÄZTDIFFBER_VALUEDBColumn = New ModelColumn(Of String, String)("FÄZTDIFFBER_VALUEDB", FÄZTDIFFBERTable.VALUEDBColumn)
            Columns.Add(_FÄZTDIFFBER_VALUEDBColumn)

        End Sub

#Region "Table columns"

        ''' <summary>
        ''' FÄEINHBER_DESC (view only)
        ''' </summary>
        Protected _FÄEINHBER_VALUEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' These backing fields stay Nothing until CreateColumns runs. The public ...Column
        ''' properties and every BV_FÄIDBERRowView accessor read them, so before that point the
        ''' properties return Nothing and the row view hands Nothing to [Get] and [Set].
        ''' </summary>
        Protected _FÄEINHBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _FÄEINHBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _FÄEINHBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _FÄEINHBER_VALUEDBColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' FÄIDBER_DESC (view only)
        ''' </summary>
        Protected _FÄIDBER_VALUEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Fields for the FÄIDBER block. Each call to CreateColumns assigns new ModelColumn
        ''' instances to them, so after a second call the properties expose the newer objects and no
        ''' longer the first ones.
        ''' </summary>
        Protected _FÄIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _FÄIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _FÄIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _FÄIDBER_VALUEDBColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' FÄRNDSLBER_DESC (view only)
        ''' </summary>
        Protected _FÄRNDSLBER_VALUEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Fields for the FÄRNDSLBER block. They are Protected, so a derived view may reassign
        ''' them, and the row view then reads through whatever instance the field holds at the time
        ''' of the call.
        ''' </summary>
        Protected _FÄRNDSLBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _FÄRNDSLBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _FÄRNDSLBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _FÄRNDSLBER_VALUEDBColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' FÄUIDBER_DESC (view only)
        ''' </summary>
        Protected _FÄUIDBER_VALUEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Fields for the FÄUIDBER block. The exposing properties further down are named after
        ''' these fields without the leading underscore.
        ''' </summary>
        Protected _FÄUIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _FÄUIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _FÄUIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _FÄUIDBER_VALUEDBColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' FÄZTDIFFBER_DESC (view only)
        ''' </summary>
        Protected _FÄZTDIFFBER_VALUEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Fields for the FÄZTDIFFBER block, the last five of the 25 set by CreateColumns.
        ''' </summary>
        Protected _FÄZTDIFFBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _FÄZTDIFFBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _FÄZTDIFFBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _FÄZTDIFFBER_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Read-only accessors over the backing fields. BV_FÄIDBERRowView passes them to [Get] and
        ''' [Set], so every row view property depends on CreateColumns having already run for the
        ''' view it belongs to.
        ''' </summary>
        Public ReadOnly Property FÄEINHBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _FÄEINHBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property FÄEINHBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _FÄEINHBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property FÄEINHBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _FÄEINHBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property FÄEINHBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _FÄEINHBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property FÄEINHBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _FÄEINHBER_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' FÄIDBER accessors: same pattern, each returning its field exactly as CreateColumns last
        ''' set it.
        ''' </summary>
        Public ReadOnly Property FÄIDBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _FÄIDBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property FÄIDBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _FÄIDBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property FÄIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _FÄIDBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property FÄIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _FÄIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property FÄIDBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _FÄIDBER_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' FÄRNDSLBER accessors; there are no setters, so outside code can replace a column only
        ''' through the Protected field.
        ''' </summary>
        Public ReadOnly Property FÄRNDSLBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _FÄRNDSLBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property FÄRNDSLBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _FÄRNDSLBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property FÄRNDSLBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _FÄRNDSLBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property FÄRNDSLBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _FÄRNDSLBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property FÄRNDSLBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _FÄRNDSLBER_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' FÄUIDBER accessors, read by the FÄUIDBER_... properties of BV_FÄIDBERRowView.
        ''' </summary>
        Public ReadOnly Property FÄUIDBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _FÄUIDBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property FÄUIDBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _FÄUIDBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property FÄUIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _FÄUIDBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property FÄUIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _FÄUIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property FÄUIDBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _FÄUIDBER_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' FÄZTDIFFBER accessors, closing the set of 25 column properties that mirror the fields
        ''' one to one.
        ''' </summary>
        Public ReadOnly Property FÄZTDIFFBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _FÄZTDIFFBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property FÄZTDIFFBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _FÄZTDIFFBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property FÄZTDIFFBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _FÄZTDIFFBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property FÄZTDIFFBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _FÄZTDIFFBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property FÄZTDIFFBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _FÄZTDIFFBER_VALUEDBColumn
            End Get
        End Property

#End Region

        ''' <summary>
        ''' handles return class types
        ''' </summary>
        ''' <param name="innerRow"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Protected Overloads Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            ' Wraps each inner row of the base table in a typed row view bound to this view. CType
            ' throws InvalidCastException for an inner row of another class and passes Nothing
            ' through unchanged, so the inner row must come from BV_FÄIDBERTable.
            Return New BV_FÄIDBERRowView(Me, CType(innerRow, BV_FÄIDBERTable.BV_FÄIDBERRow))
        End Function

        ''' <summary>
        ''' Gibt zu Table zugehörigen RowView Typ zurück
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                ' Reports the row view class without needing an instance. It has to name the same
                ' class that NewRow above creates.
                Return GetType(BV_FÄIDBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Base table of the view. It holds only PKEY, REFPKEY and IDX, owns the five detail
        ''' tables, and gives its rows shortcut properties to one detail row per detail table.
        ''' </summary>
        Public Class BV_FÄIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The column objects are ReadOnly fields set in the constructors, so one table
            ''' instance keeps the same column objects for its whole life. Row accessors cast their
            ''' container to this class to reach them.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)

            ''' <summary>
            ''' Bare constructor used by Clone. It builds and registers the three own columns but
            ''' creates no detail tables and no relations; InitClone receives the result as its
            ''' target.
            ''' </summary>
            Protected Sub New()
                MyBase.New("BV_FÄIDBER")
                ' PKEY is the only column flagged IsPKey. PKEY and REFPKEY are created with
                ' Nothing as their second argument, and IDX with 0.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                ' AddColumns must come after the three assignments above. Called earlier, it would
                ' register Nothing in place of each column, because the ReadOnly fields are still
                ' unset.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Full constructor under a TALA table. The order is fixed: create the column objects,
            ''' register them, create the detail tables, build the relations, and call InitClass
            ''' last.
            ''' </summary>
            Public Sub New(parentTable As TALAView.TALATable)
                MyBase.New("BV_FÄIDBER", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                AddColumns()
                ' The detail tables are created before the relations because each CreateRelation
                ' below looks up a REFPKEY column by detail table name. Each detail constructor
                ' receives this table as its parent.
                CreateChildTables()
                ' Links PKEY of this table to REFPKEY of FÄEINHBER. The relation name joins the
                ' two table names with an underscore, the same pattern the four relations that
                ' follow use.
                CreateRelation("BV_FÄIDBER_FÄEINHBER", Columns.Column("PKEY"), Column("FÄEINHBER", "REFPKEY"), True)
                CreateRelation("BV_FÄIDBER_FÄIDBER", Columns.Column("PKEY"), Column("FÄIDBER", "REFPKEY"), True)
                CreateRelation("BV_FÄIDBER_FÄRNDSLBER", Columns.Column("PKEY"), Column("FÄRNDSLBER", "REFPKEY"), True)
                CreateRelation("BV_FÄIDBER_FÄUIDBER", Columns.Column("PKEY"), Column("FÄUIDBER", "REFPKEY"), True)
                CreateRelation("BV_FÄIDBER_FÄZTDIFFBER", Columns.Column("PKEY"), Column("FÄZTDIFFBER", "REFPKEY"), True)
                ' InitClass runs last in both constructors, after the columns exist and, in this
                ' constructor, after the detail tables and relations exist too.
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Clones through the bare constructor, so the copy gets no detail tables or
                ' relations from its own construction. InitClone gets this new instance to fill.
                Return InitClone(New BV_FÄIDBERTable())
            End Function

            ''' <summary>
            ''' Registers the three columns in the order PKEY, REFPKEY, IDX. Both constructors call
            ''' it right after creating the column objects.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
            End Sub

            ''' <summary>
            ''' Creates one detail table of each kind, each given this table as parent. An override
            ''' must still create tables named FÄEINHBER, FÄIDBER, FÄRNDSLBER, FÄUIDBER and
            ''' FÄZTDIFFBER, because the constructor builds relations to those names and the view's
            ''' CreateColumns casts them by name. Being called from a constructor, an override runs
            ''' before the subclass's own field initialisers and constructor body.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim einhberTable As New FÄEINHBERTable(Me)
                Dim idberTable As New FÄIDBERTable(Me)
                Dim rndslberTable As New FÄRNDSLBERTable(Me)
                Dim uidberTable As New FÄUIDBERTable(Me)
                Dim ztdiffberTable As New FÄZTDIFFBERTable(Me)
            End Sub

            ''' <summary>
            ''' Builds the view that fits the parent context. No parent row gives a root view over
            ''' this table, each of the four known row types selects its own constructor overload,
            ''' and any other row type is left to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Dim view As ObroFen.Data.ModelView
                ' This check comes first. TypeOf on Nothing is False for every type, so without
                ' this branch a missing parent would fall through to MyBase.CreateView instead of
                ' producing the root view.
                If parentRow Is Nothing Then
                    view = New BV_FÄIDBERView(Me)
                ElseIf TypeOf parentRow Is TALAView.TALARowView Then
                    ' The TALA row view and the raw TALA row are distinct types, so each gets its
                    ' own branch and its own constructor overload.
                    view = New BV_FÄIDBERView(CType(parentRow, TALAView.TALARowView), parentRelation)
                ElseIf TypeOf parentRow Is TALAView.TALATable.TALARow Then
                    view = New BV_FÄIDBERView(CType(parentRow, TALAView.TALATable.TALARow), parentRelation)
                ElseIf TypeOf parentRow Is BV_FÄIDBERView.BV_FÄIDBERRowView Then
                    ' Self-nesting case: a row view of this table acts as the parent, and the new
                    ' view is built under it with the given relation.
                    view = New BV_FÄIDBERView(CType(parentRow, BV_FÄIDBERView.BV_FÄIDBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is BV_FÄIDBERView.BV_FÄIDBERTable.BV_FÄIDBERRow Then
                    view = New BV_FÄIDBERView(CType(parentRow, BV_FÄIDBERView.BV_FÄIDBERTable.BV_FÄIDBERRow), parentRelation)
                Else
                    ' Any parent row type not listed above, including rows of other tables, is
                    ' handed to the base CreateView unchanged.
                    view = MyBase.CreateView(parentRelation, parentRow)
                End If
                Return view
            End Function

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Every new row gets its primary key from RowIdentifier. The detail-row shortcuts
                ' on BV_FÄIDBERRow later overwrite that key with a GUID for the detail rows they
                ' create.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Every new row goes through InitRow, so a row returned by NewRow already carries
                ' a PKEY before it is added to the table.
                Return InitRow(New BV_FÄIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(BV_FÄIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    ' Marks this as the base table of a view; the five detail tables report
                    ' BaseViewDetail instead.
                    Return enumTableKind.BaseView
                End Get
            End Property

            ''' <summary>
            ''' Typed row of the base table. Besides its three column properties, it offers for each
            ''' detail table a row shortcut plus a value and description pair.
            ''' </summary>
            Public Class BV_FÄIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As BV_FÄIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        ' Each accessor casts _container to BV_FÄIDBERTable to reach the column
                        ' object. The row must therefore belong to a table of that class, or CType
                        ' throws InvalidCastException.
                        Return [Get](Of String)(CType(_container, BV_FÄIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, BV_FÄIDBERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, BV_FÄIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, BV_FÄIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, BV_FÄIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, BV_FÄIDBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Finds the FÄEINHBER detail row whose REFPKEY equals this row's PKEY, and creates
                ''' and adds one if none exists. A read of this property can therefore add a row to
                ''' the detail table.
                ''' </summary>
                Public ReadOnly Property FÄEINHBER_Row As FÄEINHBERTable.FÄEINHBERRow
                    Get
                        Dim row As FÄEINHBERTable.FÄEINHBERRow
                        ' Asks GetSafeChildTableProperties for the detail table by name and casts
                        ' the result to FÄEINHBERTable. CType throws InvalidCastException if that
                        ' name yields another table class.
                        Dim childTable As FÄEINHBERTable = CType(GetSafeChildTableProperties("FÄEINHBER"), FÄEINHBERTable)
                        ' Looks up rows through an index on REFPKEY alone, keyed by this row's
                        ' PKEY. The column array and the key array must match in length and order,
                        ' here one element each.
                        Dim foundRows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        ' When several detail rows share this REFPKEY, only the first in the
                        ' collection is returned; the others are neither read nor changed here.
                        If foundRows.Count <> 0 Then
                            row = CType(foundRows(0), FÄEINHBERTable.FÄEINHBERRow)
                        Else
                            ' The table's NewRow runs InitRow, which fills PKEY from
                            ' RowIdentifier; the next line replaces that value.
                            row = CType(childTable.NewRow(), FÄEINHBERTable.FÄEINHBERRow)
                            ' The key becomes a new GUID in format N, which is 32 hexadecimal
                            ' digits with no hyphens or braces.
                            row.PKEY = Guid.NewGuid().ToString("N")
                            ' Setting REFPKEY to this row's PKEY is the link the lookup above
                            ' searches on. Without it, the created row would not match the next
                            ' lookup for this parent.
                            row.REFPKEY = PKEY
                            ' The row is added only after both keys are set, so it enters the
                            ' detail table already linked to this parent.
                            childTable.AddRow(row)
                        End If
                        Return row
                    End Get
                End Property
                ''' <summary>
                ''' Value shortcut for FÄEINHBER. It returns VALUEDB of the detail row, creating
                ''' that row first if it does not exist yet.
                ''' </summary>
                Public Property FÄEINH As String
                    Get
                        Return FÄEINHBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' With evaluates FÄEINHBER_Row once, so the lookup-or-create runs a single
                        ' time for the comparison and both writes.
                        With FÄEINHBER_Row
                            ' Writes happen only when CommonFunctions.Compare.String reports the
                            ' stored VALUEDB and the new value as different. Example: with VALUEDB
                            ' "A" and VALUE "Alpha", setting "A" leaves both unchanged, while
                            ' setting "B" makes both "B".
                            If Not CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                ' VALUE receives the same raw value, so after a change the
                                ' matching _DESC property returns the value itself until something
                                ' else writes VALUE.
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Description for FÄEINHBER, read from VALUE. Like the value getter, reading it
                ''' can create the detail row.
                ''' </summary>
                Public ReadOnly Property FÄEINH_DESC As String
                    Get
                        Return FÄEINHBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same lookup-or-create as FÄEINHBER_Row, but against FÄIDBERTable. Each detail
                ''' table keeps its own rows, keyed separately by REFPKEY, so one parent can gain up
                ''' to five detail rows through these shortcuts.
                ''' </summary>
                Public ReadOnly Property FÄIDBER_Row As FÄIDBERTable.FÄIDBERRow
                    Get
                        Dim row As FÄIDBERTable.FÄIDBERRow
                        Dim childTable As FÄIDBERTable = CType(GetSafeChildTableProperties("FÄIDBER"), FÄIDBERTable)
                        Dim foundRows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If foundRows.Count <> 0 Then
                            row = CType(foundRows(0), FÄIDBERTable.FÄIDBERRow)
                        Else
                            row = CType(childTable.NewRow(), FÄIDBERTable.FÄIDBERRow)
                            ' Detail keys are generated separately for each table, so the detail
                            ' rows of one parent have unrelated PKEYs and are tied together only
                            ' through their shared REFPKEY.
                            row.PKEY = Guid.NewGuid().ToString("N")
                            row.REFPKEY = PKEY
                            childTable.AddRow(row)
                        End If
                        Return row
                    End Get
                End Property
                ''' <summary>
                ''' The setter guards with the same string comparison as FÄEINH. Assigning the
                ''' current VALUEDB therefore rewrites neither VALUEDB nor a description held in
                ''' VALUE.
                ''' </summary>
                Public Property FÄID As String
                    Get
                        Return FÄIDBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With FÄIDBER_Row
                            If Not CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE of the FÄIDBER detail row, which holds the same text as VALUEDB
                ''' right after any change made through FÄID.
                ''' </summary>
                Public ReadOnly Property FÄID_DESC As String
                    Get
                        Return FÄIDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' FÄRNDSLBER version of the lookup. A read on a parent whose PKEY has no matching
                ''' detail row adds one, so even a read for display can change the detail table.
                ''' </summary>
                Public ReadOnly Property FÄRNDSLBER_Row As FÄRNDSLBERTable.FÄRNDSLBERRow
                    Get
                        Dim row As FÄRNDSLBERTable.FÄRNDSLBERRow
                        Dim childTable As FÄRNDSLBERTable = CType(GetSafeChildTableProperties("FÄRNDSLBER"), FÄRNDSLBERTable)
                        Dim foundRows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If foundRows.Count <> 0 Then
                            row = CType(foundRows(0), FÄRNDSLBERTable.FÄRNDSLBERRow)
                        Else
                            ' The cast to FÄRNDSLBERRow relies on FÄRNDSLBERTable.NewRow creating
                            ' that class, which its NewRow further down does.
                            row = CType(childTable.NewRow(), FÄRNDSLBERTable.FÄRNDSLBERRow)
                            row.PKEY = Guid.NewGuid().ToString("N")
                            row.REFPKEY = PKEY
                            childTable.AddRow(row)
                        End If
                        Return row
                    End Get
                End Property
                Public Property FÄRNDSL As String
                    Get
                        Return FÄRNDSLBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' Compare-then-write leaves VALUE alone for unchanged input. Example: with
                        ' VALUEDB "1" and VALUE "one", assigning "1" changes nothing, while
                        ' assigning "2" sets both to "2".
                        With FÄRNDSLBER_Row
                            If Not CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Description for FÄRNDSLBER from VALUE; it can create the detail row, just as
                ''' FÄRNDSL can.
                ''' </summary>
                Public ReadOnly Property FÄRNDSL_DESC As String
                    Get
                        Return FÄRNDSLBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' FÄUIDBER version of the lookup-or-create. The created row gets a GUID key and
                ''' REFPKEY = PKEY before it is added.
                ''' </summary>
                Public ReadOnly Property FÄUIDBER_Row As FÄUIDBERTable.FÄUIDBERRow
                    Get
                        Dim row As FÄUIDBERTable.FÄUIDBERRow
                        Dim childTable As FÄUIDBERTable = CType(GetSafeChildTableProperties("FÄUIDBER"), FÄUIDBERTable)
                        Dim foundRows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If foundRows.Count <> 0 Then
                            row = CType(foundRows(0), FÄUIDBERTable.FÄUIDBERRow)
                        Else
                            row = CType(childTable.NewRow(), FÄUIDBERTable.FÄUIDBERRow)
                            row.PKEY = Guid.NewGuid().ToString("N")
                            row.REFPKEY = PKEY
                            childTable.AddRow(row)
                        End If
                        Return row
                    End Get
                End Property
                ''' <summary>
                ''' Value shortcut on VALUEDB of the FÄUIDBER detail row, paired with FÄU_DESC on
                ''' VALUE.
                ''' </summary>
                Public Property FÄU As String
                    Get
                        Return FÄUIDBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' With evaluates the detail row once, so a single lookup serves both the
                        ' comparison and the two writes.
                        With FÄUIDBER_Row
                            If Not CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                Public ReadOnly Property FÄU_DESC As String
                    Get
                        Return FÄUIDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' FÄZTDIFFBER version of the lookup-or-create, the last of the five detail-row
                ''' shortcuts.
                ''' </summary>
                Public ReadOnly Property FÄZTDIFFBER_Row As FÄZTDIFFBERTable.FÄZTDIFFBERRow
                    Get
                        Dim row As FÄZTDIFFBERTable.FÄZTDIFFBERRow
                        Dim childTable As FÄZTDIFFBERTable = CType(GetSafeChildTableProperties("FÄZTDIFFBER"), FÄZTDIFFBERTable)
                        Dim foundRows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        ' Count is checked before indexing, so foundRows(0) is never read on an
                        ' empty collection.
                        If foundRows.Count <> 0 Then
                            row = CType(foundRows(0), FÄZTDIFFBERTable.FÄZTDIFFBERRow)
                        Else
                            row = CType(childTable.NewRow(), FÄZTDIFFBERTable.FÄZTDIFFBERRow)
                            row.PKEY = Guid.NewGuid().ToString("N")
                            row.REFPKEY = PKEY
                            childTable.AddRow(row)
                        End If
                        Return row
                    End Get
                End Property
                ''' <summary>
                ''' Value shortcut on VALUEDB of the FÄZTDIFFBER detail row. Its setter writes
                ''' VALUEDB and VALUE together, and only when they differ from the stored VALUEDB.
                ''' </summary>
                Public Property FÄZTDIFF As String
                    Get
                        Return FÄZTDIFFBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With FÄZTDIFFBER_Row
                            If Not CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Description for FÄZTDIFFBER from VALUE; like the other _DESC properties it has
                ''' no setter and changes only through FÄZTDIFF or direct writes to the detail row.
                ''' </summary>
                Public ReadOnly Property FÄZTDIFF_DESC As String
                    Get
                        Return FÄZTDIFFBER_Row.VALUE
                    End Get
                End Property
            End Class
        End Class

        ''' <summary>
        ''' Detail table holding, for each parent, one value set in five string columns next to
        ''' PKEY, REFPKEY and IDX. The four detail classes that follow repeat this structure under
        ''' their own names.
        ''' </summary>
        Public Class FÄEINHBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The fields are ReadOnly and set in each constructor before AddColumns, which
            ''' registers them in declaration order.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Parentless constructor used by Clone. It creates and registers the eight columns but
            ''' links the table to no parent.
            ''' </summary>
            Protected Sub New()
                MyBase.New("FÄEINHBER")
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
            ''' Called by BV_FÄIDBERTable.CreateChildTables with the parent table. The name
            ''' FÄEINHBER is the one the parent's relation and the view's CreateColumns look up.
            ''' </summary>
            Public Sub New(parentTable As BV_FÄIDBERTable)
                MyBase.New("FÄEINHBER", parentTable)
                ' PKEY is the only column flagged IsPKey. The string columns are created with
                ' Nothing as their second argument and IDX with 0.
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
                ' The copy comes from the parentless constructor and is passed to InitClone as its
                ' target.
                Return InitClone(New FÄEINHBERTable())
            End Function

            ''' <summary>
            ''' Registration order is PKEY, REFPKEY, IDX, then the five value columns, the same
            ''' order the fields are declared in.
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

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Sets PKEY from RowIdentifier for each row made by NewRow. Rows created through
                ' the parent's FÄEINHBER_Row shortcut get a GUID in its place right afterwards.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New FÄEINHBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(FÄEINHBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    ' Marks this as a detail table of the base view, in contrast to the BaseView
                    ' kind of BV_FÄIDBERTable.
                    Return enumTableKind.BaseViewDetail
                End Get
            End Property

            ''' <summary>
            ''' Typed access to the eight columns. Each accessor casts _container to FÄEINHBERTable,
            ''' so the row must belong to a table of that class.
            ''' </summary>
            Public Class FÄEINHBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As FÄEINHBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, FÄEINHBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, FÄEINHBERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, FÄEINHBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, FÄEINHBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, FÄEINHBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, FÄEINHBERTable).IDXColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE is written together with VALUEDB by the parent's FÄEINH setter and read
                ''' back as FÄEINH_DESC; writing it here bypasses that pairing.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(CType(_container, FÄEINHBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, FÄEINHBERTable).VALUEColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM are not touched by the parent's
                ''' shortcuts; they are reached only through these accessors or through the view
                ''' columns of the same names.
                ''' </summary>
                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(CType(_container, FÄEINHBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, FÄEINHBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(CType(_container, FÄEINHBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, FÄEINHBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(CType(_container, FÄEINHBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, FÄEINHBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB backs the parent's FÄEINH property and is the field compared before any
                ''' write made through it.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(CType(_container, FÄEINHBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, FÄEINHBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class

        ''' <summary>
        ''' Second detail table with the same eight columns. It is created under the parent as
        ''' FÄIDBER and reached from BV_FÄIDBERRow through FÄIDBER_Row, FÄID and FÄID_DESC.
        ''' </summary>
        Public Class FÄIDBERTable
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
            ''' Parentless constructor for Clone; it builds the same columns as the parented
            ''' constructor below.
            ''' </summary>
            Protected Sub New()
                MyBase.New("FÄIDBER")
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
            ''' Parented constructor called from CreateChildTables; the name FÄIDBER must match the
            ''' relation BV_FÄIDBER_FÄIDBER and the view's lookup.
            ''' </summary>
            Public Sub New(parentTable As BV_FÄIDBERTable)
                MyBase.New("FÄIDBER", parentTable)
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
                Return InitClone(New FÄIDBERTable())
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

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' InitRow fills PKEY from RowIdentifier; FÄIDBER_Row then replaces it with a GUID
                ' for the rows it adds.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New FÄIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(FÄIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    ' Reports BaseViewDetail, like the other four detail tables.
                    Return enumTableKind.BaseViewDetail
                End Get
            End Property

            ''' <summary>
            ''' Row class for FÄIDBER. Its accessors cast _container to FÄIDBERTable, so a
            ''' FÄIDBERRow placed in another table class fails on first access.
            ''' </summary>
            Public Class FÄIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As FÄIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, FÄIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, FÄIDBERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, FÄIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, FÄIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, FÄIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, FÄIDBERTable).IDXColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE here is what FÄID_DESC on the parent row returns.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(CType(_container, FÄIDBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, FÄIDBERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(CType(_container, FÄIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, FÄIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(CType(_container, FÄIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, FÄIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(CType(_container, FÄIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, FÄIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB here is what FÄID returns and what its setter compares against.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(CType(_container, FÄIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, FÄIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class

        ''' <summary>
        ''' Third detail table, created as FÄRNDSLBER and reached through FÄRNDSLBER_Row, FÄRNDSL
        ''' and FÄRNDSL_DESC on the parent row.
        ''' </summary>
        Public Class FÄRNDSLBERTable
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
            ''' Parentless constructor for Clone, with the same column setup as the parented one.
            ''' </summary>
            Protected Sub New()
                MyBase.New("FÄRNDSLBER")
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
            ''' Parented constructor; CreateChildTables passes the BV_FÄIDBERTable that owns this
            ''' table.
            ''' </summary>
            Public Sub New(parentTable As BV_FÄIDBERTable)
                MyBase.New("FÄRNDSLBER", parentTable)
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
                Return InitClone(New FÄRNDSLBERTable())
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

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' PKEY comes from RowIdentifier here, before FÄRNDSLBER_Row overwrites it for rows
                ' it creates.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New FÄRNDSLBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(FÄRNDSLBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.BaseViewDetail
                End Get
            End Property

            ''' <summary>
            ''' Row class for FÄRNDSLBER. Its VALUEDB and VALUE feed FÄRNDSL and FÄRNDSL_DESC on the
            ''' parent row.
            ''' </summary>
            Public Class FÄRNDSLBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As FÄRNDSLBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, FÄRNDSLBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, FÄRNDSLBERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, FÄRNDSLBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, FÄRNDSLBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, FÄRNDSLBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, FÄRNDSLBERTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(CType(_container, FÄRNDSLBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, FÄRNDSLBERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(CType(_container, FÄRNDSLBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, FÄRNDSLBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(CType(_container, FÄRNDSLBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, FÄRNDSLBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(CType(_container, FÄRNDSLBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, FÄRNDSLBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB is the field compared by the parent's FÄRNDSL setter before it writes.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(CType(_container, FÄRNDSLBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, FÄRNDSLBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class

        ''' <summary>
        ''' Fourth detail table, created as FÄUIDBER and reached through FÄUIDBER_Row, FÄU and
        ''' FÄU_DESC on the parent row.
        ''' </summary>
        Public Class FÄUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            Protected Sub New()
                MyBase.New("FÄUIDBER")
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
            ''' Parented constructor; the name FÄUIDBER must match the relation BV_FÄIDBER_FÄUIDBER
            ''' and the view's lookup.
            ''' </summary>
            Public Sub New(parentTable As BV_FÄIDBERTable)
                MyBase.New("FÄUIDBER", parentTable)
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
                Return InitClone(New FÄUIDBERTable())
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

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' PKEY comes from RowIdentifier here, then FÄUIDBER_Row replaces it with a GUID
                ' for the rows it adds.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New FÄUIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(FÄUIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.BaseViewDetail
                End Get
            End Property

            ''' <summary>
            ''' Row class for FÄUIDBER, with typed accessors cast through FÄUIDBERTable.
            ''' </summary>
            Public Class FÄUIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As FÄUIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, FÄUIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, FÄUIDBERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, FÄUIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, FÄUIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, FÄUIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, FÄUIDBERTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(CType(_container, FÄUIDBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, FÄUIDBERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(CType(_container, FÄUIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, FÄUIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(CType(_container, FÄUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, FÄUIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(CType(_container, FÄUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, FÄUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB is read by FÄU on the parent row, and VALUE above is read by FÄU_DESC.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(CType(_container, FÄUIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, FÄUIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class

        ''' <summary>
        ''' Fifth and last detail table, created as FÄZTDIFFBER and reached through FÄZTDIFFBER_Row,
        ''' FÄZTDIFF and FÄZTDIFF_DESC.
        ''' </summary>
        Public Class FÄZTDIFFBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            Protected Sub New()
                MyBase.New("FÄZTDIFFBER")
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
            ''' Parented constructor; the name FÄZTDIFFBER must match the relation
            ''' BV_FÄIDBER_FÄZTDIFFBER and the view's lookup.
            ''' </summary>
            Public Sub New(parentTable As BV_FÄIDBERTable)
                MyBase.New("FÄZTDIFFBER", parentTable)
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
                Return InitClone(New FÄZTDIFFBERTable())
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

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' PKEY comes from RowIdentifier here, then FÄZTDIFFBER_Row replaces it with a GUID
                ' for the rows it adds.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New FÄZTDIFFBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(FÄZTDIFFBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.BaseViewDetail
                End Get
            End Property

            ''' <summary>
            ''' Row class for FÄZTDIFFBER, with its accessors cast through FÄZTDIFFBERTable.
            ''' </summary>
            Public Class FÄZTDIFFBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As FÄZTDIFFBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, FÄZTDIFFBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, FÄZTDIFFBERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, FÄZTDIFFBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, FÄZTDIFFBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, FÄZTDIFFBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, FÄZTDIFFBERTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(CType(_container, FÄZTDIFFBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, FÄZTDIFFBERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(CType(_container, FÄZTDIFFBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, FÄZTDIFFBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(CType(_container, FÄZTDIFFBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, FÄZTDIFFBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(CType(_container, FÄZTDIFFBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, FÄZTDIFFBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB backs FÄZTDIFF on the parent row, while VALUE backs FÄZTDIFF_DESC.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(CType(_container, FÄZTDIFFBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, FÄZTDIFFBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class

        Partial Public Class BV_FÄIDBERRowView
            Inherits ModelRowView

            ''' <summary>
            ''' Row view properties go through the view's flattened column objects, not the detail
            ''' row shortcuts. This one reaches FÄEINHBER's VALUE, and the DisplayNameAttribute from
            ''' System.ComponentModel gives the label that property-descriptor consumers such as
            ''' bound grids show, here FÄEINHBER_DESC.
            ''' </summary>
            <DisplayName("FÄEINHBER_DESC")>
            Public Property FÄEINHBER_VALUE As String     ' nothing special for now
                Get
                    ' Casts _container to BV_FÄIDBERView, so this row view must belong to a view
                    ' of that class. The column is the field assigned by CreateColumns and is
                    ' Nothing before that runs.
                    Return [Get](Of String)(CType(_container, BV_FÄIDBERView).FÄEINHBER_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BV_FÄIDBERView).FÄEINHBER_VALUEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM keep their column names as display
            ''' labels; only VALUE and VALUEDB are relabelled.
            ''' </summary>
            <DisplayName("FÄEINHBER_VALUEFIC")>
            Public Property FÄEINHBER_VALUEFIC As String     ' nothing special for now
                Get
                    Return [Get](Of String)(CType(_container, BV_FÄIDBERView).FÄEINHBER_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BV_FÄIDBERView).FÄEINHBER_VALUEFICColumn, value)
                End Set
            End Property
            <DisplayName("FÄEINHBER_VALUEQMODE")>
            Public Property FÄEINHBER_VALUEQMODE As String     ' nothing special for now
                Get
                    Return [Get](Of String)(CType(_container, BV_FÄIDBERView).FÄEINHBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BV_FÄIDBERView).FÄEINHBER_VALUEQMODEColumn, value)
                End Set
            End Property
            <DisplayName("FÄEINHBER_VALUEINFOCONDPARAM")>
            Public Property FÄEINHBER_VALUEINFOCONDPARAM As String     ' nothing special for now
                Get
                    Return [Get](Of String)(CType(_container, BV_FÄIDBERView).FÄEINHBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BV_FÄIDBERView).FÄEINHBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEDB is labelled with the bare table name, pairing with the _DESC label on VALUE.
            ''' This is the same value and description split that BV_FÄIDBERRow offers through
            ''' FÄEINH and FÄEINH_DESC.
            ''' </summary>
            <DisplayName("FÄEINHBER")>
            Public Property FÄEINHBER_VALUEDB As String     ' nothing special for now
                Get
                    Return [Get](Of String)(CType(_container, BV_FÄIDBERView).FÄEINHBER_VALUEDBColumn)
                End Get
                Set(value As String)
                    ' Unlike the FÄEINH setter on the base row, this setter writes VALUEDB alone
                    ' and leaves VALUE as it is.
                    [Set](Of String)(CType(_container, BV_FÄIDBERView).FÄEINHBER_VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' FÄIDBER group, same layout as FÄEINHBER: VALUE shown as FÄIDBER_DESC, the three
            ''' middle columns under their own names, VALUEDB as FÄIDBER.
            ''' </summary>
            <DisplayName("FÄIDBER_DESC")>
            Public Property FÄIDBER_VALUE As String     ' nothing special for now
                Get
                    Return [Get](Of String)(CType(_container, BV_FÄIDBERView).FÄIDBER_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BV_FÄIDBERView).FÄIDBER_VALUEColumn, value)
                End Set
            End Property
            <DisplayName("FÄIDBER_VALUEFIC")>
            Public Property FÄIDBER_VALUEFIC As String     ' nothing special for now
                Get
                    Return [Get](Of String)(CType(_container, BV_FÄIDBERView).FÄIDBER_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BV_FÄIDBERView).FÄIDBER_VALUEFICColumn, value)
                End Set
            End Property
            <DisplayName("FÄIDBER_VALUEQMODE")>
            Public Property FÄIDBER_VALUEQMODE As String     ' nothing special for now
                Get
                    Return [Get](Of String)(CType(_container, BV_FÄIDBERView).FÄIDBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BV_FÄIDBERView).FÄIDBER_VALUEQMODEColumn, value)
                End Set
            End Property
            <DisplayName("FÄIDBER_VALUEINFOCONDPARAM")>
            Public Property FÄIDBER_VALUEINFOCONDPARAM As String     ' nothing special for now
                Get
                    Return [Get](Of String)(CType(_container, BV_FÄIDBERView).FÄIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BV_FÄIDBERView).FÄIDBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Display label FÄIDBER for VALUEDB; writing here does not compare against the old
            ''' value and does not update VALUE.
            ''' </summary>
            <DisplayName("FÄIDBER")>
            Public Property FÄIDBER_VALUEDB As String     ' nothing special for now
                Get
                    Return [Get](Of String)(CType(_container, BV_FÄIDBERView).FÄIDBER_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BV_FÄIDBERView).FÄIDBER_VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' FÄRNDSLBER group; VALUE is shown as FÄRNDSLBER_DESC.
            ''' </summary>
            <DisplayName("FÄRNDSLBER_DESC")>
            Public Property FÄRNDSLBER_VALUE As String     ' nothing special for now
                Get
                    Return [Get](Of String)(CType(_container, BV_FÄIDBERView).FÄRNDSLBER_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BV_FÄIDBERView).FÄRNDSLBER_VALUEColumn, value)
                End Set
            End Property
            <DisplayName("FÄRNDSLBER_VALUEFIC")>
            Public Property FÄRNDSLBER_VALUEFIC As String     ' nothing special for now
                Get
                    Return [Get](Of String)(CType(_container, BV_FÄIDBERView).FÄRNDSLBER_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BV_FÄIDBERView).FÄRNDSLBER_VALUEFICColumn, value)
                End Set
            End Property
            <DisplayName("FÄRNDSLBER_VALUEQMODE")>
            Public Property FÄRNDSLBER_VALUEQMODE As String     ' nothing special for now
                Get
                    Return [Get](Of String)(CType(_container, BV_FÄIDBERView).FÄRNDSLBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BV_FÄIDBERView).FÄRNDSLBER_VALUEQMODEColumn, value)
                End Set
            End Property
            <DisplayName("FÄRNDSLBER_VALUEINFOCONDPARAM")>
            Public Property FÄRNDSLBER_VALUEINFOCONDPARAM As String     ' nothing special for now
                Get
                    Return [Get](Of String)(CType(_container, BV_FÄIDBERView).FÄRNDSLBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BV_FÄIDBERView).FÄRNDSLBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEDB of FÄRNDSLBER, labelled with the bare table name.
            ''' </summary>
            <DisplayName("FÄRNDSLBER")>
            Public Property FÄRNDSLBER_VALUEDB As String     ' nothing special for now
                Get
                    Return [Get](Of String)(CType(_container, BV_FÄIDBERView).FÄRNDSLBER_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BV_FÄIDBERView).FÄRNDSLBER_VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' FÄUIDBER group. The labels follow the table name even though the base row's shortcut
            ''' for this table is named FÄU.
            ''' </summary>
            <DisplayName("FÄUIDBER_DESC")>
            Public Property FÄUIDBER_VALUE As String     ' nothing special for now
                Get
                    Return [Get](Of String)(CType(_container, BV_FÄIDBERView).FÄUIDBER_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BV_FÄIDBERView).FÄUIDBER_VALUEColumn, value)
                End Set
            End Property
            <DisplayName("FÄUIDBER_VALUEFIC")>
            Public Property FÄUIDBER_VALUEFIC As String     ' nothing special for now
                Get
                    Return [Get](Of String)(CType(_container, BV_FÄIDBERView).FÄUIDBER_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BV_FÄIDBERView).FÄUIDBER_VALUEFICColumn, value)
                End Set
            End Property
            <DisplayName("FÄUIDBER_VALUEQMODE")>
            Public Property FÄUIDBER_VALUEQMODE As String     ' nothing special for now
                Get
                    Return [Get](Of String)(CType(_container, BV_FÄIDBERView).FÄUIDBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BV_FÄIDBERView).FÄUIDBER_VALUEQMODEColumn, value)
                End Set
            End Property
            <DisplayName("FÄUIDBER_VALUEINFOCONDPARAM")>
            Public Property FÄUIDBER_VALUEINFOCONDPARAM As String     ' nothing special for now
                Get
                    Return [Get](Of String)(CType(_container, BV_FÄIDBERView).FÄUIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BV_FÄIDBERView).FÄUIDBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEDB of FÄUIDBER, labelled FÄUIDBER.
            ''' </summary>
            <DisplayName("FÄUIDBER")>
            Public Property FÄUIDBER_VALUEDB As String     ' nothing special for now
                Get
                    Return [Get](Of String)(CType(_container, BV_FÄIDBERView).FÄUIDBER_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BV_FÄIDBERView).FÄUIDBER_VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' FÄZTDIFFBER group, the last five of the 25 flattened properties.
            ''' </summary>
            <DisplayName("FÄZTDIFFBER_DESC")>
            Public Property FÄZTDIFFBER_VALUE As String     ' nothing special for now
                Get
                    Return [Get](Of String)(CType(_container, BV_FÄIDBERView).FÄZTDIFFBER_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BV_FÄIDBERView).FÄZTDIFFBER_VALUEColumn, value)
                End Set
            End Property
            <DisplayName("FÄZTDIFFBER_VALUEFIC")>
            Public Property FÄZTDIFFBER_VALUEFIC As String     ' nothing special for now
                Get
                    Return [Get](Of String)(CType(_container, BV_FÄIDBERView).FÄZTDIFFBER_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BV_FÄIDBERView).FÄZTDIFFBER_VALUEFICColumn, value)
                End Set
            End Property
            <DisplayName("FÄZTDIFFBER_VALUEQMODE")>
            Public Property FÄZTDIFFBER_VALUEQMODE As String     ' nothing special for now
                Get
                    Return [Get](Of String)(CType(_container, BV_FÄIDBERView).FÄZTDIFFBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BV_FÄIDBERView).FÄZTDIFFBER_VALUEQMODEColumn, value)
                End Set
            End Property
            <DisplayName("FÄZTDIFFBER_VALUEINFOCONDPARAM")>
            Public Property FÄZTDIFFBER_VALUEINFOCONDPARAM As String     ' nothing special for now
                Get
                    Return [Get](Of String)(CType(_container, BV_FÄIDBERView).FÄZTDIFFBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BV_FÄIDBERView).FÄZTDIFFBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEDB of FÄZTDIFFBER, labelled FÄZTDIFFBER. Like every setter in this class, it
            ''' writes only the one view column it names.
            ''' </summary>
            <DisplayName("FÄZTDIFFBER")>
            Public Property FÄZTDIFFBER_VALUEDB As String     ' nothing special for now
                Get
                    Return [Get](Of String)(CType(_container, BV_FÄIDBERView).FÄZTDIFFBER_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BV_FÄIDBERView).FÄZTDIFFBER_VALUEDBColumn, value)
                End Set
            End Property
        End Class


    End Class     ' BV_FÄIDBERView


End Namespace
