' Defines a master table of records keyed by PKEY, four detail tables (HISTIDBER, HISTDTBER,
' HISTUSIDBER and HISTINFOBER) and a flat view over them. Each detail row carries the same eight
' columns, and its REFPKEY points back to a BV_HISTIDBER row through a relation from the master's
' PKEY. The master row reaches each detail row by an index lookup on REFPKEY and creates the
' detail row on first access. BV_HISTIDBERView exposes the five value columns of each of the four
' detail tables as twenty string columns, which BV_HISTIDBERRowView reads and writes. The master
' constructor must build the child tables before the relations, and the view finds those tables
' only by the names they register under.
Option Strict On
Option Explicit On
Option Infer Off

Imports ObroFen.Data.Specialized
Imports PatConstants

Namespace BaseTypes.PW.AKTEFHGIIS
Partial Public Class BV_HISTIDBERView
    Inherits ModelView

    ''' <summary>
    ''' View column tied to VALUE of the HISTIDBER detail table. The only assignments to these
    ''' twenty fields are in CreateColumns, so until it has run each of them is Nothing. Each field
    ''' name has the form &lt;detail table&gt;_&lt;detail column&gt;, and CreateColumns passes the
    ''' same string as the view column's name.
    ''' </summary>
    Protected _HISTIDBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' VALUEFIC of HISTIDBER. Like the other four HISTIDBER fields, it is bound to the table that
    ''' CreateColumns fetches under the key "HISTIDBER".
    ''' </summary>
    Protected _HISTIDBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' VALUEQMODE of HISTIDBER. It is exposed through HISTIDBER_VALUEQMODEColumn and used by the
    ''' row view property of the same name.
    ''' </summary>
    Protected _HISTIDBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' VALUEINFOCONDPARAM of HISTIDBER, fed from that detail table's column of the same suffix.
    ''' </summary>
    Protected _HISTIDBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' VALUEDB of HISTIDBER. The master row's HIST property reads and compares this detail column.
    ''' </summary>
    Protected _HISTIDBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' The next five fields repeat the HISTIDBER set for the HISTDTBER detail table, in the same
    ''' order: VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB.
    ''' </summary>
    Protected _HISTDTBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _HISTDTBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _HISTDTBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _HISTDTBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _HISTDTBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' The same five-column set for the HISTUSIDBER detail table.
    ''' </summary>
    Protected _HISTUSIDBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _HISTUSIDBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _HISTUSIDBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _HISTUSIDBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _HISTUSIDBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' The same five-column set for the HISTINFOBER detail table, the last block that CreateColumns
    ''' builds.
    ''' </summary>
    Protected _HISTINFOBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _HISTINFOBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _HISTINFOBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _HISTINFOBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _HISTINFOBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds an unbound view directly over a BV_HISTIDBERTable. BV_HISTIDBERTable.CreateView takes
    ''' this path when it gets no parent row. All five constructors pass the same view name
    ''' "P5AKTE_BV_HISTIDBER", so the name does not tell the variants apart.
    ''' </summary>
    Public Sub New(mt As BV_HISTIDBERView.BV_HISTIDBERTable)
        MyBase.New("P5AKTE_BV_HISTIDBER", mt)
    End Sub

    ''' <summary>
    ''' Builds the view under a P5AKTE row view, following the given relation. CreateView picks this
    ''' overload when the parent row's runtime type is P5AKTERowView.
    ''' </summary>
    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("P5AKTE_BV_HISTIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Counterpart of the previous constructor for a plain P5AKTERow rather than its row view.
    ''' Which overload runs is decided by the TypeOf tests in CreateView.
    ''' </summary>
    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("P5AKTE_BV_HISTIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Overload for a parent that is itself a BV_HISTIDBER row view, so the view can sit under a
    ''' row of its own type through a relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_HISTIDBERView.BV_HISTIDBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("P5AKTE_BV_HISTIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Row, not row view, variant of the previous overload. The body is the same apart from the
    ''' parameter type.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_HISTIDBERView.BV_HISTIDBERTable.BV_HISTIDBERRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("P5AKTE_BV_HISTIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Builds the twenty flat columns from the four detail tables. It first fetches each detail
    ''' table from _tables by name. Then, for each table, it creates one view column per value
    ''' column, stores it in the protected field and adds that same instance to Columns. They are
    ''' added in block order HISTIDBER, HISTDTBER, HISTUSIDBER, HISTINFOBER, five per block, so the
    ''' first column added is HISTIDBER_VALUE and the twentieth is HISTINFOBER_VALUEDB.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' The keys must match the names the detail tables pass to their base constructor. If a
        ' different table type is stored under a key, the CType throws InvalidCastException. If
        ' the lookup yields Nothing, the first VALUEColumn access below throws
        ' NullReferenceException.
        Dim currentTable_HISTIDBER As BV_HISTIDBERView.HISTIDBERTable = CType(_tables.Value("HISTIDBER"), BV_HISTIDBERView.HISTIDBERTable)
        Dim currentTable_HISTDTBER As BV_HISTIDBERView.HISTDTBERTable = CType(_tables.Value("HISTDTBER"), BV_HISTIDBERView.HISTDTBERTable)
        Dim currentTable_HISTUSIDBER As BV_HISTIDBERView.HISTUSIDBERTable = CType(_tables.Value("HISTUSIDBER"), BV_HISTIDBERView.HISTUSIDBERTable)
        Dim currentTable_HISTINFOBER As BV_HISTIDBERView.HISTINFOBERTable = CType(_tables.Value("HISTINFOBER"), BV_HISTIDBERView.HISTINFOBERTable)

        ' Each view column gets its own name and its source column on the detail table. The last
        ' two arguments are Nothing for all twenty columns.
        _HISTIDBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HISTIDBER_VALUE", currentTable_HISTIDBER.VALUEColumn, Nothing, Nothing)
        ' Adding right after the assignment keeps the field and Columns in step. A column that was
        ' assigned but not added would still be returned by its property, yet would be missing
        ' from the view's column list.
        Me.Columns.Add(_HISTIDBER_VALUEColumn)
        _HISTIDBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HISTIDBER_VALUEFIC", currentTable_HISTIDBER.VALUEFICColumn, Nothing, Nothing)
        Me.Columns.Add(_HISTIDBER_VALUEFICColumn)
        _HISTIDBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HISTIDBER_VALUEQMODE", currentTable_HISTIDBER.VALUEQMODEColumn, Nothing, Nothing)
        Me.Columns.Add(_HISTIDBER_VALUEQMODEColumn)
        _HISTIDBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HISTIDBER_VALUEINFOCONDPARAM", currentTable_HISTIDBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Me.Columns.Add(_HISTIDBER_VALUEINFOCONDPARAMColumn)
        _HISTIDBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HISTIDBER_VALUEDB", currentTable_HISTIDBER.VALUEDBColumn, Nothing, Nothing)
        Me.Columns.Add(_HISTIDBER_VALUEDBColumn)
        ' HISTDTBER block, following the same pattern against currentTable_HISTDTBER. A column
        ' renamed on HISTDTBERTable must be renamed here as well.
        _HISTDTBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HISTDTBER_VALUE", currentTable_HISTDTBER.VALUEColumn, Nothing, Nothing)
        Me.Columns.Add(_HISTDTBER_VALUEColumn)
        _HISTDTBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HISTDTBER_VALUEFIC", currentTable_HISTDTBER.VALUEFICColumn, Nothing, Nothing)
        Me.Columns.Add(_HISTDTBER_VALUEFICColumn)
        _HISTDTBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HISTDTBER_VALUEQMODE", currentTable_HISTDTBER.VALUEQMODEColumn, Nothing, Nothing)
        Me.Columns.Add(_HISTDTBER_VALUEQMODEColumn)
        _HISTDTBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HISTDTBER_VALUEINFOCONDPARAM", currentTable_HISTDTBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Me.Columns.Add(_HISTDTBER_VALUEINFOCONDPARAMColumn)
        _HISTDTBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HISTDTBER_VALUEDB", currentTable_HISTDTBER.VALUEDBColumn, Nothing, Nothing)
        Me.Columns.Add(_HISTDTBER_VALUEDBColumn)
        ' HISTUSIDBER block. Its source columns come from the table fetched under the key
        ' "HISTUSIDBER".
        _HISTUSIDBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HISTUSIDBER_VALUE", currentTable_HISTUSIDBER.VALUEColumn, Nothing, Nothing)
        Me.Columns.Add(_HISTUSIDBER_VALUEColumn)
        _HISTUSIDBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HISTUSIDBER_VALUEFIC", currentTable_HISTUSIDBER.VALUEFICColumn, Nothing, Nothing)
        Me.Columns.Add(_HISTUSIDBER_VALUEFICColumn)
        _HISTUSIDBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HISTUSIDBER_VALUEQMODE", currentTable_HISTUSIDBER.VALUEQMODEColumn, Nothing, Nothing)
        Me.Columns.Add(_HISTUSIDBER_VALUEQMODEColumn)
        _HISTUSIDBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HISTUSIDBER_VALUEINFOCONDPARAM", currentTable_HISTUSIDBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Me.Columns.Add(_HISTUSIDBER_VALUEINFOCONDPARAMColumn)
        _HISTUSIDBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HISTUSIDBER_VALUEDB", currentTable_HISTUSIDBER.VALUEDBColumn, Nothing, Nothing)
        Me.Columns.Add(_HISTUSIDBER_VALUEDBColumn)
        ' HISTINFOBER block, the last five columns added to the view.
        _HISTINFOBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HISTINFOBER_VALUE", currentTable_HISTINFOBER.VALUEColumn, Nothing, Nothing)
        Me.Columns.Add(_HISTINFOBER_VALUEColumn)
        _HISTINFOBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HISTINFOBER_VALUEFIC", currentTable_HISTINFOBER.VALUEFICColumn, Nothing, Nothing)
        Me.Columns.Add(_HISTINFOBER_VALUEFICColumn)
        _HISTINFOBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HISTINFOBER_VALUEQMODE", currentTable_HISTINFOBER.VALUEQMODEColumn, Nothing, Nothing)
        Me.Columns.Add(_HISTINFOBER_VALUEQMODEColumn)
        _HISTINFOBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HISTINFOBER_VALUEINFOCONDPARAM", currentTable_HISTINFOBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Me.Columns.Add(_HISTINFOBER_VALUEINFOCONDPARAMColumn)
        _HISTINFOBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HISTINFOBER_VALUEDB", currentTable_HISTINFOBER.VALUEDBColumn, Nothing, Nothing)
        Me.Columns.Add(_HISTINFOBER_VALUEDBColumn)
    End Sub
    ''' <summary>
    ''' Returns the view column built from HISTIDBER.VALUE, through which
    ''' BV_HISTIDBERRowView.HISTIDBER_VALUE reads and writes. It is Nothing before CreateColumns has
    ''' run.
    ''' </summary>
    Public ReadOnly Property HISTIDBER_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _HISTIDBER_VALUEColumn
        End Get
    End Property
    ''' <summary>
    ''' Column behind the row view's HISTIDBER_VALUEFIC property.
    ''' </summary>
    Public ReadOnly Property HISTIDBER_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _HISTIDBER_VALUEFICColumn
        End Get
    End Property
    ''' <summary>
    ''' Column behind the row view's HISTIDBER_VALUEQMODE property.
    ''' </summary>
    Public ReadOnly Property HISTIDBER_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _HISTIDBER_VALUEQMODEColumn
        End Get
    End Property
    ''' <summary>
    ''' Column behind the row view's HISTIDBER_VALUEINFOCONDPARAM property.
    ''' </summary>
    Public ReadOnly Property HISTIDBER_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _HISTIDBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    ''' <summary>
    ''' Column behind HISTIDBER_VALUEDB, which the row view displays under the plain name
    ''' "HISTIDBER".
    ''' </summary>
    Public ReadOnly Property HISTIDBER_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _HISTIDBER_VALUEDBColumn
        End Get
    End Property
    ''' <summary>
    ''' HISTDTBER.VALUE as a view column, displayed by the row view as HISTDTBER_DESC.
    ''' </summary>
    Public ReadOnly Property HISTDTBER_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _HISTDTBER_VALUEColumn
        End Get
    End Property
    ''' <summary>
    ''' HISTDTBER.VALUEFIC as a view column.
    ''' </summary>
    Public ReadOnly Property HISTDTBER_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _HISTDTBER_VALUEFICColumn
        End Get
    End Property
    ''' <summary>
    ''' HISTDTBER.VALUEQMODE as a view column.
    ''' </summary>
    Public ReadOnly Property HISTDTBER_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _HISTDTBER_VALUEQMODEColumn
        End Get
    End Property
    ''' <summary>
    ''' HISTDTBER.VALUEINFOCONDPARAM as a view column.
    ''' </summary>
    Public ReadOnly Property HISTDTBER_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _HISTDTBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    ''' <summary>
    ''' HISTDTBER.VALUEDB as a view column, displayed as "HISTDTBER".
    ''' </summary>
    Public ReadOnly Property HISTDTBER_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _HISTDTBER_VALUEDBColumn
        End Get
    End Property
    ''' <summary>
    ''' HISTUSIDBER.VALUE as a view column, displayed as HISTUSIDBER_DESC.
    ''' </summary>
    Public ReadOnly Property HISTUSIDBER_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _HISTUSIDBER_VALUEColumn
        End Get
    End Property
    ''' <summary>
    ''' HISTUSIDBER.VALUEFIC as a view column.
    ''' </summary>
    Public ReadOnly Property HISTUSIDBER_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _HISTUSIDBER_VALUEFICColumn
        End Get
    End Property
    ''' <summary>
    ''' HISTUSIDBER.VALUEQMODE as a view column.
    ''' </summary>
    Public ReadOnly Property HISTUSIDBER_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _HISTUSIDBER_VALUEQMODEColumn
        End Get
    End Property
    ''' <summary>
    ''' HISTUSIDBER.VALUEINFOCONDPARAM as a view column.
    ''' </summary>
    Public ReadOnly Property HISTUSIDBER_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _HISTUSIDBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    ''' <summary>
    ''' HISTUSIDBER.VALUEDB as a view column, displayed as "HISTUSIDBER".
    ''' </summary>
    Public ReadOnly Property HISTUSIDBER_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _HISTUSIDBER_VALUEDBColumn
        End Get
    End Property
    ''' <summary>
    ''' HISTINFOBER.VALUE as a view column, displayed as HISTINFOBER_DESC.
    ''' </summary>
    Public ReadOnly Property HISTINFOBER_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _HISTINFOBER_VALUEColumn
        End Get
    End Property
    ''' <summary>
    ''' HISTINFOBER.VALUEFIC as a view column.
    ''' </summary>
    Public ReadOnly Property HISTINFOBER_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _HISTINFOBER_VALUEFICColumn
        End Get
    End Property
    ''' <summary>
    ''' HISTINFOBER.VALUEQMODE as a view column.
    ''' </summary>
    Public ReadOnly Property HISTINFOBER_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _HISTINFOBER_VALUEQMODEColumn
        End Get
    End Property
    ''' <summary>
    ''' HISTINFOBER.VALUEINFOCONDPARAM as a view column.
    ''' </summary>
    Public ReadOnly Property HISTINFOBER_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _HISTINFOBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    ''' <summary>
    ''' HISTINFOBER.VALUEDB, the last of the twenty view columns, displayed as "HISTINFOBER".
    ''' </summary>
    Public ReadOnly Property HISTINFOBER_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _HISTINFOBER_VALUEDBColumn
        End Get
    End Property
    ''' <summary>
    ''' Wraps a table row in this view's row type. innerRow must be a BV_HISTIDBERRow or the CType
    ''' throws InvalidCastException, so rows from any other table cannot pass through here.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New BV_HISTIDBERView.BV_HISTIDBERRowView(Me, CType(innerRow, BV_HISTIDBERView.BV_HISTIDBERTable.BV_HISTIDBERRow))
    End Function
    ''' <summary>
    ''' Reports BV_HISTIDBERRowView, the type NewRow produces, so code that checks RowType sees the
    ''' same type the view actually returns.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(BV_HISTIDBERView.BV_HISTIDBERRowView)
        End Get
    End Property

    ''' <summary>
    ''' Master table "BV_HISTIDBER" with the columns IDX, PKEY and REFPKEY. Its public constructor
    ''' builds the four detail tables and links each one through a relation from this table's PKEY
    ''' to the detail's REFPKEY. It reports TableKind Relation, while each detail table reports
    ''' Detail.
    ''' </summary>
    Public Class BV_HISTIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' IDX column with a default of 0. As a ReadOnly field it can only be assigned in a
        ''' constructor, which is why each constructor builds it.
        ''' </summary>
        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
        ''' <summary>
        ''' Primary key column, the only one here with IsPKey set. InitRow fills it with the row
        ''' identifier on each new row.
        ''' </summary>
        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        ''' <summary>
        ''' REFPKEY of the master row itself. Nothing in this class sets it; the row class only
        ''' reads and writes it through the REFPKEY property.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)

        ''' <summary>
        ''' Parameterless form used by Clone. It builds the three columns but no child tables or
        ''' relations, so a table made this way has no detail tables for the row accessors to find.
        ''' </summary>
        Protected Sub New()
            MyBase.New("BV_HISTIDBER")
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            ' The columns are built before AddColumns, because AddColumns only adds the ReadOnly
            ' fields; calling it first would add Nothing.
            AddColumns()
            ' InitClass is the last step in both constructors, after the columns exist.
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Main constructor, attached to the owning P5AKTE table. The order is columns, child
        ''' tables, relations, then InitClass. CreateRelation finds the detail side with
        ''' Me.Column(tableName, "REFPKEY"), which can only resolve once CreateChildTables has built
        ''' that table.
        ''' </summary>
        Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
            MyBase.New("BV_HISTIDBER", parentTable)
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            AddColumns()
            ' Must run before the CreateRelation calls below.
            CreateChildTables()
            ' Links PKEY to HISTIDBER.REFPKEY under the name "BV_HISTIDBER_HISTIDBER". All four
            ' relations pass the same final True. HISTIDBER_Row follows this same PKEY-to-REFPKEY
            ' pairing when it sets REFPKEY on a new detail row.
            Me.CreateRelation("BV_HISTIDBER_HISTIDBER", Columns.Column("PKEY"), Me.Column("HISTIDBER", "REFPKEY"), True)
            ' Same link for HISTDTBER, named "BV_HISTIDBER_HISTDTBER".
            Me.CreateRelation("BV_HISTIDBER_HISTDTBER", Columns.Column("PKEY"), Me.Column("HISTDTBER", "REFPKEY"), True)
            ' Same link for HISTUSIDBER, named "BV_HISTIDBER_HISTUSIDBER".
            Me.CreateRelation("BV_HISTIDBER_HISTUSIDBER", Columns.Column("PKEY"), Me.Column("HISTUSIDBER", "REFPKEY"), True)
            ' Same link for HISTINFOBER, named "BV_HISTIDBER_HISTINFOBER".
            Me.CreateRelation("BV_HISTIDBER_HISTINFOBER", Columns.Column("PKEY"), Me.Column("HISTINFOBER", "REFPKEY"), True)
            ' InitClass runs only after all four relations exist.
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Returns a new table built by the parameterless constructor, then copies Expressions and
        ''' ExtendedProperties into it. No rows are copied here. The result has none of the child
        ''' tables or relations that the parent-table constructor builds.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim result As ObroFen.Data.ModelTable = New BV_HISTIDBERView.BV_HISTIDBERTable()
            Me.Expressions.CopyTo(result.Expressions)
            ' The target's ExtendedProperties is reached through a CType of result to
            ' ModelRowContainer, so result must derive from that type or the cast throws.
            Me.ExtendedProperties.CopyTo(CType(result, ObroFen.Data.ModelRowContainer).ExtendedProperties)
            Return result
        End Function
        ''' <summary>
        ''' Adds the three ReadOnly columns in the order IDX, PKEY, REFPKEY. Each constructor calls
        ''' it once, after the fields are assigned.
        ''' </summary>
        Protected Sub AddColumns()

            Columns.Add(IDXColumn)
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)

        End Sub
        ''' <summary>
        ''' Creates the four detail tables, each with Me as parent. The locals are dropped at once;
        ''' later code reaches these tables only by name, through Me.Column,
        ''' GetSafeChildTableProperties and the view's _tables lookup. The method is Overridable, so
        ''' an override must still provide tables under these four names, or the relations and row
        ''' lookups will not find them.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim currentTable_HISTIDBER As New BV_HISTIDBERView.HISTIDBERTable(Me)
            Dim currentTable_HISTDTBER As New BV_HISTIDBERView.HISTDTBERTable(Me)
            Dim currentTable_HISTUSIDBER As New BV_HISTIDBERView.HISTUSIDBERTable(Me)
            Dim currentTable_HISTINFOBER As New BV_HISTIDBERView.HISTINFOBERTable(Me)
        End Sub

        ''' <summary>
        ''' Chooses a view constructor from the runtime type of parentRow. Nothing gives an unbound
        ''' view over this table. The four known row and row-view types give a view scoped by
        ''' parentRelation. Any other type goes to the base implementation. The tests run top to
        ''' bottom, and the first match wins.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                ' With no parent row, the view covers this table as a whole.
                Return New BV_HISTIDBERView(Me)
            ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
                ' A P5AKTE row view as parent selects the P5AKTERowView constructor.
                Return New BV_HISTIDBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
            ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
                Return New BV_HISTIDBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
            ElseIf TypeOf parentRow Is BV_HISTIDBERView.BV_HISTIDBERRowView Then
                ' A BV_HISTIDBER row view as parent nests the view under its own row type.
                Return New BV_HISTIDBERView(CType(parentRow, BV_HISTIDBERView.BV_HISTIDBERRowView), parentRelation)
            ElseIf TypeOf parentRow Is BV_HISTIDBERView.BV_HISTIDBERTable.BV_HISTIDBERRow Then
                Return New BV_HISTIDBERView(CType(parentRow, BV_HISTIDBERView.BV_HISTIDBERTable.BV_HISTIDBERRow), parentRelation)
            Else
                ' Any other parent type falls through to the base CreateView.
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function
        ''' <summary>
        ''' Sets the primary key of a new row to its RowIdentifier, so the row has a key before any
        ''' caller assigns one. It returns the same row so that NewRow can return it directly.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        ''' <summary>
        ''' Creates a BV_HISTIDBERRow bound to this table and passes it through InitRow. NewRow does
        ''' not call AddRow itself.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New BV_HISTIDBERView.BV_HISTIDBERTable.BV_HISTIDBERRow(Me))
        End Function
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BV_HISTIDBERView.BV_HISTIDBERTable.BV_HISTIDBERRow)
            End Get
        End Property
        ''' <summary>
        ''' Reports Relation. The four detail tables below report Detail.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.Relation
            End Get
        End Property
        ''' <summary>
        ''' Typed row of BV_HISTIDBERTable. Besides its three own columns, it offers for each detail
        ''' table a get-or-create accessor for the matching detail row. It also offers a pair of
        ''' properties over that detail row's VALUEDB and VALUE.
        ''' </summary>
        Public Class BV_HISTIDBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As BV_HISTIDBERView.BV_HISTIDBERTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Reads and writes IDX through the owning table's typed column. _container must be a
            ''' BV_HISTIDBERTable or the CType throws.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return Me.Get(Of Integer)(CType(_container, BV_HISTIDBERView.BV_HISTIDBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(CType(_container, BV_HISTIDBERView.BV_HISTIDBERTable).IDXColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' PKEY is the join key. The four detail accessors look up detail rows whose REFPKEY
            ''' equals the current value of this property each time they run.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_HISTIDBERView.BV_HISTIDBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_HISTIDBERView.BV_HISTIDBERTable).PKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Accessor for the master row's own REFPKEY column.
            ''' </summary>
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_HISTIDBERView.BV_HISTIDBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_HISTIDBERView.BV_HISTIDBERTable).REFPKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Returns this record's HISTIDBER detail row, creating it if none exists. It gets the
            ''' detail table by name, asks its REFPKEY index for rows equal to this PKEY and returns
            ''' the first. Only when that set is empty does it build a new row with a fresh GUID key
            ''' and REFPKEY set to this PKEY, then add it. A plain read can therefore add a row to
            ''' the detail table. When several rows match, only the first is ever used.
            ''' </summary>
            Public ReadOnly Property HISTIDBER_Row() As BV_HISTIDBERView.HISTIDBERTable.HISTIDBERRow
                Get
                    Dim currentTable As BV_HISTIDBERView.HISTIDBERTable = CType(Me.GetSafeChildTableProperties("HISTIDBER"), BV_HISTIDBERView.HISTIDBERTable)
                    ' GetIndex over the single REFPKEY column gives a lookup by value. Rows(PKEY)
                    ' yields every detail row whose REFPKEY equals this PKEY.
                    Dim selectedRows As ObroFen.Data.Collections.ModelRowCollection = currentTable.IndexContainer.GetIndex({currentTable.REFPKEYColumn}).Rows(PKEY)
                    ' A match exists, so the first row of the set is the one that HIST and
                    ' HIST_DESC work on.
                    If selectedRows.Count <> 0 Then
                        Return CType(selectedRows(0), BV_HISTIDBERView.HISTIDBERTable.HISTIDBERRow)
                    End If
                    ' NewRow on the detail table already runs that table's InitRow, which sets
                    ' PKEY to the row identifier.
                    Dim currentRow As BV_HISTIDBERView.HISTIDBERTable.HISTIDBERRow = CType(currentTable.NewRow(), BV_HISTIDBERView.HISTIDBERTable.HISTIDBERRow)
                    ' That key is then replaced by a GUID in "N" format, 32 hexadecimal digits
                    ' with no hyphens, so each created detail row gets its own new key.
                    currentRow.PKEY = Guid.NewGuid().ToString("N")
                    ' Setting REFPKEY to this PKEY is what lets the next lookup find this row
                    ' instead of creating another one.
                    currentRow.REFPKEY = PKEY
                    ' The row is added only after both keys are set, so it enters the table
                    ' already linked.
                    currentTable.AddRow(currentRow)
                    Return currentRow
                End Get
            End Property
            ''' <summary>
            ''' VALUEDB of the HISTIDBER detail row. The getter goes through HISTIDBER_Row, so even
            ''' a read creates the detail row if it is missing. The setter writes only when
            ''' Compare.String reports the new value differs from VALUEDB, and then puts it into
            ''' both VALUEDB and VALUE. Example: with VALUEDB "X", setting "Y" leaves both columns
            ''' "Y"; setting "Y" again writes nothing.
            ''' </summary>
            Public Property HIST() As String
                Get
                    Return HISTIDBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    ' Fetched once into a local, so the compare and both writes hit the same row
                    ' and the lookup runs only once.
                    Dim currentRow As BV_HISTIDBERView.HISTIDBERTable.HISTIDBERRow = HISTIDBER_Row
                    If Not ObroFen.Common.CommonFunctions.Compare.String(currentRow.VALUEDB, value) Then
                        ' VALUEDB and VALUE are written together, so after this setter HIST_DESC
                        ' returns the value just set. A later direct write to VALUE can make the
                        ' two differ.
                        currentRow.VALUEDB = value
                        currentRow.VALUE = value
                    End If
                End Set
            End Property
            ''' <summary>
            ''' Returns VALUE of the HISTIDBER detail row, which the HIST setter keeps equal to
            ''' VALUEDB. Like HIST, a read may create the detail row.
            ''' </summary>
            Public ReadOnly Property HIST_DESC() As String
                Get
                    Return HISTIDBER_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Same get-or-create lookup as HISTIDBER_Row, run against the table found under
            ''' "HISTDTBER".
            ''' </summary>
            Public ReadOnly Property HISTDTBER_Row() As BV_HISTIDBERView.HISTDTBERTable.HISTDTBERRow
                Get
                    Dim currentTable As BV_HISTIDBERView.HISTDTBERTable = CType(Me.GetSafeChildTableProperties("HISTDTBER"), BV_HISTIDBERView.HISTDTBERTable)
                    ' Every HISTDTBER row whose REFPKEY equals this PKEY; only the first is used.
                    Dim selectedRows As ObroFen.Data.Collections.ModelRowCollection = currentTable.IndexContainer.GetIndex({currentTable.REFPKEYColumn}).Rows(PKEY)
                    If selectedRows.Count <> 0 Then
                        Return CType(selectedRows(0), BV_HISTIDBERView.HISTDTBERTable.HISTDTBERRow)
                    End If
                    ' Created only when no linked row exists; its row-identifier key is
                    ' overwritten next.
                    Dim currentRow As BV_HISTIDBERView.HISTDTBERTable.HISTDTBERRow = CType(currentTable.NewRow(), BV_HISTIDBERView.HISTDTBERTable.HISTDTBERRow)
                    currentRow.PKEY = Guid.NewGuid().ToString("N")
                    ' The link back to this master row, so later reads of HISTDT find this row.
                    currentRow.REFPKEY = PKEY
                    currentTable.AddRow(currentRow)
                    Return currentRow
                End Get
            End Property
            ''' <summary>
            ''' HISTDTBER counterpart of HIST. It reads VALUEDB, and on a changed value writes the
            ''' value to both VALUEDB and VALUE.
            ''' </summary>
            Public Property HISTDT() As String
                Get
                    Return HISTDTBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    ' One lookup serves the compare and both writes.
                    Dim currentRow As BV_HISTIDBERView.HISTDTBERTable.HISTDTBERRow = HISTDTBER_Row
                    If Not ObroFen.Common.CommonFunctions.Compare.String(currentRow.VALUEDB, value) Then
                        currentRow.VALUEDB = value
                        currentRow.VALUE = value
                    End If
                End Set
            End Property
            ''' <summary>
            ''' VALUE of the HISTDTBER row. It is read-only here and changes through the HISTDT
            ''' setter.
            ''' </summary>
            Public ReadOnly Property HISTDT_DESC() As String
                Get
                    Return HISTDTBER_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Get-or-create accessor for the HISTUSIDBER row linked through REFPKEY. A new row
            ''' gets a GUID key and this PKEY as REFPKEY before it is added.
            ''' </summary>
            Public ReadOnly Property HISTUSIDBER_Row() As BV_HISTIDBERView.HISTUSIDBERTable.HISTUSIDBERRow
                Get
                    Dim currentTable As BV_HISTIDBERView.HISTUSIDBERTable = CType(Me.GetSafeChildTableProperties("HISTUSIDBER"), BV_HISTIDBERView.HISTUSIDBERTable)
                    ' REFPKEY index lookup on the HISTUSIDBER table with this PKEY.
                    Dim selectedRows As ObroFen.Data.Collections.ModelRowCollection = currentTable.IndexContainer.GetIndex({currentTable.REFPKEYColumn}).Rows(PKEY)
                    If selectedRows.Count <> 0 Then
                        Return CType(selectedRows(0), BV_HISTIDBERView.HISTUSIDBERTable.HISTUSIDBERRow)
                    End If
                    Dim currentRow As BV_HISTIDBERView.HISTUSIDBERTable.HISTUSIDBERRow = CType(currentTable.NewRow(), BV_HISTIDBERView.HISTUSIDBERTable.HISTUSIDBERRow)
                    ' The GUID replaces the identifier that InitRow set.
                    currentRow.PKEY = Guid.NewGuid().ToString("N")
                    currentRow.REFPKEY = PKEY
                    currentTable.AddRow(currentRow)
                    Return currentRow
                End Get
            End Property
            ''' <summary>
            ''' HISTUSIDBER counterpart of HIST: it reads VALUEDB, and on a change keeps VALUEDB and
            ''' VALUE equal.
            ''' </summary>
            Public Property HISTUS() As String
                Get
                    Return HISTUSIDBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    Dim currentRow As BV_HISTIDBERView.HISTUSIDBERTable.HISTUSIDBERRow = HISTUSIDBER_Row
                    ' No write happens when Compare.String reports the stored VALUEDB and the new
                    ' value as equal.
                    If Not ObroFen.Common.CommonFunctions.Compare.String(currentRow.VALUEDB, value) Then
                        currentRow.VALUEDB = value
                        currentRow.VALUE = value
                    End If
                End Set
            End Property
            ''' <summary>
            ''' VALUE of the HISTUSIDBER row, kept in step with HISTUS by its setter.
            ''' </summary>
            Public ReadOnly Property HISTUS_DESC() As String
                Get
                    Return HISTUSIDBER_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Get-or-create accessor for the HISTINFOBER row, following the same steps as the
            ''' other three: look up by REFPKEY, or create, key with a GUID, link and add.
            ''' </summary>
            Public ReadOnly Property HISTINFOBER_Row() As BV_HISTIDBERView.HISTINFOBERTable.HISTINFOBERRow
                Get
                    Dim currentTable As BV_HISTIDBERView.HISTINFOBERTable = CType(Me.GetSafeChildTableProperties("HISTINFOBER"), BV_HISTIDBERView.HISTINFOBERTable)
                    ' Lookup of HISTINFOBER rows whose REFPKEY equals this PKEY.
                    Dim selectedRows As ObroFen.Data.Collections.ModelRowCollection = currentTable.IndexContainer.GetIndex({currentTable.REFPKEYColumn}).Rows(PKEY)
                    If selectedRows.Count <> 0 Then
                        Return CType(selectedRows(0), BV_HISTIDBERView.HISTINFOBERTable.HISTINFOBERRow)
                    End If
                    Dim currentRow As BV_HISTIDBERView.HISTINFOBERTable.HISTINFOBERRow = CType(currentTable.NewRow(), BV_HISTIDBERView.HISTINFOBERTable.HISTINFOBERRow)
                    ' The new HISTINFOBER row's key is a fresh "N"-format GUID.
                    currentRow.PKEY = Guid.NewGuid().ToString("N")
                    currentRow.REFPKEY = PKEY
                    currentTable.AddRow(currentRow)
                    Return currentRow
                End Get
            End Property
            ''' <summary>
            ''' HISTINFOBER counterpart of HIST. Reading it may create the detail row, and setting a
            ''' changed value writes both VALUEDB and VALUE.
            ''' </summary>
            Public Property HISTINFO() As String
                Get
                    Return HISTINFOBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    Dim currentRow As BV_HISTIDBERView.HISTINFOBERTable.HISTINFOBERRow = HISTINFOBER_Row
                    ' Skips both writes when the value is reported unchanged.
                    If Not ObroFen.Common.CommonFunctions.Compare.String(currentRow.VALUEDB, value) Then
                        currentRow.VALUEDB = value
                        currentRow.VALUE = value
                    End If
                End Set
            End Property
            ''' <summary>
            ''' VALUE of the HISTINFOBER row, equal to HISTINFO after HISTINFO's setter has run.
            ''' </summary>
            Public ReadOnly Property HISTINFO_DESC() As String
                Get
                    Return HISTINFOBER_Row.VALUE
                End Get
            End Property

        End Class

    End Class
    ''' <summary>
    ''' Detail table "HISTIDBER". Each row carries PKEY, REFPKEY, IDX and five string value columns.
    ''' Its rows point to a BV_HISTIDBER row through REFPKEY, and BV_HISTIDBERRow.HISTIDBER_Row
    ''' creates them on demand. The three detail tables that follow are built the same way apart
    ''' from their names.
    ''' </summary>
    Public Class HISTIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Primary key with IsPKey set. InitRow fills it with the row identifier; HISTIDBER_Row
        ''' then replaces that with a GUID for the rows it creates.
        ''' </summary>
        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        ''' <summary>
        ''' Key of the owning BV_HISTIDBER row. The master table's relation and the index lookup in
        ''' HISTIDBER_Row both use this column.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        ''' <summary>
        ''' IDX, defaulting to 0.
        ''' </summary>
        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
        ''' <summary>
        ''' VALUE, the text that HIST_DESC returns; the HIST setter keeps it equal to VALUEDB.
        ''' </summary>
        Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        ''' <summary>
        ''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM are reached only through the row accessors
        ''' and the matching view columns; the HIST properties do not touch them.
        ''' </summary>
        Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        ''' <summary>
        ''' VALUEDB, the value HIST returns and that the HIST setter compares against.
        ''' </summary>
        Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

        ''' <summary>
        ''' Parameterless form for Clone. It builds the same eight columns without a parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("HISTIDBER")
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
            AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Constructor called from BV_HISTIDBERTable.CreateChildTables with the master as parent.
        ''' The name "HISTIDBER" is the key that the view, the relation and the row accessor use to
        ''' find this table, so it cannot change on its own.
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_HISTIDBERView.BV_HISTIDBERTable)
            MyBase.New("HISTIDBER", parentTable)
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
            ' All eight ReadOnly fields are assigned before AddColumns, so none of them is added
            ' as Nothing.
            AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Copy made through the parameterless constructor, carrying Expressions and
        ''' ExtendedProperties but no rows and no parent table.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim result As ObroFen.Data.ModelTable = New BV_HISTIDBERView.HISTIDBERTable()
            Me.Expressions.CopyTo(result.Expressions)
            Me.ExtendedProperties.CopyTo(CType(result, ObroFen.Data.ModelRowContainer).ExtendedProperties)
            Return result
        End Function
        ''' <summary>
        ''' Columns are added in the order PKEY, REFPKEY, IDX, then the five value columns. This
        ''' differs from the master table's order of IDX, PKEY, REFPKEY.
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
        ''' Gives each new detail row its RowIdentifier as primary key.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        ''' <summary>
        ''' Creates and initialises a HISTIDBERRow without adding it. HISTIDBER_Row adds it with
        ''' AddRow once the keys are set.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New BV_HISTIDBERView.HISTIDBERTable.HISTIDBERRow(Me))
        End Function
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BV_HISTIDBERView.HISTIDBERTable.HISTIDBERRow)
            End Get
        End Property
        ''' <summary>
        ''' Detail, as against the master table's Relation.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.Detail
            End Get
        End Property
        ''' <summary>
        ''' Typed row of HISTIDBERTable. Each property goes through the matching column of the
        ''' owning table, so _container must be a HISTIDBERTable.
        ''' </summary>
        Public Class HISTIDBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As BV_HISTIDBERView.HISTIDBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_HISTIDBERView.HISTIDBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_HISTIDBERView.HISTIDBERTable).PKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' REFPKEY, set by BV_HISTIDBERRow.HISTIDBER_Row to the master row's PKEY.
            ''' </summary>
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_HISTIDBERView.HISTIDBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_HISTIDBERView.HISTIDBERTable).REFPKEYColumn, value)
                End Set
            End Property
            Public Property IDX() As Integer
                Get
                    Return Me.Get(Of Integer)(CType(_container, BV_HISTIDBERView.HISTIDBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(CType(_container, BV_HISTIDBERView.HISTIDBERTable).IDXColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE, written together with VALUEDB by the master row's HIST setter.
            ''' </summary>
            Public Property VALUE() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_HISTIDBERView.HISTIDBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_HISTIDBERView.HISTIDBERTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_HISTIDBERView.HISTIDBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_HISTIDBERView.HISTIDBERTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_HISTIDBERView.HISTIDBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_HISTIDBERView.HISTIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_HISTIDBERView.HISTIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_HISTIDBERView.HISTIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEDB, the column the master row's HIST property returns.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_HISTIDBERView.HISTIDBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_HISTIDBERView.HISTIDBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class
    ''' <summary>
    ''' Detail table "HISTDTBER", built the same way as HISTIDBERTable.
    ''' BV_HISTIDBERRow.HISTDTBER_Row and HISTDT use it, and the view reads its five value columns.
    ''' </summary>
    Public Class HISTDTBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

        Protected Sub New()
            MyBase.New("HISTDTBER")
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
            AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Called from CreateChildTables. The name "HISTDTBER" must match the key used by the view,
        ''' the relation and HISTDTBER_Row.
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_HISTIDBERView.BV_HISTIDBERTable)
            MyBase.New("HISTDTBER", parentTable)
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
            AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Schema-only copy, with no rows and no parent.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim result As ObroFen.Data.ModelTable = New BV_HISTIDBERView.HISTDTBERTable()
            Me.Expressions.CopyTo(result.Expressions)
            Me.ExtendedProperties.CopyTo(CType(result, ObroFen.Data.ModelRowContainer).ExtendedProperties)
            Return result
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
        ''' New HISTDTBER rows are keyed by their RowIdentifier until HISTDTBER_Row assigns a GUID.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        ''' <summary>
        ''' Returns an initialised HISTDTBERRow that the caller still has to add.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New BV_HISTIDBERView.HISTDTBERTable.HISTDTBERRow(Me))
        End Function
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BV_HISTIDBERView.HISTDTBERTable.HISTDTBERRow)
            End Get
        End Property
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.Detail
            End Get
        End Property
        ''' <summary>
        ''' Typed row of HISTDTBERTable. _container must be a HISTDTBERTable for every accessor's
        ''' cast to succeed.
        ''' </summary>
        Public Class HISTDTBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As BV_HISTIDBERView.HISTDTBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_HISTIDBERView.HISTDTBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_HISTIDBERView.HISTDTBERTable).PKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' REFPKEY links the row to a master row's PKEY.
            ''' </summary>
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_HISTIDBERView.HISTDTBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_HISTIDBERView.HISTDTBERTable).REFPKEYColumn, value)
                End Set
            End Property
            Public Property IDX() As Integer
                Get
                    Return Me.Get(Of Integer)(CType(_container, BV_HISTIDBERView.HISTDTBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(CType(_container, BV_HISTIDBERView.HISTDTBERTable).IDXColumn, value)
                End Set
            End Property
            Public Property VALUE() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_HISTIDBERView.HISTDTBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_HISTIDBERView.HISTDTBERTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_HISTIDBERView.HISTDTBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_HISTIDBERView.HISTDTBERTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_HISTIDBERView.HISTDTBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_HISTIDBERView.HISTDTBERTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_HISTIDBERView.HISTDTBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_HISTIDBERView.HISTDTBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEDB, read by HISTDT and written together with VALUE by its setter.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_HISTIDBERView.HISTDTBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_HISTIDBERView.HISTDTBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class
    ''' <summary>
    ''' Detail table "HISTUSIDBER", with the same eight-column layout as the other detail tables. It
    ''' is found under this name by HISTUSIDBER_Row, by the relation "BV_HISTIDBER_HISTUSIDBER" and
    ''' by the view.
    ''' </summary>
    Public Class HISTUSIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

        Protected Sub New()
            MyBase.New("HISTUSIDBER")
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
            AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Parent-attached constructor used by CreateChildTables; the name must stay "HISTUSIDBER"
        ''' for the lookups to work.
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_HISTIDBERView.BV_HISTIDBERTable)
            MyBase.New("HISTUSIDBER", parentTable)
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
            AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Copies the schema settings only, through the parameterless constructor.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim result As ObroFen.Data.ModelTable = New BV_HISTIDBERView.HISTUSIDBERTable()
            Me.Expressions.CopyTo(result.Expressions)
            Me.ExtendedProperties.CopyTo(CType(result, ObroFen.Data.ModelRowContainer).ExtendedProperties)
            Return result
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
        ''' Keys a new HISTUSIDBER row with its RowIdentifier.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New BV_HISTIDBERView.HISTUSIDBERTable.HISTUSIDBERRow(Me))
        End Function
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BV_HISTIDBERView.HISTUSIDBERTable.HISTUSIDBERRow)
            End Get
        End Property
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.Detail
            End Get
        End Property
        ''' <summary>
        ''' Typed row of HISTUSIDBERTable. The accessors cast _container to HISTUSIDBERTable.
        ''' </summary>
        Public Class HISTUSIDBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As BV_HISTIDBERView.HISTUSIDBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_HISTIDBERView.HISTUSIDBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_HISTIDBERView.HISTUSIDBERTable).PKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' REFPKEY, filled by HISTUSIDBER_Row with the master's PKEY.
            ''' </summary>
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_HISTIDBERView.HISTUSIDBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_HISTIDBERView.HISTUSIDBERTable).REFPKEYColumn, value)
                End Set
            End Property
            Public Property IDX() As Integer
                Get
                    Return Me.Get(Of Integer)(CType(_container, BV_HISTIDBERView.HISTUSIDBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(CType(_container, BV_HISTIDBERView.HISTUSIDBERTable).IDXColumn, value)
                End Set
            End Property
            Public Property VALUE() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_HISTIDBERView.HISTUSIDBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_HISTIDBERView.HISTUSIDBERTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_HISTIDBERView.HISTUSIDBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_HISTIDBERView.HISTUSIDBERTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_HISTIDBERView.HISTUSIDBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_HISTIDBERView.HISTUSIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_HISTIDBERView.HISTUSIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_HISTIDBERView.HISTUSIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEDB, the value behind the master row's HISTUS property.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_HISTIDBERView.HISTUSIDBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_HISTIDBERView.HISTUSIDBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class
    ''' <summary>
    ''' Detail table "HISTINFOBER", the last of the four, with the same columns and behaviour as the
    ''' others. HISTINFOBER_Row, HISTINFO and the view's last five columns depend on it.
    ''' </summary>
    Public Class HISTINFOBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

        Protected Sub New()
            MyBase.New("HISTINFOBER")
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
            AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Attached to the master table by CreateChildTables under the name "HISTINFOBER".
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_HISTIDBERView.BV_HISTIDBERTable)
            MyBase.New("HISTINFOBER", parentTable)
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
            AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Schema-only copy, with no rows and no child links.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim result As ObroFen.Data.ModelTable = New BV_HISTIDBERView.HISTINFOBERTable()
            Me.Expressions.CopyTo(result.Expressions)
            Me.ExtendedProperties.CopyTo(CType(result, ObroFen.Data.ModelRowContainer).ExtendedProperties)
            Return result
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
        ''' Keys a new HISTINFOBER row with its RowIdentifier before any GUID is assigned.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New BV_HISTIDBERView.HISTINFOBERTable.HISTINFOBERRow(Me))
        End Function
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BV_HISTIDBERView.HISTINFOBERTable.HISTINFOBERRow)
            End Get
        End Property
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.Detail
            End Get
        End Property
        ''' <summary>
        ''' Typed row of HISTINFOBERTable. The accessors cast _container to HISTINFOBERTable.
        ''' </summary>
        Public Class HISTINFOBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As BV_HISTIDBERView.HISTINFOBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_HISTIDBERView.HISTINFOBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_HISTIDBERView.HISTINFOBERTable).PKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' REFPKEY, set by HISTINFOBER_Row to the master row's PKEY.
            ''' </summary>
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_HISTIDBERView.HISTINFOBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_HISTIDBERView.HISTINFOBERTable).REFPKEYColumn, value)
                End Set
            End Property
            Public Property IDX() As Integer
                Get
                    Return Me.Get(Of Integer)(CType(_container, BV_HISTIDBERView.HISTINFOBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(CType(_container, BV_HISTIDBERView.HISTINFOBERTable).IDXColumn, value)
                End Set
            End Property
            Public Property VALUE() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_HISTIDBERView.HISTINFOBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_HISTIDBERView.HISTINFOBERTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_HISTIDBERView.HISTINFOBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_HISTIDBERView.HISTINFOBERTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_HISTIDBERView.HISTINFOBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_HISTIDBERView.HISTINFOBERTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_HISTIDBERView.HISTINFOBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_HISTIDBERView.HISTINFOBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEDB, the value behind HISTINFO.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_HISTIDBERView.HISTINFOBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_HISTIDBERView.HISTINFOBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class
    Partial Public Class BV_HISTIDBERRowView
        Inherits ObroFen.Data.ModelRowView

        ''' <summary>
        ''' BV_HISTIDBERRowView is a row of BV_HISTIDBERView that exposes the twenty view columns as
        ''' string properties. Each property fetches its column through the owning view's exposed
        ''' column property and casts it to ModelColumn(Of String) for Get and Set. DisplayName
        ''' shows each VALUE column as &lt;table&gt;_DESC and each VALUEDB column as the bare table
        ''' name, matching the HIST and HIST_DESC pairing of the master row. These setters write a
        ''' single column, so setting HISTIDBER_VALUEDB here does not update HISTIDBER_VALUE the way
        ''' the master row's HIST setter does.
        ''' </summary>
        <System.ComponentModel.DisplayName("HISTIDBER_DESC")>
        Public Property HISTIDBER_VALUE() As String
            Get
                ' _container must be a BV_HISTIDBERView, or the outer CType throws.
                Return Me.Get(Of String)(CType(CType(_container, BV_HISTIDBERView).HISTIDBER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                ' Writes only the VALUE column; VALUEDB is left as it is.
                Me.Set(Of String)(CType(CType(_container, BV_HISTIDBERView).HISTIDBER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' Display name equals the property name, as it does for the VALUEFIC, VALUEQMODE and
        ''' VALUEINFOCONDPARAM properties.
        ''' </summary>
        <System.ComponentModel.DisplayName("HISTIDBER_VALUEFIC")>
        Public Property HISTIDBER_VALUEFIC() As String
            Get
                Return Me.Get(Of String)(CType(CType(_container, BV_HISTIDBERView).HISTIDBER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(CType(_container, BV_HISTIDBERView).HISTIDBER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' Reads and writes through HISTIDBER_VALUEQMODEColumn of the owning view.
        ''' </summary>
        <System.ComponentModel.DisplayName("HISTIDBER_VALUEQMODE")>
        Public Property HISTIDBER_VALUEQMODE() As String
            Get
                Return Me.Get(Of String)(CType(CType(_container, BV_HISTIDBERView).HISTIDBER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(CType(_container, BV_HISTIDBERView).HISTIDBER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' Reads and writes through HISTIDBER_VALUEINFOCONDPARAMColumn of the owning view.
        ''' </summary>
        <System.ComponentModel.DisplayName("HISTIDBER_VALUEINFOCONDPARAM")>
        Public Property HISTIDBER_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(Of String)(CType(CType(_container, BV_HISTIDBERView).HISTIDBER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(CType(_container, BV_HISTIDBERView).HISTIDBER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' Displayed as plain "HISTIDBER", for the stored value. Its text counterpart,
        ''' HISTIDBER_VALUE, is displayed as "HISTIDBER_DESC".
        ''' </summary>
        <System.ComponentModel.DisplayName("HISTIDBER")>
        Public Property HISTIDBER_VALUEDB() As String
            Get
                Return Me.Get(Of String)(CType(CType(_container, BV_HISTIDBERView).HISTIDBER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                ' Changing this alone leaves HISTIDBER_VALUE unchanged.
                Me.Set(Of String)(CType(CType(_container, BV_HISTIDBERView).HISTIDBER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' HISTDTBER text value, displayed as "HISTDTBER_DESC".
        ''' </summary>
        <System.ComponentModel.DisplayName("HISTDTBER_DESC")>
        Public Property HISTDTBER_VALUE() As String
            Get
                Return Me.Get(Of String)(CType(CType(_container, BV_HISTIDBERView).HISTDTBER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(CType(_container, BV_HISTIDBERView).HISTDTBER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' HISTDTBER.VALUEFIC through the view.
        ''' </summary>
        <System.ComponentModel.DisplayName("HISTDTBER_VALUEFIC")>
        Public Property HISTDTBER_VALUEFIC() As String
            Get
                Return Me.Get(Of String)(CType(CType(_container, BV_HISTIDBERView).HISTDTBER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(CType(_container, BV_HISTIDBERView).HISTDTBER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' HISTDTBER.VALUEQMODE through the view.
        ''' </summary>
        <System.ComponentModel.DisplayName("HISTDTBER_VALUEQMODE")>
        Public Property HISTDTBER_VALUEQMODE() As String
            Get
                Return Me.Get(Of String)(CType(CType(_container, BV_HISTIDBERView).HISTDTBER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(CType(_container, BV_HISTIDBERView).HISTDTBER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' HISTDTBER.VALUEINFOCONDPARAM through the view.
        ''' </summary>
        <System.ComponentModel.DisplayName("HISTDTBER_VALUEINFOCONDPARAM")>
        Public Property HISTDTBER_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(Of String)(CType(CType(_container, BV_HISTIDBERView).HISTDTBER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(CType(_container, BV_HISTIDBERView).HISTDTBER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' HISTDTBER stored value, displayed as "HISTDTBER"; the paired text is HISTDTBER_VALUE.
        ''' </summary>
        <System.ComponentModel.DisplayName("HISTDTBER")>
        Public Property HISTDTBER_VALUEDB() As String
            Get
                Return Me.Get(Of String)(CType(CType(_container, BV_HISTIDBERView).HISTDTBER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(CType(_container, BV_HISTIDBERView).HISTDTBER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' HISTUSIDBER text value, displayed as "HISTUSIDBER_DESC".
        ''' </summary>
        <System.ComponentModel.DisplayName("HISTUSIDBER_DESC")>
        Public Property HISTUSIDBER_VALUE() As String
            Get
                Return Me.Get(Of String)(CType(CType(_container, BV_HISTIDBERView).HISTUSIDBER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(CType(_container, BV_HISTIDBERView).HISTUSIDBER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' HISTUSIDBER.VALUEFIC through the view.
        ''' </summary>
        <System.ComponentModel.DisplayName("HISTUSIDBER_VALUEFIC")>
        Public Property HISTUSIDBER_VALUEFIC() As String
            Get
                Return Me.Get(Of String)(CType(CType(_container, BV_HISTIDBERView).HISTUSIDBER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(CType(_container, BV_HISTIDBERView).HISTUSIDBER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' HISTUSIDBER.VALUEQMODE through the view.
        ''' </summary>
        <System.ComponentModel.DisplayName("HISTUSIDBER_VALUEQMODE")>
        Public Property HISTUSIDBER_VALUEQMODE() As String
            Get
                Return Me.Get(Of String)(CType(CType(_container, BV_HISTIDBERView).HISTUSIDBER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(CType(_container, BV_HISTIDBERView).HISTUSIDBER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' HISTUSIDBER.VALUEINFOCONDPARAM through the view.
        ''' </summary>
        <System.ComponentModel.DisplayName("HISTUSIDBER_VALUEINFOCONDPARAM")>
        Public Property HISTUSIDBER_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(Of String)(CType(CType(_container, BV_HISTIDBERView).HISTUSIDBER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(CType(_container, BV_HISTIDBERView).HISTUSIDBER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' HISTUSIDBER stored value, displayed as "HISTUSIDBER". Writing it does not touch
        ''' HISTUSIDBER_VALUE.
        ''' </summary>
        <System.ComponentModel.DisplayName("HISTUSIDBER")>
        Public Property HISTUSIDBER_VALUEDB() As String
            Get
                Return Me.Get(Of String)(CType(CType(_container, BV_HISTIDBERView).HISTUSIDBER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(CType(_container, BV_HISTIDBERView).HISTUSIDBER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' HISTINFOBER text value, displayed as "HISTINFOBER_DESC".
        ''' </summary>
        <System.ComponentModel.DisplayName("HISTINFOBER_DESC")>
        Public Property HISTINFOBER_VALUE() As String
            Get
                Return Me.Get(Of String)(CType(CType(_container, BV_HISTIDBERView).HISTINFOBER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(CType(_container, BV_HISTIDBERView).HISTINFOBER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' HISTINFOBER.VALUEFIC through the view.
        ''' </summary>
        <System.ComponentModel.DisplayName("HISTINFOBER_VALUEFIC")>
        Public Property HISTINFOBER_VALUEFIC() As String
            Get
                Return Me.Get(Of String)(CType(CType(_container, BV_HISTIDBERView).HISTINFOBER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(CType(_container, BV_HISTIDBERView).HISTINFOBER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' HISTINFOBER.VALUEQMODE through the view.
        ''' </summary>
        <System.ComponentModel.DisplayName("HISTINFOBER_VALUEQMODE")>
        Public Property HISTINFOBER_VALUEQMODE() As String
            Get
                Return Me.Get(Of String)(CType(CType(_container, BV_HISTIDBERView).HISTINFOBER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(CType(_container, BV_HISTIDBERView).HISTINFOBER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' HISTINFOBER.VALUEINFOCONDPARAM through the view.
        ''' </summary>
        <System.ComponentModel.DisplayName("HISTINFOBER_VALUEINFOCONDPARAM")>
        Public Property HISTINFOBER_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(Of String)(CType(CType(_container, BV_HISTIDBERView).HISTINFOBER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(CType(_container, BV_HISTIDBERView).HISTINFOBER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' HISTINFOBER stored value, displayed as "HISTINFOBER", the last of the twenty properties.
        ''' </summary>
        <System.ComponentModel.DisplayName("HISTINFOBER")>
        Public Property HISTINFOBER_VALUEDB() As String
            Get
                Return Me.Get(Of String)(CType(CType(_container, BV_HISTIDBERView).HISTINFOBER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                ' Writes a single view column, with no compare and no paired VALUE update.
                Me.Set(Of String)(CType(CType(_container, BV_HISTIDBERView).HISTINFOBER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

    End Class

End Class
End Namespace
