' Defines a typed data model for a row-less table, BV_TAXBMERKIDBER, and its three child tables,
' TAXBMERKIDBER, ADRSFKTIDBER and BRIEFARTIDBER. Each child row points back to its parent through
' REFPKEY holding the parent's PKEY. The view flattens this shape into twenty string columns: five
' ID columns from the parent table and five VALUE columns from each child. BV_TAXBMERKIDBERRowView
' exposes those columns as properties. On the table side, BV_TAXBMERKIDBERRow reaches each child
' through a property that finds the matching child row, or creates it when none exists. It then
' reads and writes that child's VALUEDB and VALUE.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.TALA
Partial Public Class BV_TAXBMERKIDBERView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Twenty view columns, five per source table, all built in CreateColumns. They stay Nothing
    ''' until that method runs, so the public accessors below return Nothing before then.
    ''' </summary>
    Protected _BV_TAXBMERKIDBER_IDColumn As ModelColumn(Of String, String)
    Protected _BV_TAXBMERKIDBER_IDFICColumn As ModelColumn(Of String, String)
    Protected _BV_TAXBMERKIDBER_IDQMODEColumn As ModelColumn(Of String, String)
    Protected _BV_TAXBMERKIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _BV_TAXBMERKIDBER_IDDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' The remaining fifteen fields repeat the VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and
    ''' VALUEDB pattern for the three child tables. The child tables use identical column names, so
    ''' the table-name prefix is what keeps these view columns apart.
    ''' </summary>
    Protected _TAXBMERKIDBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _TAXBMERKIDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _TAXBMERKIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _TAXBMERKIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _TAXBMERKIDBER_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _ADRSFKTIDBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _ADRSFKTIDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _ADRSFKTIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _ADRSFKTIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _ADRSFKTIDBER_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _BRIEFARTIDBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _BRIEFARTIDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _BRIEFARTIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _BRIEFARTIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _BRIEFARTIDBER_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Creates new view of row-less <paramref name="mt"/>
    ''' </summary>
    ''' <param name="mt">Row-less model table</param>
    Public Sub New(ByVal mt As BV_TAXBMERKIDBERTable)
        ' Every constructor passes the same view name, "TALA_BV_TAXBMERKIDBER", so views built
        ' with or without a parent are registered under one name. This overload has no parent row;
        ' BV_TAXBMERKIDBERTable.CreateView uses it when parentRow is Nothing.
        MyBase.New("TALA_BV_TAXBMERKIDBER", mt)
    End Sub

    ''' <summary>
    ''' Creates new view linked to parent <paramref name="parentRow"/> by <paramref name="relation"/>
    ''' </summary>
    ''' <param name="parentRow">Parent row</param>
    ''' <param name="relation">Parent-child relation</param>
    Public Sub New(ByVal parentRow As TALAView.TALARowView, ByVal relation As ObroFen.Data.ModelRelation)
        ' Used by CreateView when the parent is a TALA row view; the relation is passed through
        ' unchanged to the base view.
        MyBase.New("TALA_BV_TAXBMERKIDBER", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Same as the previous overload but for a raw TALARow, which CreateView checks after the
    ''' row-view case.
    ''' </summary>
    Public Sub New(ByVal parentRow As TALAView.TALATable.TALARow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("TALA_BV_TAXBMERKIDBER", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Accepts a row view of this same view type as parent, so one BV_TAXBMERKIDBER view can be
    ''' nested under a row of another.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_TAXBMERKIDBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("TALA_BV_TAXBMERKIDBER", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Raw-row counterpart of the previous overload; CreateView routes BV_TAXBMERKIDBERRow parents
    ''' here.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_TAXBMERKIDBERTable.BV_TAXBMERKIDBERRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("TALA_BV_TAXBMERKIDBER", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Builds the flat column set by pulling four tables out of _tables by name and wrapping one
    ''' source column per view column. The order of the Columns.Add calls below is the order in
    ''' which the twenty columns are appended.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' The lookup keys are the same strings the table constructors pass to MyBase.New, so
        ' renaming a table means changing both places. CType throws if the stored entry is not of
        ' the expected table class.
        Dim innerTable As BV_TAXBMERKIDBERTable = CType(_tables.Value("BV_TAXBMERKIDBER"), BV_TAXBMERKIDBERTable)
        ' The three related tables are the ones BV_TAXBMERKIDBERTable builds in CreateChildTables.
        ' Only their VALUE-family columns are surfaced here; their PKEY, REFPKEY and IDX stay out
        ' of the view.
        Dim relatedTable_TAXBMERKIDBER As TAXBMERKIDBERTable = CType(_tables.Value("TAXBMERKIDBER"), TAXBMERKIDBERTable)
        Dim relatedTable_ADRSFKTIDBER As ADRSFKTIDBERTable = CType(_tables.Value("ADRSFKTIDBER"), ADRSFKTIDBERTable)
        Dim relatedTable_BRIEFARTIDBER As BRIEFARTIDBERTable = CType(_tables.Value("BRIEFARTIDBER"), BRIEFARTIDBERTable)

        'Bind Columns
        _BV_TAXBMERKIDBER_IDColumn = New ModelColumn(Of String, String)("BV_TAXBMERKIDBER_ID", innerTable.IDColumn, Nothing, Nothing)
        ' Each view column couples a prefixed name with exactly one source column. Here the prefix
        ' is "BV_TAXBMERKIDBER_" and the source is the inner table's ID column, giving the name
        ' BV_TAXBMERKIDBER_ID.
        Columns.Add(_BV_TAXBMERKIDBER_IDColumn)

        'Bind FIC Columns
        _BV_TAXBMERKIDBER_IDFICColumn = New ModelColumn(Of String, String)("BV_TAXBMERKIDBER_IDFIC", innerTable.IDFICColumn, Nothing, Nothing)
        Columns.Add(_BV_TAXBMERKIDBER_IDFICColumn)

        'Bind QMODE Columns
        _BV_TAXBMERKIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("BV_TAXBMERKIDBER_IDQMODE", innerTable.IDQMODEColumn, Nothing, Nothing)
        Columns.Add(_BV_TAXBMERKIDBER_IDQMODEColumn)

        'Bind Condparameter-IDs
        _BV_TAXBMERKIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BV_TAXBMERKIDBER_IDINFOCONDPARAM", innerTable.IDINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_BV_TAXBMERKIDBER_IDINFOCONDPARAMColumn)

        'Bind DB-Column
        _BV_TAXBMERKIDBER_IDDBColumn = New ModelColumn(Of String, String)("BV_TAXBMERKIDBER_IDDB", innerTable.IDDBColumn, Nothing, Nothing)
        Columns.Add(_BV_TAXBMERKIDBER_IDDBColumn)

        'Bind Columns
        _TAXBMERKIDBER_VALUEColumn = New ModelColumn(Of String, String)("TAXBMERKIDBER_VALUE", relatedTable_TAXBMERKIDBER.VALUEColumn, Nothing, Nothing)
        ' From here on the sources are child-table columns. TAXBMERKIDBER_VALUE is backed by
        ' TAXBMERKIDBERTable.VALUEColumn, which is the same value
        ' BV_TAXBMERKIDBERRow.TAXBMERK_DESC returns.
        Columns.Add(_TAXBMERKIDBER_VALUEColumn)

        'Bind FIC Columns
        _TAXBMERKIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("TAXBMERKIDBER_VALUEFIC", relatedTable_TAXBMERKIDBER.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_TAXBMERKIDBER_VALUEFICColumn)

        'Bind QMODE Columns
        _TAXBMERKIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("TAXBMERKIDBER_VALUEQMODE", relatedTable_TAXBMERKIDBER.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_TAXBMERKIDBER_VALUEQMODEColumn)

        'Bind Condparameter-IDs
        _TAXBMERKIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("TAXBMERKIDBER_VALUEINFOCONDPARAM", relatedTable_TAXBMERKIDBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_TAXBMERKIDBER_VALUEINFOCONDPARAMColumn)

        'Bind DB-Column
        _TAXBMERKIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("TAXBMERKIDBER_VALUEDB", relatedTable_TAXBMERKIDBER.VALUEDBColumn, Nothing, Nothing)
        ' TAXBMERKIDBER_VALUEDB mirrors the child's VALUEDB, the value
        ' BV_TAXBMERKIDBERRow.TAXBMERK reads and writes.
        Columns.Add(_TAXBMERKIDBER_VALUEDBColumn)


        'Bind Columns
        _ADRSFKTIDBER_VALUEColumn = New ModelColumn(Of String, String)("ADRSFKTIDBER_VALUE", relatedTable_ADRSFKTIDBER.VALUEColumn, Nothing, Nothing)
        ' Second child block: identical five-column pattern bound to ADRSFKTIDBERTable, with the
        ' prefix ADRSFKTIDBER_.
        Columns.Add(_ADRSFKTIDBER_VALUEColumn)

        'Bind FIC Columns
        _ADRSFKTIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("ADRSFKTIDBER_VALUEFIC", relatedTable_ADRSFKTIDBER.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_ADRSFKTIDBER_VALUEFICColumn)

        'Bind QMODE Columns
        _ADRSFKTIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ADRSFKTIDBER_VALUEQMODE", relatedTable_ADRSFKTIDBER.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_ADRSFKTIDBER_VALUEQMODEColumn)

        'Bind Condparameter-IDs
        _ADRSFKTIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ADRSFKTIDBER_VALUEINFOCONDPARAM", relatedTable_ADRSFKTIDBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_ADRSFKTIDBER_VALUEINFOCONDPARAMColumn)

        'Bind DB-Column
        _ADRSFKTIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("ADRSFKTIDBER_VALUEDB", relatedTable_ADRSFKTIDBER.VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_ADRSFKTIDBER_VALUEDBColumn)

        'Bind Columns
        _BRIEFARTIDBER_VALUEColumn = New ModelColumn(Of String, String)("BRIEFARTIDBER_VALUE", relatedTable_BRIEFARTIDBER.VALUEColumn, Nothing, Nothing)
        ' Third child block, bound to BRIEFARTIDBERTable; the same five suffixes end up with the
        ' BRIEFARTIDBER_ prefix.
        Columns.Add(_BRIEFARTIDBER_VALUEColumn)

        'Bind FIC Columns
        _BRIEFARTIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("BRIEFARTIDBER_VALUEFIC", relatedTable_BRIEFARTIDBER.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_BRIEFARTIDBER_VALUEFICColumn)

        'Bind QMODE Columns
        _BRIEFARTIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("BRIEFARTIDBER_VALUEQMODE", relatedTable_BRIEFARTIDBER.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_BRIEFARTIDBER_VALUEQMODEColumn)

        'Bind Condparameter-IDs
        _BRIEFARTIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BRIEFARTIDBER_VALUEINFOCONDPARAM", relatedTable_BRIEFARTIDBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_BRIEFARTIDBER_VALUEINFOCONDPARAMColumn)

        'Bind DB-Column
        _BRIEFARTIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("BRIEFARTIDBER_VALUEDB", relatedTable_BRIEFARTIDBER.VALUEDBColumn, Nothing, Nothing)
        ' After this add the view holds twenty columns: five from the inner table plus five from
        ' each of the three children.
        Columns.Add(_BRIEFARTIDBER_VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' Typed accessors for the fields set in CreateColumns. BV_TAXBMERKIDBERRowView reads every
    ''' cell through these, so they must be populated before any row view property is used.
    ''' </summary>
    Public ReadOnly Property BV_TAXBMERKIDBER_IDColumn As ModelColumn(Of String, String)
        Get
            Return _BV_TAXBMERKIDBER_IDColumn
        End Get
    End Property
    Public ReadOnly Property BV_TAXBMERKIDBER_IDFICColumn As ModelColumn(Of String, String)
        Get
            Return _BV_TAXBMERKIDBER_IDFICColumn
        End Get
    End Property
    Public ReadOnly Property BV_TAXBMERKIDBER_IDQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _BV_TAXBMERKIDBER_IDQMODEColumn
        End Get
    End Property
    Public ReadOnly Property BV_TAXBMERKIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _BV_TAXBMERKIDBER_IDINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property BV_TAXBMERKIDBER_IDDBColumn As ModelColumn(Of String, String)
        Get
            Return _BV_TAXBMERKIDBER_IDDBColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessors for the TAXBMERKIDBER-backed view columns, in the same order as they were added.
    ''' </summary>
    Public ReadOnly Property TAXBMERKIDBER_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _TAXBMERKIDBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property TAXBMERKIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _TAXBMERKIDBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property TAXBMERKIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _TAXBMERKIDBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property TAXBMERKIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _TAXBMERKIDBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property TAXBMERKIDBER_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _TAXBMERKIDBER_VALUEDBColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessors for the ADRSFKTIDBER-backed view columns.
    ''' </summary>
    Public ReadOnly Property ADRSFKTIDBER_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _ADRSFKTIDBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property ADRSFKTIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _ADRSFKTIDBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property ADRSFKTIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _ADRSFKTIDBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property ADRSFKTIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _ADRSFKTIDBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property ADRSFKTIDBER_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _ADRSFKTIDBER_VALUEDBColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessors for the BRIEFARTIDBER-backed view columns; the last five of the twenty.
    ''' </summary>
    Public ReadOnly Property BRIEFARTIDBER_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _BRIEFARTIDBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property BRIEFARTIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _BRIEFARTIDBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property BRIEFARTIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _BRIEFARTIDBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property BRIEFARTIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _BRIEFARTIDBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property BRIEFARTIDBER_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _BRIEFARTIDBER_VALUEDBColumn
        End Get
    End Property
    ''' <summary>
    ''' Wraps an inner table row in a BV_TAXBMERKIDBERRowView bound to this view. CType throws if
    ''' innerRow is not a BV_TAXBMERKIDBERRow, so only rows of the inner table may be passed.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New BV_TAXBMERKIDBERRowView(Me, CType(innerRow, BV_TAXBMERKIDBERTable.BV_TAXBMERKIDBERRow))
    End Function
    ''' <summary>
    ''' Reports the row view class that NewRow produces, keeping the two in agreement.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(BV_TAXBMERKIDBERRowView)
        End Get
    End Property
    ''' <summary>
    ''' Table whose rows carry the ID family and act as parent of the three child tables. It reports
    ''' itself as rowLess through TableKind.
    ''' </summary>
    Public Class BV_TAXBMERKIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' PKEY, REFPKEY and IDX are declared in each of the four tables in this file. PKEY here is
        ''' what child rows store in their own REFPKEY.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly IDColumn As ModelColumn(Of String)
        Public ReadOnly IDFICColumn As ModelColumn(Of String)
        Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
        Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly IDDBColumn As ModelColumn(Of String)


        ''' <summary>
        ''' Parameterless constructor, reached through Clone. It adds the eight columns and calls
        ''' InitClass, but creates no child tables and no relations, unlike the public constructor.
        ''' </summary>
        Protected Sub New()
            MyBase.New("BV_TAXBMERKIDBER")

            ' PKEY is the only column in each of the four tables created with IsPKey = True.
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            ' IDX is the one Integer column and defaults to 0; every String column defaults to
            ' Nothing.
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)

            IDColumn = New ModelColumn(Of String)("ID", Nothing)
            IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
            IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
            IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)

            'Add columns to new table
            AddColumns()

            ' InitClass runs last, after the columns exist, in every constructor of the four
            ' tables.
            InitClass()
        End Sub


        ''' <summary>
        ''' Creates new instance of a ModelTable linked to parent <paramref name="parentTable"/>
        ''' </summary>
        ''' <param name="parentTable">Parent table</param>
        Public Sub New(ByVal parentTable As TALAView.TALATable)
            ' Full constructor used under a TALA parent table. Steps run in a fixed order: create
            ' columns, add them, create child tables, bind relations, then InitClass.
            MyBase.New("BV_TAXBMERKIDBER", parentTable)

            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)

            IDColumn = New ModelColumn(Of String)("ID", Nothing)
            IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
            IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
            IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)


            'Add columns to new table / call this sub in top-level inheritor only
            AddColumns()

            'Create and initialize child tables
            CreateChildTables()

            ' Bind Child-Relations
            CreateRelation("BV_TAXBMERKIDBER_TAXBMERKIDBER",
                           Columns.Column("PKEY"), Column("TAXBMERKIDBER", "REFPKEY"), True)

            ' Bind Child-Relations
            CreateRelation("BV_TAXBMERKIDBER_ADRSFKTIDBER",
                           Columns.Column("PKEY"), Column("ADRSFKTIDBER", "REFPKEY"), True)

            ' Bind Child-Relations
            CreateRelation("BV_TAXBMERKIDBER_BRIEFARTIDBER",
                           Columns.Column("PKEY"), Column("BRIEFARTIDBER", "REFPKEY"), True)

            ' Relations are bound only after AddColumns and CreateChildTables.
            ' Columns.Column("PKEY") needs PKEY already added, and Column("TAXBMERKIDBER",
            ' "REFPKEY") and its siblings need the child tables to exist. Reordering those calls
            ' would leave the lookups with nothing to find.
            InitClass()
        End Sub

        ''' <summary>
        ''' Hands InitClone a table built by the protected constructor, which has the columns but
        ''' neither child tables nor relations of its own.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New BV_TAXBMERKIDBERTable)
        End Function
        ''' <summary>
        ''' Adds the three shared columns first, then the ID family. The ID columns here are the
        ''' sources that CreateColumns in the view binds by field.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(IDXColumn)

            Columns.Add(IDColumn)
            Columns.Add(IDFICColumn)
            Columns.Add(IDQMODEColumn)
            Columns.Add(IDINFOCONDPARAMColumn)
            Columns.Add(IDDBColumn)

        End Sub

        ''' <summary>
        ''' Creates one child table per related table, each given Me as parent. Overridable, and
        ''' called from the public constructor before CreateRelation, which expects these tables to
        ''' be reachable by name.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            ' Each child table's public constructor takes a BV_TAXBMERKIDBERTable, so these three
            ' types can only be built under this parent.
            Dim childTable_TAXBMERKIDBER = New TAXBMERKIDBERTable(Me)
            Dim childTable_ADRSFKTIDBER = New ADRSFKTIDBERTable(Me)
            Dim childTable_BRIEFARTIDBER = New BRIEFARTIDBERTable(Me)

        End Sub

        ''' <summary>
        ''' Chooses a view constructor from the runtime type of parentRow. Types are tested in this
        ''' order: TALA row view, raw TALA row, BV_TAXBMERKIDBER row view, raw BV_TAXBMERKIDBER row.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
            ' No parent row means the row-less view of this table itself, built with the
            ' single-argument constructor.
            If parentRow Is Nothing Then
                Return New BV_TAXBMERKIDBERView(Me)
            ElseIf TypeOf parentRow Is PO7DataClassLibrary.BaseTypes.P6.TALA.TALAView.TALARowView Then
                ' A parent TALA row view gets the matching view overload, with parentRelation
                ' forwarded untouched.
                Return New BV_TAXBMERKIDBERView(DirectCast(parentRow, PO7DataClassLibrary.BaseTypes.P6.TALA.TALAView.TALARowView), parentRelation)
            ElseIf TypeOf parentRow Is PO7DataClassLibrary.BaseTypes.P6.TALA.TALAView.TALATable.TALARow Then
                ' Raw TALA rows are tested only after the row-view case fails.
                Return New BV_TAXBMERKIDBERView(DirectCast(parentRow, PO7DataClassLibrary.BaseTypes.P6.TALA.TALAView.TALATable.TALARow), parentRelation)
            ElseIf TypeOf parentRow Is BV_TAXBMERKIDBERView.BV_TAXBMERKIDBERRowView Then
                ' A row view of this same view type as parent yields a nested BV_TAXBMERKIDBER
                ' view.
                Return New BV_TAXBMERKIDBERView(DirectCast(parentRow, BV_TAXBMERKIDBERView.BV_TAXBMERKIDBERRowView), parentRelation)
            ElseIf TypeOf parentRow Is BV_TAXBMERKIDBERView.BV_TAXBMERKIDBERTable.BV_TAXBMERKIDBERRow Then
                ' Raw BV_TAXBMERKIDBER rows are the last type recognised here.
                Return New BV_TAXBMERKIDBERView(DirectCast(parentRow, BV_TAXBMERKIDBERView.BV_TAXBMERKIDBERTable.BV_TAXBMERKIDBERRow), parentRelation)
            End If

            ' Any other parent row type falls through to the base class implementation.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function
        ''' <summary>
        ''' Writes each new row's RowIdentifier into the primary key column before the row is
        ''' returned. Callers that set PKEY afterwards, such as the child-row getters below, replace
        ''' that value.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

            'Initialize table-specific Dates/GUIDs (e.g. from db)
            result.Item(PrimaryKeyColumn) = result.RowIdentifier

            Return result
        End Function
        ''' <summary>
        ''' Every new row passes through InitRow, so its primary key cell is filled before the
        ''' caller sees it.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New BV_TAXBMERKIDBERRow(Me))
        End Function
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(BV_TAXBMERKIDBERRow)
            End Get
        End Property

        ''' <summary>
        ''' The view's first constructor is documented as taking a row-less model table, matching
        ''' this value. The three child tables report managed instead.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return enumTableKind.rowLess
            End Get
        End Property

        ''' <summary>
        ''' Typed row of the parent table. Besides the column properties it exposes three child-row
        ''' accessors and, for each, a value/description pair routed through that child row.
        ''' </summary>
        Public Class BV_TAXBMERKIDBERRow
            Inherits ObroFen.Data.ModelRow
            Public Sub New(ByVal table As BV_TAXBMERKIDBERTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Every column property casts _container to BV_TAXBMERKIDBERTable to reach its column
            ''' field. DirectCast throws if the row's container is some other table class.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BV_TAXBMERKIDBERTable).PKEYColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(_container, BV_TAXBMERKIDBERTable).PKEYColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' For rows of this table REFPKEY is a plain stored column; nothing in this class fills
            ''' it.
            ''' </summary>
            Public Property REFPKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BV_TAXBMERKIDBERTable).REFPKEYColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(_container, BV_TAXBMERKIDBERTable).REFPKEYColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' Integer-typed accessor; an unset cell comes back as the column default of 0.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(_container, BV_TAXBMERKIDBERTable).IDXColumn)
                End Get
                Set(ByVal Value As Integer)
                    Me.Set(Of Integer)(DirectCast(_container, BV_TAXBMERKIDBERTable).IDXColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' Backs the view column BV_TAXBMERKIDBER_ID; the four properties after it follow the
            ''' same pattern for the other ID-family columns.
            ''' </summary>
            Public Property ID As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BV_TAXBMERKIDBERTable).IDColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(_container, BV_TAXBMERKIDBERTable).IDColumn, Value)
                End Set
            End Property
            Public Property IDFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BV_TAXBMERKIDBERTable).IDFICColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(_container, BV_TAXBMERKIDBERTable).IDFICColumn, Value)
                End Set
            End Property
            Public Property IDQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BV_TAXBMERKIDBERTable).IDQMODEColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(_container, BV_TAXBMERKIDBERTable).IDQMODEColumn, Value)
                End Set
            End Property
            Public Property IDINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BV_TAXBMERKIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(_container, BV_TAXBMERKIDBERTable).IDINFOCONDPARAMColumn, Value)
                End Set
            End Property
            Public Property IDDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BV_TAXBMERKIDBERTable).IDDBColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(_container, BV_TAXBMERKIDBERTable).IDDBColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' Returns the TAXBMERKIDBER child linked to this row, creating one if none exists.
            ''' Reading this property can therefore add a row to the child table. The same is true
            ''' of TAXBMERK and TAXBMERK_DESC, which call it.
            ''' </summary>
            Public ReadOnly Property TAXBMERKIDBER_Row As TAXBMERKIDBERTable.TAXBMERKIDBERRow
                Get
                    ' The child table is obtained by name and cast; CType throws if the table
                    ' registered under "TAXBMERKIDBER" is not a TAXBMERKIDBERTable.
                    Dim dummyTable = CType(GetSafeChildTableProperties("TAXBMERKIDBER"), TAXBMERKIDBERTable)
                    ' Uses the child table's index on REFPKEY and asks for the rows keyed by this
                    ' row's PKEY. For a parent with PKEY "p1", that is every child whose REFPKEY
                    ' is "p1".
                    Dim coll = dummyTable.IndexContainer.GetIndex(dummyTable.REFPKEYColumn).Rows(PKEY)

                    ' With one or more matches, the first in the collection is returned and any
                    ' further matches are ignored.
                    If coll.Count <> 0 Then
                        Return CType(coll(0), TAXBMERKIDBERTable.TAXBMERKIDBERRow)
                    Else
                        'Create new child
                        Dim newRow = CType(dummyTable.NewRow, TAXBMERKIDBERTable.TAXBMERKIDBERRow)
                        ' NewRow has already run InitRow, so the new row has a primary key from
                        ' RowIdentifier before PKEY is set below.
                        With newRow
                            ' Guid format "N" yields 32 hexadecimal digits with no hyphens, giving
                            ' each created child a fresh PKEY.
                            .PKEY = Guid.NewGuid.ToString("N")
                            ' Linking REFPKEY to this row's PKEY is what lets the index lookup
                            ' above find this child on a later read.
                            .REFPKEY = PKEY
                        End With
                        ' The row is added to the child table before being returned, so the caller
                        ' gets a row that already belongs to the table.
                        dummyTable.AddRow(newRow)
                        Return newRow
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Value of the linked TAXBMERKIDBER child. The getter reads that child's VALUEDB,
            ''' while TAXBMERK_DESC reads its VALUE.
            ''' </summary>
            Public Property TAXBMERK As String
                Get
                    ' Goes through TAXBMERKIDBER_Row, so on a parent with no child yet this
                    ' returns the VALUEDB of a newly created child, which defaults to Nothing.
                    Return TAXBMERKIDBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    ' The With expression is evaluated once, so the comparison and both writes act
                    ' on the same child row even though the property getter can create rows.
                    With TAXBMERKIDBER_Row
                        ' In a single-line If, both statements after Then are conditional.
                        ' Example: VALUEDB "A", set "B": VALUEDB and VALUE both become "B". Set
                        ' "A" when VALUEDB is already "A": nothing is written, and VALUE keeps
                        ' whatever it held.
                        If Not CommonFunctions.Compare.[String](.VALUEDB, value) Then .VALUEDB = value : .VALUE = value
                    End With
                End Set
            End Property
            ''' <summary>
            ''' Reads VALUE from the same child row, creating that row if needed; it shows whatever
            ''' TAXBMERK last copied there unless VALUE was written elsewhere.
            ''' </summary>
            Public ReadOnly Property TAXBMERK_DESC As String
                Get
                    Return TAXBMERKIDBER_Row.VALUE
                End Get

            End Property

            ''' <summary>
            ''' Same lookup-or-create logic as TAXBMERKIDBER_Row, applied to the ADRSFKTIDBER child
            ''' table.
            ''' </summary>
            Public ReadOnly Property ADRSFKTIDBER_Row As ADRSFKTIDBERTable.ADRSFKTIDBERRow
                Get
                    ' Cast of the table registered under "ADRSFKTIDBER"; throws if it is another
                    ' class.
                    Dim dummyTable = CType(GetSafeChildTableProperties("ADRSFKTIDBER"), ADRSFKTIDBERTable)
                    ' Children keyed by this row's PKEY through the ADRSFKTIDBER REFPKEY index.
                    Dim coll = dummyTable.IndexContainer.GetIndex(dummyTable.REFPKEYColumn).Rows(PKEY)

                    ' The first match wins, as with the other child accessors.
                    If coll.Count <> 0 Then
                        Return CType(coll(0), ADRSFKTIDBERTable.ADRSFKTIDBERRow)
                    Else
                        'Create new child
                        Dim newRow = CType(dummyTable.NewRow, ADRSFKTIDBERTable.ADRSFKTIDBERRow)
                        With newRow
                            ' Fresh 32-digit hexadecimal PKEY for the created ADRSFKTIDBER child.
                            .PKEY = Guid.NewGuid.ToString("N")
                            ' Back-reference to this row so later lookups find the child.
                            .REFPKEY = PKEY
                        End With
                        ' The child joins its table before the getter returns it.
                        dummyTable.AddRow(newRow)
                        Return newRow
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Reads and writes VALUEDB on the ADRSFKTIDBER child, with VALUE copied along on
            ''' change.
            ''' </summary>
            Public Property ADRSFKT As String
                Get
                    Return ADRSFKTIDBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With ADRSFKTIDBER_Row
                        ' Writes happen only when Compare.String reports a difference, and then
                        ' VALUEDB and VALUE both receive the new value.
                        If Not CommonFunctions.Compare.[String](.VALUEDB, value) Then .VALUEDB = value : .VALUE = value
                    End With
                End Set
            End Property
            ''' <summary>
            ''' VALUE of the ADRSFKTIDBER child; reading it can also create the child.
            ''' </summary>
            Public ReadOnly Property ADRSFKT_DESC As String
                Get
                    Return ADRSFKTIDBER_Row.VALUE
                End Get

            End Property

            ''' <summary>
            ''' Lookup-or-create accessor for the BRIEFARTIDBER child, identical in shape to the
            ''' other two.
            ''' </summary>
            Public ReadOnly Property BRIEFARTIDBER_Row As BRIEFARTIDBERTable.BRIEFARTIDBERRow
                Get
                    ' Cast of the table registered under "BRIEFARTIDBER"; throws on a mismatched
                    ' class.
                    Dim dummyTable = CType(GetSafeChildTableProperties("BRIEFARTIDBER"), BRIEFARTIDBERTable)
                    ' Index lookup on BRIEFARTIDBER.REFPKEY with this row's PKEY.
                    Dim coll = dummyTable.IndexContainer.GetIndex(dummyTable.REFPKEYColumn).Rows(PKEY)

                    If coll.Count <> 0 Then
                        ' Returns the first matching child.
                        Return CType(coll(0), BRIEFARTIDBERTable.BRIEFARTIDBERRow)
                    Else
                        'Create new child
                        Dim newRow = CType(dummyTable.NewRow, BRIEFARTIDBERTable.BRIEFARTIDBERRow)
                        With newRow
                            ' New child PKEY from a fresh Guid in format "N".
                            .PKEY = Guid.NewGuid.ToString("N")
                            ' Links the new child to this row's PKEY.
                            .REFPKEY = PKEY
                        End With
                        ' Added to the BRIEFARTIDBER table before return.
                        dummyTable.AddRow(newRow)
                        Return newRow
                    End If
                End Get
            End Property

            ''' <summary>
            ''' VALUEDB of the BRIEFARTIDBER child, kept in step with VALUE whenever a different
            ''' value is set.
            ''' </summary>
            Public Property BRIEFART As String
                Get
                    Return BRIEFARTIDBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With BRIEFARTIDBER_Row
                        ' Equal values per Compare.String leave both columns untouched.
                        If Not CommonFunctions.Compare.[String](.VALUEDB, value) Then .VALUEDB = value : .VALUE = value
                    End With
                End Set
            End Property
            ''' <summary>
            ''' VALUE of the BRIEFARTIDBER child, read through the same lookup-or-create getter.
            ''' </summary>
            Public ReadOnly Property BRIEFART_DESC As String
                Get
                    Return BRIEFARTIDBER_Row.VALUE
                End Get

            End Property


        End Class

    End Class
    ''' <summary>
    ''' First child table: three shared columns plus the VALUE family, with PKEY as its key. Rows
    ''' link to a BV_TAXBMERKIDBER row through REFPKEY.
    ''' </summary>
    Public Class TAXBMERKIDBERTable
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
        ''' Parent-less constructor reached from Clone; it adds the same eight columns as the public
        ''' one.
        ''' </summary>
        Protected Sub New()
            MyBase.New("TAXBMERKIDBER")

            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)

            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

            'Add columns to new table
            AddColumns()

            InitClass()
        End Sub


        ''' <summary>
        ''' Creates new instance of a ModelTable linked to parent <paramref name="parentTable"/>
        ''' </summary>
        ''' <param name="parentTable">Parent table</param>
        Public Sub New(ByVal parentTable As BV_TAXBMERKIDBERTable)
            ' Public constructor taking the parent table. This table has no children of its own,
            ' so no relations are bound here; the relation to its parent is created by the parent.
            MyBase.New("TAXBMERKIDBER", parentTable)

            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)

            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

            'Add columns to new table / call this sub in top-level inheritor only
            AddColumns()

            InitClass()
        End Sub

        ''' <summary>
        ''' Clone template built through the parent-less constructor.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New TAXBMERKIDBERTable)
        End Function
        ''' <summary>
        ''' VALUEColumn and VALUEDBColumn are the sources of the TAXBMERKIDBER_VALUE and
        ''' TAXBMERKIDBER_VALUEDB view columns.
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
        ''' Same primary-key seeding as the parent table. The parent's TAXBMERKIDBER_Row later
        ''' overwrites PKEY with a Guid string for rows it creates.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

            'Initialize table-specific Dates/GUIDs (e.g. from db)
            result.Item(PrimaryKeyColumn) = result.RowIdentifier

            Return result
        End Function
        ''' <summary>
        ''' Called by BV_TAXBMERKIDBERRow.TAXBMERKIDBER_Row when no child exists yet.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New TAXBMERKIDBERRow(Me))
        End Function
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(TAXBMERKIDBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Reported as managed, while its parent reports rowLess.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return enumTableKind.managed
            End Get
        End Property

        ''' <summary>
        ''' Typed row for TAXBMERKIDBER; each property casts _container to TAXBMERKIDBERTable and
        ''' throws under any other container.
        ''' </summary>
        Public Class TAXBMERKIDBERRow
            Inherits ObroFen.Data.ModelRow
            Public Sub New(ByVal table As TAXBMERKIDBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, TAXBMERKIDBERTable).PKEYColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(_container, TAXBMERKIDBERTable).PKEYColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' Holds the PKEY of the owning BV_TAXBMERKIDBER row; the parent's REFPKEY index is
            ''' built on this column.
            ''' </summary>
            Public Property REFPKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, TAXBMERKIDBERTable).REFPKEYColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(_container, TAXBMERKIDBERTable).REFPKEYColumn, Value)
                End Set
            End Property
            Public Property IDX As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(_container, TAXBMERKIDBERTable).IDXColumn)
                End Get
                Set(ByVal Value As Integer)
                    Me.Set(Of Integer)(DirectCast(_container, TAXBMERKIDBERTable).IDXColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' Written together with VALUEDB by the parent's TAXBMERK setter, and returned by
            ''' TAXBMERK_DESC.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, TAXBMERKIDBERTable).VALUEColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(_container, TAXBMERKIDBERTable).VALUEColumn, Value)
                End Set
            End Property
            Public Property VALUEFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, TAXBMERKIDBERTable).VALUEFICColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(_container, TAXBMERKIDBERTable).VALUEFICColumn, Value)
                End Set
            End Property
            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, TAXBMERKIDBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(_container, TAXBMERKIDBERTable).VALUEQMODEColumn, Value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, TAXBMERKIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(_container, TAXBMERKIDBERTable).VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' Compared against incoming values in the parent's TAXBMERK setter; only a difference
            ''' triggers writes to this column and VALUE.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, TAXBMERKIDBERTable).VALUEDBColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(_container, TAXBMERKIDBERTable).VALUEDBColumn, Value)
                End Set
            End Property

        End Class

    End Class
    ''' <summary>
    ''' Second child table, identical in structure to TAXBMERKIDBERTable but registered under
    ''' "ADRSFKTIDBER".
    ''' </summary>
    Public Class ADRSFKTIDBERTable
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
        ''' Parent-less constructor, reached only via Clone.
        ''' </summary>
        Protected Sub New()
            MyBase.New("ADRSFKTIDBER")

            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)

            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

            'Add columns to new table
            AddColumns()

            InitClass()
        End Sub


        ''' <summary>
        ''' Creates new instance of a ModelTable linked to parent <paramref name="parentTable"/>
        ''' </summary>
        ''' <param name="parentTable">Parent table</param>
        Public Sub New(ByVal parentTable As BV_TAXBMERKIDBERTable)
            ' Built by the parent's CreateChildTables; the relation to that parent is bound by the
            ' parent constructor.
            MyBase.New("ADRSFKTIDBER", parentTable)

            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)

            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

            'Add columns to new table / call this sub in top-level inheritor only
            AddColumns()

            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' Clone starts from a parent-less instance.
            Return InitClone(New ADRSFKTIDBERTable)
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
        ''' Seeds the primary key with RowIdentifier; the parent's ADRSFKTIDBER_Row replaces PKEY on
        ''' rows it creates.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

            'Initialize table-specific Dates/GUIDs (e.g. from db)
            result.Item(PrimaryKeyColumn) = result.RowIdentifier

            Return result
        End Function
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New ADRSFKTIDBERRow(Me))
        End Function
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(ADRSFKTIDBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                ' Managed, like the other two child tables.
                Return enumTableKind.managed
            End Get
        End Property

        ''' <summary>
        ''' Typed ADRSFKTIDBER row; column access casts _container to ADRSFKTIDBERTable.
        ''' </summary>
        Public Class ADRSFKTIDBERRow
            Inherits ObroFen.Data.ModelRow
            Public Sub New(ByVal table As ADRSFKTIDBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ADRSFKTIDBERTable).PKEYColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(_container, ADRSFKTIDBERTable).PKEYColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' Carries the parent PKEY; ADRSFKTIDBER_Row looks children up by it.
            ''' </summary>
            Public Property REFPKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ADRSFKTIDBERTable).REFPKEYColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(_container, ADRSFKTIDBERTable).REFPKEYColumn, Value)
                End Set
            End Property
            Public Property IDX As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(_container, ADRSFKTIDBERTable).IDXColumn)
                End Get
                Set(ByVal Value As Integer)
                    Me.Set(Of Integer)(DirectCast(_container, ADRSFKTIDBERTable).IDXColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' Receives the same value as VALUEDB through the parent's ADRSFKT setter.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ADRSFKTIDBERTable).VALUEColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(_container, ADRSFKTIDBERTable).VALUEColumn, Value)
                End Set
            End Property
            Public Property VALUEFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ADRSFKTIDBERTable).VALUEFICColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(_container, ADRSFKTIDBERTable).VALUEFICColumn, Value)
                End Set
            End Property
            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ADRSFKTIDBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(_container, ADRSFKTIDBERTable).VALUEQMODEColumn, Value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ADRSFKTIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(_container, ADRSFKTIDBERTable).VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' Read by ADRSFKT and compared in its setter.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ADRSFKTIDBERTable).VALUEDBColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(_container, ADRSFKTIDBERTable).VALUEDBColumn, Value)
                End Set
            End Property

        End Class

    End Class
    ''' <summary>
    ''' Third child table, same structure as the other two, registered under "BRIEFARTIDBER".
    ''' </summary>
    Public Class BRIEFARTIDBERTable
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
        ''' Parent-less constructor used for cloning.
        ''' </summary>
        Protected Sub New()
            MyBase.New("BRIEFARTIDBER")

            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)

            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

            'Add columns to new table
            AddColumns()

            InitClass()
        End Sub


        ''' <summary>
        ''' Creates new instance of a ModelTable linked to parent <paramref name="parentTable"/>
        ''' </summary>
        ''' <param name="parentTable">Parent table</param>
        Public Sub New(ByVal parentTable As BV_TAXBMERKIDBERTable)
            ' Parent-linked constructor invoked from the parent's CreateChildTables.
            MyBase.New("BRIEFARTIDBER", parentTable)

            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)

            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

            'Add columns to new table / call this sub in top-level inheritor only
            AddColumns()

            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' Clone template without a parent table.
            Return InitClone(New BRIEFARTIDBERTable)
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
        ''' RowIdentifier becomes the initial primary key; BRIEFARTIDBER_Row overwrites PKEY
        ''' afterwards.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

            'Initialize table-specific Dates/GUIDs (e.g. from db)
            result.Item(PrimaryKeyColumn) = result.RowIdentifier

            Return result
        End Function
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New BRIEFARTIDBERRow(Me))
        End Function
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(BRIEFARTIDBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                ' Managed table kind.
                Return enumTableKind.managed
            End Get
        End Property

        ''' <summary>
        ''' Typed BRIEFARTIDBER row; properties cast _container to BRIEFARTIDBERTable.
        ''' </summary>
        Public Class BRIEFARTIDBERRow
            Inherits ObroFen.Data.ModelRow
            Public Sub New(ByVal table As BRIEFARTIDBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BRIEFARTIDBERTable).PKEYColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(_container, BRIEFARTIDBERTable).PKEYColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' Holds the owning parent's PKEY and is the key of the lookup in BRIEFARTIDBER_Row.
            ''' </summary>
            Public Property REFPKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BRIEFARTIDBERTable).REFPKEYColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(_container, BRIEFARTIDBERTable).REFPKEYColumn, Value)
                End Set
            End Property
            Public Property IDX As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(_container, BRIEFARTIDBERTable).IDXColumn)
                End Get
                Set(ByVal Value As Integer)
                    Me.Set(Of Integer)(DirectCast(_container, BRIEFARTIDBERTable).IDXColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' Set alongside VALUEDB by BRIEFART and read by BRIEFART_DESC.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BRIEFARTIDBERTable).VALUEColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(_container, BRIEFARTIDBERTable).VALUEColumn, Value)
                End Set
            End Property
            Public Property VALUEFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BRIEFARTIDBERTable).VALUEFICColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(_container, BRIEFARTIDBERTable).VALUEFICColumn, Value)
                End Set
            End Property
            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BRIEFARTIDBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(_container, BRIEFARTIDBERTable).VALUEQMODEColumn, Value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BRIEFARTIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(_container, BRIEFARTIDBERTable).VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' Compared in the BRIEFART setter before any write.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BRIEFARTIDBERTable).VALUEDBColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(_container, BRIEFARTIDBERTable).VALUEDBColumn, Value)
                End Set
            End Property

        End Class

    End Class

    Partial Public Class BV_TAXBMERKIDBERRowView
        Inherits ModelRowView

        ''' <summary>
        ''' Each row view property reads and writes through a view column by way of the accessors
        ''' above. DisplayName is the System.ComponentModel attribute and gives the label shown for
        ''' the property, which differs from the property name. Casting _container throws unless the
        ''' row view belongs to a BV_TAXBMERKIDBERView.
        ''' </summary>
        <DisplayName("ID")>
        Public Property BV_TAXBMERKIDBER_ID As String
            Get
                ' Reading before the view's CreateColumns has run passes a Nothing column to Get.
                Return Me.Get(Of String)(DirectCast(_container, BV_TAXBMERKIDBERView).BV_TAXBMERKIDBER_IDColumn)
            End Get
            Set(ByVal Value As String)
                Me.Set(Of String)(DirectCast(_container, BV_TAXBMERKIDBERView).BV_TAXBMERKIDBER_IDColumn, Value)
            End Set
        End Property
        <DisplayName("IDFIC")>
        Public Property BV_TAXBMERKIDBER_IDFIC As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_TAXBMERKIDBERView).BV_TAXBMERKIDBER_IDFICColumn)
            End Get
            Set(ByVal Value As String)
                Me.Set(Of String)(DirectCast(_container, BV_TAXBMERKIDBERView).BV_TAXBMERKIDBER_IDFICColumn, Value)
            End Set
        End Property
        <DisplayName("IDQMODE")>
        Public Property BV_TAXBMERKIDBER_IDQMODE As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_TAXBMERKIDBERView).BV_TAXBMERKIDBER_IDQMODEColumn)
            End Get
            Set(ByVal Value As String)
                Me.Set(Of String)(DirectCast(_container, BV_TAXBMERKIDBERView).BV_TAXBMERKIDBER_IDQMODEColumn, Value)
            End Set
        End Property
        <DisplayName("IDINFOCONDPARAM")>
        Public Property BV_TAXBMERKIDBER_IDINFOCONDPARAM As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_TAXBMERKIDBERView).BV_TAXBMERKIDBER_IDINFOCONDPARAMColumn)
            End Get
            Set(ByVal Value As String)
                Me.Set(Of String)(DirectCast(_container, BV_TAXBMERKIDBERView).BV_TAXBMERKIDBER_IDINFOCONDPARAMColumn, Value)
            End Set
        End Property
        <DisplayName("IDDB")>
        Public Property BV_TAXBMERKIDBER_IDDB As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_TAXBMERKIDBERView).BV_TAXBMERKIDBER_IDDBColumn)
            End Get
            Set(ByVal Value As String)
                Me.Set(Of String)(DirectCast(_container, BV_TAXBMERKIDBERView).BV_TAXBMERKIDBER_IDDBColumn, Value)
            End Set
        End Property
        ''' <summary>
        ''' VALUE-backed properties are labelled with a "_DESC" suffix, matching the TAXBMERK_DESC
        ''' naming on the table row.
        ''' </summary>
        <DisplayName("TAXBMERKIDBER_DESC")>
        Public Property TAXBMERKIDBER_VALUE As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_TAXBMERKIDBERView).TAXBMERKIDBER_VALUEColumn)
            End Get
            Set(ByVal Value As String)
                Me.Set(Of String)(DirectCast(_container, BV_TAXBMERKIDBERView).TAXBMERKIDBER_VALUEColumn, Value)
            End Set
        End Property
        <DisplayName("TAXBMERKIDBER_VALUEFIC")>
        Public Property TAXBMERKIDBER_VALUEFIC As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_TAXBMERKIDBERView).TAXBMERKIDBER_VALUEFICColumn)
            End Get
            Set(ByVal Value As String)
                Me.Set(Of String)(DirectCast(_container, BV_TAXBMERKIDBERView).TAXBMERKIDBER_VALUEFICColumn, Value)
            End Set
        End Property
        <DisplayName("TAXBMERKIDBER_VALUEQMODE")>
        Public Property TAXBMERKIDBER_VALUEQMODE As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_TAXBMERKIDBERView).TAXBMERKIDBER_VALUEQMODEColumn)
            End Get
            Set(ByVal Value As String)
                Me.Set(Of String)(DirectCast(_container, BV_TAXBMERKIDBERView).TAXBMERKIDBER_VALUEQMODEColumn, Value)
            End Set
        End Property
        <DisplayName("TAXBMERKIDBER_VALUEINFOCONDPARAM")>
        Public Property TAXBMERKIDBER_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_TAXBMERKIDBERView).TAXBMERKIDBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal Value As String)
                Me.Set(Of String)(DirectCast(_container, BV_TAXBMERKIDBERView).TAXBMERKIDBER_VALUEINFOCONDPARAMColumn, Value)
            End Set
        End Property
        ''' <summary>
        ''' The VALUEDB-backed property is labelled with just the child table name, so VALUEDB and
        ''' not VALUE carries the plain label.
        ''' </summary>
        <DisplayName("TAXBMERKIDBER")>
        Public Property TAXBMERKIDBER_VALUEDB As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_TAXBMERKIDBERView).TAXBMERKIDBER_VALUEDBColumn)
            End Get
            Set(ByVal Value As String)
                Me.Set(Of String)(DirectCast(_container, BV_TAXBMERKIDBERView).TAXBMERKIDBER_VALUEDBColumn, Value)
            End Set
        End Property
        ''' <summary>
        ''' ADRSFKTIDBER_VALUE is labelled ADRSFKTIDBER_DESC, following the same rule as the
        ''' TAXBMERKIDBER group.
        ''' </summary>
        <DisplayName("ADRSFKTIDBER_DESC")>
        Public Property ADRSFKTIDBER_VALUE As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_TAXBMERKIDBERView).ADRSFKTIDBER_VALUEColumn)
            End Get
            Set(ByVal Value As String)
                Me.Set(Of String)(DirectCast(_container, BV_TAXBMERKIDBERView).ADRSFKTIDBER_VALUEColumn, Value)
            End Set
        End Property
        <DisplayName("ADRSFKTIDBER_VALUEFIC")>
        Public Property ADRSFKTIDBER_VALUEFIC As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_TAXBMERKIDBERView).ADRSFKTIDBER_VALUEFICColumn)
            End Get
            Set(ByVal Value As String)
                Me.Set(Of String)(DirectCast(_container, BV_TAXBMERKIDBERView).ADRSFKTIDBER_VALUEFICColumn, Value)
            End Set
        End Property
        <DisplayName("ADRSFKTIDBER_VALUEQMODE")>
        Public Property ADRSFKTIDBER_VALUEQMODE As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_TAXBMERKIDBERView).ADRSFKTIDBER_VALUEQMODEColumn)
            End Get
            Set(ByVal Value As String)
                Me.Set(Of String)(DirectCast(_container, BV_TAXBMERKIDBERView).ADRSFKTIDBER_VALUEQMODEColumn, Value)
            End Set
        End Property
        <DisplayName("ADRSFKTIDBER_VALUEINFOCONDPARAM")>
        Public Property ADRSFKTIDBER_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_TAXBMERKIDBERView).ADRSFKTIDBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal Value As String)
                Me.Set(Of String)(DirectCast(_container, BV_TAXBMERKIDBERView).ADRSFKTIDBER_VALUEINFOCONDPARAMColumn, Value)
            End Set
        End Property
        ''' <summary>
        ''' VALUEDB of ADRSFKTIDBER again takes the bare table name as its label.
        ''' </summary>
        <DisplayName("ADRSFKTIDBER")>
        Public Property ADRSFKTIDBER_VALUEDB As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_TAXBMERKIDBERView).ADRSFKTIDBER_VALUEDBColumn)
            End Get
            Set(ByVal Value As String)
                Me.Set(Of String)(DirectCast(_container, BV_TAXBMERKIDBERView).ADRSFKTIDBER_VALUEDBColumn, Value)
            End Set
        End Property
        ''' <summary>
        ''' BRIEFARTIDBER_VALUE is labelled BRIEFARTIDBER_DESC.
        ''' </summary>
        <DisplayName("BRIEFARTIDBER_DESC")>
        Public Property BRIEFARTIDBER_VALUE As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_TAXBMERKIDBERView).BRIEFARTIDBER_VALUEColumn)
            End Get
            Set(ByVal Value As String)
                Me.Set(Of String)(DirectCast(_container, BV_TAXBMERKIDBERView).BRIEFARTIDBER_VALUEColumn, Value)
            End Set
        End Property
        <DisplayName("BRIEFARTIDBER_VALUEFIC")>
        Public Property BRIEFARTIDBER_VALUEFIC As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_TAXBMERKIDBERView).BRIEFARTIDBER_VALUEFICColumn)
            End Get
            Set(ByVal Value As String)
                Me.Set(Of String)(DirectCast(_container, BV_TAXBMERKIDBERView).BRIEFARTIDBER_VALUEFICColumn, Value)
            End Set
        End Property
        <DisplayName("BRIEFARTIDBER_VALUEQMODE")>
        Public Property BRIEFARTIDBER_VALUEQMODE As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_TAXBMERKIDBERView).BRIEFARTIDBER_VALUEQMODEColumn)
            End Get
            Set(ByVal Value As String)
                Me.Set(Of String)(DirectCast(_container, BV_TAXBMERKIDBERView).BRIEFARTIDBER_VALUEQMODEColumn, Value)
            End Set
        End Property
        <DisplayName("BRIEFARTIDBER_VALUEINFOCONDPARAM")>
        Public Property BRIEFARTIDBER_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_TAXBMERKIDBERView).BRIEFARTIDBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal Value As String)
                Me.Set(Of String)(DirectCast(_container, BV_TAXBMERKIDBERView).BRIEFARTIDBER_VALUEINFOCONDPARAMColumn, Value)
            End Set
        End Property
        ''' <summary>
        ''' Last of the twenty row view properties; labelled BRIEFARTIDBER and backed by the
        ''' BRIEFARTIDBER_VALUEDB view column.
        ''' </summary>
        <DisplayName("BRIEFARTIDBER")>
        Public Property BRIEFARTIDBER_VALUEDB As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_TAXBMERKIDBERView).BRIEFARTIDBER_VALUEDBColumn)
            End Get
            Set(ByVal Value As String)
                Me.Set(Of String)(DirectCast(_container, BV_TAXBMERKIDBERView).BRIEFARTIDBER_VALUEDBColumn, Value)
            End Set
        End Property


    End Class

End Class
End Namespace
