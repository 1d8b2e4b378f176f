' Gives the BV_BTRCODEIDBER data model a typed view with read-only column accessors, plus a nested
' table class and its row type. The table defines eight columns of its own. When built under a
' TAXA parent table, it also creates twelve child tables and links each child's REFPKEY to this
' table's PKEY. Views over the table are built by CreateView, which picks a constructor from the
' runtime type of the parent row. Rows get their PKEY from their row identifier in InitRow, which
' ties each row to the child rows that carry that value in REFPKEY. Construction order matters:
' columns are added first, then child tables, then relations, and InitClass runs last.
Namespace BaseTypes.P6.TAXA
Partial Public Class BV_BTRCODEIDBERView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' The first five accessors cover the view's columns for this table's own ID, IDFIC, IDQMODE,
    ''' IDINFOCONDPARAM and IDDB fields. Each property only returns its backing field, so callers
    ''' get whatever that field holds when they read it; nothing is created or looked up here.
    ''' </summary>
    Public ReadOnly Property BV_BTRCODEIDBER_IDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _BV_BTRCODEIDBER_IDColumn
        End Get
    End Property
    Public ReadOnly Property BV_BTRCODEIDBER_IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _BV_BTRCODEIDBER_IDFICColumn
        End Get
    End Property
    Public ReadOnly Property BV_BTRCODEIDBER_IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _BV_BTRCODEIDBER_IDQMODEColumn
        End Get
    End Property
    Public ReadOnly Property BV_BTRCODEIDBER_IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _BV_BTRCODEIDBER_IDINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property BV_BTRCODEIDBER_IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _BV_BTRCODEIDBER_IDDBColumn
        End Get
    End Property
    ''' <summary>
    ''' From here on, the accessors come in groups keyed by child-table name, each with the suffixes
    ''' VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB. There is one group per child
    ''' table created in CreateChildTables, in the same order as those tables and their relations.
    ''' </summary>
    Public ReadOnly Property BTRCODEIDBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _BTRCODEIDBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property BTRCODEIDBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _BTRCODEIDBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property BTRCODEIDBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _BTRCODEIDBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property BTRCODEIDBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _BTRCODEIDBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property BTRCODEIDBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _BTRCODEIDBER_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property ABRCODEIDBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _ABRCODEIDBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property ABRCODEIDBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _ABRCODEIDBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property ABRCODEIDBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _ABRCODEIDBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property ABRCODEIDBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _ABRCODEIDBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property ABRCODEIDBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _ABRCODEIDBER_VALUEDBColumn
        End Get
    End Property
    ''' <summary>
    ''' The ABRCODEIDBER group has a sixth accessor, VALUE1, beyond the usual five suffixes.
    ''' UIDBEAIDBER is the only other group with one, so the groups are not all the same size.
    ''' </summary>
    Public ReadOnly Property ABRCODEIDBER_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _ABRCODEIDBER_VALUE1Column
        End Get
    End Property
    Public ReadOnly Property FAKTORIDBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _FAKTORIDBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property FAKTORIDBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _FAKTORIDBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property FAKTORIDBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _FAKTORIDBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property FAKTORIDBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _FAKTORIDBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property FAKTORIDBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _FAKTORIDBER_VALUEDBColumn
        End Get
    End Property
    ''' <summary>
    ''' The FREMDWBTRIDBER and FREMDWSLIDBER groups follow the plain five-suffix layout; each
    ''' matches a child table of the same name whose REFPKEY is related to this table's PKEY.
    ''' </summary>
    Public ReadOnly Property FREMDWBTRIDBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _FREMDWBTRIDBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property FREMDWBTRIDBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _FREMDWBTRIDBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property FREMDWBTRIDBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _FREMDWBTRIDBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property FREMDWBTRIDBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _FREMDWBTRIDBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property FREMDWBTRIDBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _FREMDWBTRIDBER_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property FREMDWSLIDBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _FREMDWSLIDBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property FREMDWSLIDBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _FREMDWSLIDBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property FREMDWSLIDBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _FREMDWSLIDBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property FREMDWSLIDBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _FREMDWSLIDBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property FREMDWSLIDBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _FREMDWSLIDBER_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property IDCODEIDBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _IDCODEIDBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property IDCODEIDBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _IDCODEIDBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property IDCODEIDBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _IDCODEIDBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property IDCODEIDBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _IDCODEIDBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property IDCODEIDBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _IDCODEIDBER_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property RGWBTRIDBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RGWBTRIDBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property RGWBTRIDBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RGWBTRIDBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property RGWBTRIDBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RGWBTRIDBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property RGWBTRIDBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RGWBTRIDBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property RGWBTRIDBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RGWBTRIDBER_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property UIDBEAIDBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _UIDBEAIDBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property UIDBEAIDBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _UIDBEAIDBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property UIDBEAIDBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _UIDBEAIDBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property UIDBEAIDBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _UIDBEAIDBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property UIDBEAIDBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _UIDBEAIDBER_VALUEDBColumn
        End Get
    End Property
    ''' <summary>
    ''' Second and last group with an extra VALUE1 accessor, matching the ABRCODEIDBER group's
    ''' layout.
    ''' </summary>
    Public ReadOnly Property UIDBEAIDBER_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _UIDBEAIDBER_VALUE1Column
        End Get
    End Property
    Public ReadOnly Property WFAKTORNACHEUROIDBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _WFAKTORNACHEUROIDBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property WFAKTORNACHEUROIDBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _WFAKTORNACHEUROIDBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property WFAKTORNACHEUROIDBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _WFAKTORNACHEUROIDBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property WFAKTORNACHEUROIDBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _WFAKTORNACHEUROIDBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property WFAKTORNACHEUROIDBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _WFAKTORNACHEUROIDBER_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property WFAKTORVONEUROIDBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _WFAKTORVONEUROIDBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property WFAKTORVONEUROIDBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _WFAKTORVONEUROIDBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property WFAKTORVONEUROIDBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _WFAKTORVONEUROIDBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property WFAKTORVONEUROIDBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _WFAKTORVONEUROIDBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property WFAKTORVONEUROIDBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _WFAKTORVONEUROIDBER_VALUEDBColumn
        End Get
    End Property
    ''' <summary>
    ''' The WKURSNACHEUROIDBER and WKURSVONEUROIDBER groups close the list, mirroring the last two
    ''' child tables and the last two relations built in the table's parent-taking constructor.
    ''' </summary>
    Public ReadOnly Property WKURSNACHEUROIDBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _WKURSNACHEUROIDBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property WKURSNACHEUROIDBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _WKURSNACHEUROIDBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property WKURSNACHEUROIDBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _WKURSNACHEUROIDBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property WKURSNACHEUROIDBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _WKURSNACHEUROIDBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property WKURSNACHEUROIDBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _WKURSNACHEUROIDBER_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property WKURSVONEUROIDBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _WKURSVONEUROIDBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property WKURSVONEUROIDBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _WKURSVONEUROIDBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property WKURSVONEUROIDBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _WKURSVONEUROIDBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property WKURSVONEUROIDBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _WKURSVONEUROIDBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    ''' <summary>
    ''' A new child table needs changes in three places: an accessor group here, a table created in
    ''' CreateChildTables, and a relation in the table constructor, because the three lists are kept
    ''' in step.
    ''' </summary>
    Public ReadOnly Property WKURSVONEUROIDBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _WKURSVONEUROIDBER_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' Wraps a raw table row in the row-view type that this view exposes. DirectCast throws
    ''' InvalidCastException if innerRow is not a BV_BTRCODEIDBERRow, so only rows from this table
    ''' may be passed in.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New BV_BTRCODEIDBERRowView(Me, DirectCast(innerRow, BV_BTRCODEIDBERTable.BV_BTRCODEIDBERRow))
    End Function

    ''' <summary>
    ''' Reports the same row-view type that NewRow creates, so callers that check or build rows by
    ''' RowType stay consistent with NewRow.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(BV_BTRCODEIDBERRowView)
        End Get
    End Property

    Partial Public Class BV_BTRCODEIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' The column fields are public ReadOnly, so only the constructors can assign them. Both
        ''' constructors assign all eight before AddColumns reads them.
        ''' </summary>
        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        ''' <summary>
        ''' IDX is the only non-string column, and its default is 0 rather than Nothing, so a new
        ''' row reads IDX as 0 until it is set.
        ''' </summary>
        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
        Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

        ''' <summary>
        ''' The parameterless constructor builds only the table's own columns. It creates no child
        ''' tables and no relations, and Clone relies on it to get a bare copy of the table
        ''' structure.
        ''' </summary>
        Protected Sub New()
            MyBase.New("BV_BTRCODEIDBER")
            ' The arguments are the column name, the default value (Nothing) and an empty filter
            ' array. IsPKey marks PKEY as the key column, which InitRow later fills from the row
            ' identifier.
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})
            IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            ' AddColumns must run after all eight fields are assigned, because it passes each
            ' field to Columns.Add and an unassigned field would still be Nothing.
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The main constructor, used when this table hangs under a TAXA table. It repeats the
        ''' column setup of the parameterless constructor and then builds the child-table structure.
        ''' </summary>
        Public Sub New(ByVal parentTable As TAXAView.TAXATable)
            ' The table name passed here is the same prefix used in every relation name below and
            ' in the base lookups by table name.
            MyBase.New("BV_BTRCODEIDBER", parentTable)
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})
            IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            AddColumns()
            ' Child tables must exist before the relations below, because
            ' MyBase.Column("BTRCODEIDBER", "REFPKEY") and the similar calls find each child's
            ' column by table name. Moving this call later would leave those lookups without a
            ' target.
            CreateChildTables()
            ' Each relation joins this table's PKEY to a child table's REFPKEY and is named
            ' parent_child. For example, a parent row with PKEY "r1" owns exactly those child rows
            ' whose REFPKEY is "r1". PKEY must already be in Columns, which is why AddColumns runs
            ' first.
            MyBase.CreateRelation("BV_BTRCODEIDBER_BTRCODEIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("BTRCODEIDBER", "REFPKEY"), True)
            MyBase.CreateRelation("BV_BTRCODEIDBER_ABRCODEIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("ABRCODEIDBER", "REFPKEY"), True)
            MyBase.CreateRelation("BV_BTRCODEIDBER_FAKTORIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("FAKTORIDBER", "REFPKEY"), True)
            MyBase.CreateRelation("BV_BTRCODEIDBER_FREMDWBTRIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("FREMDWBTRIDBER", "REFPKEY"), True)
            MyBase.CreateRelation("BV_BTRCODEIDBER_FREMDWSLIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("FREMDWSLIDBER", "REFPKEY"), True)
            MyBase.CreateRelation("BV_BTRCODEIDBER_IDCODEIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("IDCODEIDBER", "REFPKEY"), True)
            MyBase.CreateRelation("BV_BTRCODEIDBER_RGWBTRIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("RGWBTRIDBER", "REFPKEY"), True)
            MyBase.CreateRelation("BV_BTRCODEIDBER_UIDBEAIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("UIDBEAIDBER", "REFPKEY"), True)
            MyBase.CreateRelation("BV_BTRCODEIDBER_WFAKTORNACHEUROIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("WFAKTORNACHEUROIDBER", "REFPKEY"), True)
            MyBase.CreateRelation("BV_BTRCODEIDBER_WFAKTORVONEUROIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("WFAKTORVONEUROIDBER", "REFPKEY"), True)
            MyBase.CreateRelation("BV_BTRCODEIDBER_WKURSNACHEUROIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("WKURSNACHEUROIDBER", "REFPKEY"), True)
            MyBase.CreateRelation("BV_BTRCODEIDBER_WKURSVONEUROIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("WKURSVONEUROIDBER", "REFPKEY"), True)
            ' InitClass runs only after columns, child tables and all twelve relations are in
            ' place.
            InitClass()
        End Sub

        ''' <summary>
        ''' Builds a fresh table through the parameterless constructor, which has columns but no
        ''' child tables or relations, and hands it to InitClone to finish the copy.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New BV_BTRCODEIDBERTable())
        End Function

        ''' <summary>
        ''' Registers the eight column fields with the base collection in a fixed order. After this,
        ''' lookups by name such as Columns.Column("PKEY") can succeed.
        ''' </summary>
        Protected Sub AddColumns()
            MyBase.Columns.Add(PKEYColumn)
            MyBase.Columns.Add(REFPKEYColumn)
            MyBase.Columns.Add(IDXColumn)
            MyBase.Columns.Add(IDColumn)
            MyBase.Columns.Add(IDFICColumn)
            MyBase.Columns.Add(IDQMODEColumn)
            MyBase.Columns.Add(IDINFOCONDPARAMColumn)
            MyBase.Columns.Add(IDDBColumn)
        End Sub

        ''' <summary>
        ''' Creates one child table per related group, passing Me as the parent. The locals are not
        ''' read again; each relation in the constructor finds its child by table name instead. An
        ''' override must still create tables with all twelve names, because the constructor's
        ''' CreateRelation calls refer to each one.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim btrCodeTable As New BTRCODEIDBERTable(Me)
            Dim abrCodeTable As New ABRCODEIDBERTable(Me)
            Dim faktorTable As New FAKTORIDBERTable(Me)
            Dim fremdwBtrTable As New FREMDWBTRIDBERTable(Me)
            Dim fremdwSlTable As New FREMDWSLIDBERTable(Me)
            Dim idCodeTable As New IDCODEIDBERTable(Me)
            Dim rgwBtrTable As New RGWBTRIDBERTable(Me)
            Dim uidBeaTable As New UIDBEAIDBERTable(Me)
            Dim wFaktorNachEuroTable As New WFAKTORNACHEUROIDBERTable(Me)
            Dim wFaktorVonEuroTable As New WFAKTORVONEUROIDBERTable(Me)
            Dim wKursNachEuroTable As New WKURSNACHEUROIDBERTable(Me)
            Dim wKursVonEuroTable As New WKURSVONEUROIDBERTable(Me)
        End Sub

        ''' <summary>
        ''' Chooses how to build a view from the kind of parent row given. With no parent it builds
        ''' a standalone view over the table. It accepts four parent kinds: a TAXA row view, a TAXA
        ''' row, a row view of this type and a raw row of this type. Any other row type falls
        ''' through to the base implementation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            Dim d As ObroFen.Data.ModelView
            ' A Nothing parentRow means no parent context, so parentRelation is not passed to the
            ' view.
            If parentRow Is Nothing Then
                d = New BV_BTRCODEIDBERView(Me)
            ElseIf TypeOf parentRow Is TAXAView.TAXARowView Then
                ' A TAXA row view as parent gives a view restricted through parentRelation to the
                ' rows under that TAXA entry.
                d = New BV_BTRCODEIDBERView(DirectCast(parentRow, TAXAView.TAXARowView), parentRelation)
            ElseIf TypeOf parentRow Is TAXAView.TAXATable.TAXARow Then
                ' Same as above, but starting from a raw TAXA table row instead of its view
                ' wrapper.
                d = New BV_BTRCODEIDBERView(DirectCast(parentRow, TAXAView.TAXATable.TAXARow), parentRelation)
            ElseIf TypeOf parentRow Is BV_BTRCODEIDBERRowView Then
                ' A parent of this table's own row-view type is accepted as well, giving a view
                ' nested under a row of the same table.
                d = New BV_BTRCODEIDBERView(DirectCast(parentRow, BV_BTRCODEIDBERRowView), parentRelation)
            ElseIf TypeOf parentRow Is BV_BTRCODEIDBERRow Then
                ' Raw rows of this table are handled separately from their view wrappers, because
                ' each parent kind maps to its own view constructor overload.
                d = New BV_BTRCODEIDBERView(DirectCast(parentRow, BV_BTRCODEIDBERRow), parentRelation)
            Else
                ' Parent types not matched above are left to the base class, so this override only
                ' adds cases and removes none.
                d = MyBase.CreateView(parentRelation, parentRow)
            End If
            Return d
        End Function

        ''' <summary>
        ''' Copies the row's RowIdentifier into the primary-key column, which here is PKEY, the only
        ''' column created with IsPKey. This gives every new row a key before any child row can
        ''' point to it through REFPKEY.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Each new row goes through InitRow, so it comes back with PKEY already set to its row
        ''' identifier; callers do not need to assign PKEY themselves.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New BV_BTRCODEIDBERRow(Me))
        End Function

        ''' <summary>
        ''' Reports the raw row type created by NewRow, unlike the view's RowType, which reports the
        ''' row-view wrapper.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(BV_BTRCODEIDBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Classifies the table as a List kind, so it may hold many rows under one parent rather
        ''' than a single record.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.List
            End Get
        End Property

        Partial Public Class BV_BTRCODEIDBERRow
            Inherits ObroFen.Data.ModelRow
            ''' <summary>
            ''' A row is bound to the table passed here. The property accessors below cast that
            ''' container back to BV_BTRCODEIDBERTable to find their columns.
            ''' </summary>
            Public Sub New(ByVal table As BV_BTRCODEIDBERTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Each property reads or writes through the base Get/Set, using the matching column
            ''' field of the owning table. DirectCast throws if the row's container is not a
            ''' BV_BTRCODEIDBERTable.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return MyBase.[Get](Of String)(DirectCast(_container, BV_BTRCODEIDBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.[Set](Of String)(DirectCast(_container, BV_BTRCODEIDBERTable).PKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' REFPKEY holds the key of the parent row this row belongs to, which is the same role
            ''' the child tables' REFPKEY columns play against this table's PKEY.
            ''' </summary>
            Public Property REFPKEY As String
                Get
                    Return MyBase.[Get](Of String)(DirectCast(_container, BV_BTRCODEIDBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.[Set](Of String)(DirectCast(_container, BV_BTRCODEIDBERTable).REFPKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Typed as Integer, so reading an unset IDX returns the column default of 0, unlike
            ''' the string properties, whose default is Nothing.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return MyBase.[Get](Of Integer)(DirectCast(_container, BV_BTRCODEIDBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    MyBase.[Set](Of Integer)(DirectCast(_container, BV_BTRCODEIDBERTable).IDXColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' ID and the IDFIC, IDQMODE, IDINFOCONDPARAM and IDDB properties below use the same
            ''' suffix set as the child-table groups in the view, applied here to this table's own
            ''' ID value.
            ''' </summary>
            Public Property ID As String
                Get
                    Return MyBase.[Get](Of String)(DirectCast(_container, BV_BTRCODEIDBERTable).IDColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.[Set](Of String)(DirectCast(_container, BV_BTRCODEIDBERTable).IDColumn, value)
                End Set
            End Property
            Public Property IDFIC As String
                Get
                    Return MyBase.[Get](Of String)(DirectCast(_container, BV_BTRCODEIDBERTable).IDFICColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.[Set](Of String)(DirectCast(_container, BV_BTRCODEIDBERTable).IDFICColumn, value)
                End Set
            End Property
            Public Property IDQMODE As String
                Get
                    Return MyBase.[Get](Of String)(DirectCast(_container, BV_BTRCODEIDBERTable).IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.[Set](Of String)(DirectCast(_container, BV_BTRCODEIDBERTable).IDQMODEColumn, value)
                End Set
            End Property
            Public Property IDINFOCONDPARAM As String
                Get
                    Return MyBase.[Get](Of String)(DirectCast(_container, BV_BTRCODEIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.[Set](Of String)(DirectCast(_container, BV_BTRCODEIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property IDDB As String
                Get
                    Return MyBase.[Get](Of String)(DirectCast(_container, BV_BTRCODEIDBERTable).IDDBColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.[Set](Of String)(DirectCast(_container, BV_BTRCODEIDBERTable).IDDBColumn, value)
                End Set
            End Property
        End Class
    End Class
End Class
End Namespace
