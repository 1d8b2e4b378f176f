' Defines an in-memory model for USERPSWDST09 records and four field tables attached to them
' (DOVEMASKIN, DOVEMASKOUT, PROTOKOLL and SENDERNAME), plus a flat view that joins their columns
' into one row shape. USERPSWDST09Table builds the four field tables in its public constructor and
' relates each one's REFPKEY to its own PKEY. Its rows reach the matching field row by looking up
' an index on REFPKEY, and create that row on first access when none exists. The typed row
' properties read and write cells through column objects held by the owning table, so each row
' casts its container back to its own table type. USERPSWDST09View wraps columns of the five
' tables, taken from its _tables map in CreateColumns, under names prefixed with the table name.
' Its row views label the VALUEDB columns with the bare field name and the VALUE columns with a
' _DESC suffix.
Imports System.ComponentModel
Imports ObroFen
Imports ObroFen.Data

Namespace BaseTypes.PS.USERPSWD
    Partial Public Class USERPSWDST09View
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' These view column fields are assigned in CreateColumns, and they hold Nothing until it
        ''' runs. The read-only properties further down return them. USERPSWDST09RowView reaches
        ''' them by casting its container to this view and passes them to Get or Set, so a row view
        ''' reads and writes cells through the same objects that CreateColumns adds to Columns.
        ''' </summary>
        Protected _USERPSWDST09_AUTHColumn As Generic.ModelColumn(Of Integer, Integer)
        Protected _USERPSWDST09_AUTOZIPColumn As Generic.ModelColumn(Of Integer, Integer)
        Protected _USERPSWDST09_MAKEDOVEColumn As Generic.ModelColumn(Of Integer, Integer)
        ''' <summary>
        ''' The type arguments agree with the source column types in USERPSWDST09Table. IMAPFILTER
        ''' and IMAPFOLDER are String columns there, while AUTH, AUTOZIP, MAKEDOVE and MSR are
        ''' Integer columns.
        ''' </summary>
        Protected _USERPSWDST09_IMAPFILTERColumn As Generic.ModelColumn(Of String, String)
        Protected _USERPSWDST09_IMAPFOLDERColumn As Generic.ModelColumn(Of String, String)
        Protected _USERPSWDST09_MSRColumn As Generic.ModelColumn(Of Integer, Integer)
        ''' <summary>
        ''' The DOVEMASKIN, DOVEMASKOUT and SENDERNAME groups each carry the same five value
        ''' columns: VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB. These are the
        ''' columns those tables declare beyond PKEY, REFPKEY and IDX.
        ''' </summary>
        Protected _DOVEMASKIN_VALUEColumn As Generic.ModelColumn(Of String, String)
        Protected _DOVEMASKIN_VALUEFICColumn As Generic.ModelColumn(Of String, String)
        Protected _DOVEMASKIN_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
        Protected _DOVEMASKIN_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
        Protected _DOVEMASKIN_VALUEDBColumn As Generic.ModelColumn(Of String, String)
        Protected _DOVEMASKOUT_VALUEColumn As Generic.ModelColumn(Of String, String)
        Protected _DOVEMASKOUT_VALUEFICColumn As Generic.ModelColumn(Of String, String)
        Protected _DOVEMASKOUT_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
        Protected _DOVEMASKOUT_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
        Protected _DOVEMASKOUT_VALUEDBColumn As Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' The PROTOKOLL group adds VALUE1, VALUE2 and VALUE3 after VALUEDB. PROTOKOLLTable marks
        ''' these three source columns with a ColFunction extended property.
        ''' </summary>
        Protected _PROTOKOLL_VALUEColumn As Generic.ModelColumn(Of String, String)
        Protected _PROTOKOLL_VALUEFICColumn As Generic.ModelColumn(Of String, String)
        Protected _PROTOKOLL_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
        Protected _PROTOKOLL_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
        Protected _PROTOKOLL_VALUEDBColumn As Generic.ModelColumn(Of String, String)
        Protected _PROTOKOLL_VALUE1Column As Generic.ModelColumn(Of String, String)
        Protected _PROTOKOLL_VALUE2Column As Generic.ModelColumn(Of String, String)
        Protected _PROTOKOLL_VALUE3Column As Generic.ModelColumn(Of String, String)
        Protected _SENDERNAME_VALUEColumn As Generic.ModelColumn(Of String, String)
        Protected _SENDERNAME_VALUEFICColumn As Generic.ModelColumn(Of String, String)
        Protected _SENDERNAME_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
        Protected _SENDERNAME_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
        Protected _SENDERNAME_VALUEDBColumn As Generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' Builds a top-level view directly over a USERPSWDST09Table, and CreateView uses it when
        ''' no parent row is given. All five constructors pass the same view name,
        ''' USERPSWD_USERPSWDST09, so the name does not change with the kind of parent a view was
        ''' built from.
        ''' </summary>
        Public Sub New(ByVal mt As USERPSWDST09Table)
            MyBase.New("USERPSWD_USERPSWDST09", mt)
        End Sub

        ''' <summary>
        ''' Builds a view scoped to one parent row and the relation leading from it. CreateView
        ''' picks this overload when the parent is a USERPSWDView row view.
        ''' </summary>
        Public Sub New(ByVal parentRow As USERPSWDView.USERPSWDRowView, ByVal relation As ModelRelation)
            MyBase.New("USERPSWD_USERPSWDST09", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same as the previous overload, for a plain USERPSWDRow parent rather than its row-view
        ''' wrapper.
        ''' </summary>
        Public Sub New(ByVal parentRow As USERPSWDView.USERPSWDTable.USERPSWDRow, ByVal relation As ModelRelation)
            MyBase.New("USERPSWD_USERPSWDST09", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Accepts a row view of this same view type as the parent, together with a relation.
        ''' CreateView selects it when handed a USERPSWDST09RowView.
        ''' </summary>
        Public Sub New(ByVal parentRow As USERPSWDST09View.USERPSWDST09RowView, ByVal relation As ModelRelation)
            MyBase.New("USERPSWD_USERPSWDST09", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Counterpart of the previous overload for a USERPSWDST09Row taken from the table itself.
        ''' The four parent-row overloads match the four parent types that CreateView tests by name
        ''' before it falls back to the base implementation.
        ''' </summary>
        Public Sub New(ByVal parentRow As USERPSWDST09View.USERPSWDST09Table.USERPSWDST09Row, ByVal relation As ModelRelation)
            MyBase.New("USERPSWD_USERPSWDST09", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Resolves the five source tables by key from _tables and wraps selected columns of each
        ''' into view columns named as the table name, an underscore, then the column name. The
        ''' columns are added to Me.Columns in a fixed order: main table, then DOVEMASKIN,
        ''' DOVEMASKOUT, PROTOKOLL and SENDERNAME. Each field is assigned just before its Add, so
        ''' the property getters and Columns refer to the same object. The name string passed in is
        ''' the one Columns holds, so changing it changes what name-based lookups on this view find.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' The declared local types act as casts on whatever _tables.Value returns. A key that
            ' maps to a table of a different type makes the conversion fail here, when the columns
            ' are built, rather than at a later cell access.
            Dim t09ma As USERPSWDST09Table = _tables.Value("USERPSWDST09")
            ' m05ma through o15ma are the four field tables that USERPSWDST09Table creates in
            ' CreateChildTables. The keys used here match the names those tables pass to their
            ' base constructors.
            Dim m05ma As DOVEMASKINTable = _tables.Value("DOVEMASKIN")
            Dim m06ma As DOVEMASKOUTTable = _tables.Value("DOVEMASKOUT")
            Dim o14ma As PROTOKOLLTable = _tables.Value("PROTOKOLL")
            Dim o15ma As SENDERNAMETable = _tables.Value("SENDERNAME")
            ' Main-table columns keep the USERPSWDST09_ prefix. The table's PKEY, REFPKEY,
            ' REFPKEYMAIN, IDX, USERDATZUIDBER and USERDATAENIDBER columns are not wrapped, so
            ' rows of this view expose no key or ordering column of the main table.
            _USERPSWDST09_AUTHColumn = New Generic.ModelColumn(Of Integer, Integer)("USERPSWDST09_AUTH", t09ma.AUTHColumn)
            Me.Columns.Add(_USERPSWDST09_AUTHColumn)
            _USERPSWDST09_AUTOZIPColumn = New Generic.ModelColumn(Of Integer, Integer)("USERPSWDST09_AUTOZIP", t09ma.AUTOZIPColumn)
            Me.Columns.Add(_USERPSWDST09_AUTOZIPColumn)
            _USERPSWDST09_MAKEDOVEColumn = New Generic.ModelColumn(Of Integer, Integer)("USERPSWDST09_MAKEDOVE", t09ma.MAKEDOVEColumn)
            Me.Columns.Add(_USERPSWDST09_MAKEDOVEColumn)
            _USERPSWDST09_IMAPFILTERColumn = New Generic.ModelColumn(Of String, String)("USERPSWDST09_IMAPFILTER", t09ma.IMAPFILTERColumn)
            Me.Columns.Add(_USERPSWDST09_IMAPFILTERColumn)
            _USERPSWDST09_IMAPFOLDERColumn = New Generic.ModelColumn(Of String, String)("USERPSWDST09_IMAPFOLDER", t09ma.IMAPFOLDERColumn)
            Me.Columns.Add(_USERPSWDST09_IMAPFOLDERColumn)
            _USERPSWDST09_MSRColumn = New Generic.ModelColumn(Of Integer, Integer)("USERPSWDST09_MSR", t09ma.MSRColumn)
            Me.Columns.Add(_USERPSWDST09_MSRColumn)
            ' DOVEMASKIN_VALUE and DOVEMASKIN_VALUEDB are the pair the row view labels
            ' DOVEMASKIN_DESC and DOVEMASKIN. The three columns between them are carried through
            ' under their own prefixed names.
            _DOVEMASKIN_VALUEColumn = New Generic.ModelColumn(Of String, String)("DOVEMASKIN_VALUE", m05ma.VALUEColumn)
            Me.Columns.Add(_DOVEMASKIN_VALUEColumn)
            _DOVEMASKIN_VALUEFICColumn = New Generic.ModelColumn(Of String, String)("DOVEMASKIN_VALUEFIC", m05ma.VALUEFICColumn)
            Me.Columns.Add(_DOVEMASKIN_VALUEFICColumn)
            _DOVEMASKIN_VALUEQMODEColumn = New Generic.ModelColumn(Of String, String)("DOVEMASKIN_VALUEQMODE", m05ma.VALUEQMODEColumn)
            Me.Columns.Add(_DOVEMASKIN_VALUEQMODEColumn)
            _DOVEMASKIN_VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("DOVEMASKIN_VALUEINFOCONDPARAM", m05ma.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_DOVEMASKIN_VALUEINFOCONDPARAMColumn)
            _DOVEMASKIN_VALUEDBColumn = New Generic.ModelColumn(Of String, String)("DOVEMASKIN_VALUEDB", m05ma.VALUEDBColumn)
            Me.Columns.Add(_DOVEMASKIN_VALUEDBColumn)
            ' DOVEMASKOUT repeats the DOVEMASKIN pattern column for column, reading its source
            ' columns from m06ma instead of m05ma.
            _DOVEMASKOUT_VALUEColumn = New Generic.ModelColumn(Of String, String)("DOVEMASKOUT_VALUE", m06ma.VALUEColumn)
            Me.Columns.Add(_DOVEMASKOUT_VALUEColumn)
            _DOVEMASKOUT_VALUEFICColumn = New Generic.ModelColumn(Of String, String)("DOVEMASKOUT_VALUEFIC", m06ma.VALUEFICColumn)
            Me.Columns.Add(_DOVEMASKOUT_VALUEFICColumn)
            _DOVEMASKOUT_VALUEQMODEColumn = New Generic.ModelColumn(Of String, String)("DOVEMASKOUT_VALUEQMODE", m06ma.VALUEQMODEColumn)
            Me.Columns.Add(_DOVEMASKOUT_VALUEQMODEColumn)
            _DOVEMASKOUT_VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("DOVEMASKOUT_VALUEINFOCONDPARAM", m06ma.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_DOVEMASKOUT_VALUEINFOCONDPARAMColumn)
            _DOVEMASKOUT_VALUEDBColumn = New Generic.ModelColumn(Of String, String)("DOVEMASKOUT_VALUEDB", m06ma.VALUEDBColumn)
            Me.Columns.Add(_DOVEMASKOUT_VALUEDBColumn)
            ' PROTOKOLL is the one field table with extra columns. VALUE1 to VALUE3 are wrapped
            ' after VALUEDB, in the same order that PROTOKOLLTable.AddColumns uses.
            _PROTOKOLL_VALUEColumn = New Generic.ModelColumn(Of String, String)("PROTOKOLL_VALUE", o14ma.VALUEColumn)
            Me.Columns.Add(_PROTOKOLL_VALUEColumn)
            _PROTOKOLL_VALUEFICColumn = New Generic.ModelColumn(Of String, String)("PROTOKOLL_VALUEFIC", o14ma.VALUEFICColumn)
            Me.Columns.Add(_PROTOKOLL_VALUEFICColumn)
            _PROTOKOLL_VALUEQMODEColumn = New Generic.ModelColumn(Of String, String)("PROTOKOLL_VALUEQMODE", o14ma.VALUEQMODEColumn)
            Me.Columns.Add(_PROTOKOLL_VALUEQMODEColumn)
            _PROTOKOLL_VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("PROTOKOLL_VALUEINFOCONDPARAM", o14ma.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_PROTOKOLL_VALUEINFOCONDPARAMColumn)
            _PROTOKOLL_VALUEDBColumn = New Generic.ModelColumn(Of String, String)("PROTOKOLL_VALUEDB", o14ma.VALUEDBColumn)
            Me.Columns.Add(_PROTOKOLL_VALUEDBColumn)
            ' The source columns for VALUE1 to VALUE3 carry ColFunction extended properties set in
            ' PROTOKOLLTable. These wrappers are built from the source column reference alone and
            ' set no extended properties of their own.
            _PROTOKOLL_VALUE1Column = New Generic.ModelColumn(Of String, String)("PROTOKOLL_VALUE1", o14ma.VALUE1Column)
            Me.Columns.Add(_PROTOKOLL_VALUE1Column)
            _PROTOKOLL_VALUE2Column = New Generic.ModelColumn(Of String, String)("PROTOKOLL_VALUE2", o14ma.VALUE2Column)
            Me.Columns.Add(_PROTOKOLL_VALUE2Column)
            _PROTOKOLL_VALUE3Column = New Generic.ModelColumn(Of String, String)("PROTOKOLL_VALUE3", o14ma.VALUE3Column)
            Me.Columns.Add(_PROTOKOLL_VALUE3Column)
            ' SENDERNAME closes the list with the same five value columns as DOVEMASKIN, taken
            ' from o15ma.
            _SENDERNAME_VALUEColumn = New Generic.ModelColumn(Of String, String)("SENDERNAME_VALUE", o15ma.VALUEColumn)
            Me.Columns.Add(_SENDERNAME_VALUEColumn)
            _SENDERNAME_VALUEFICColumn = New Generic.ModelColumn(Of String, String)("SENDERNAME_VALUEFIC", o15ma.VALUEFICColumn)
            Me.Columns.Add(_SENDERNAME_VALUEFICColumn)
            _SENDERNAME_VALUEQMODEColumn = New Generic.ModelColumn(Of String, String)("SENDERNAME_VALUEQMODE", o15ma.VALUEQMODEColumn)
            Me.Columns.Add(_SENDERNAME_VALUEQMODEColumn)
            _SENDERNAME_VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("SENDERNAME_VALUEINFOCONDPARAM", o15ma.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_SENDERNAME_VALUEINFOCONDPARAMColumn)
            _SENDERNAME_VALUEDBColumn = New Generic.ModelColumn(Of String, String)("SENDERNAME_VALUEDB", o15ma.VALUEDBColumn)
            Me.Columns.Add(_SENDERNAME_VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Returns the column assigned in CreateColumns. USERPSWDST09RowView calls these getters on
        ''' every cell access, so reads and writes go through the same instance that was added to
        ''' Columns.
        ''' </summary>
        Public ReadOnly Property USERPSWDST09_AUTHColumn As Generic.ModelColumn(Of Integer, Integer)
            Get
                Return _USERPSWDST09_AUTHColumn
            End Get
        End Property

        Public ReadOnly Property USERPSWDST09_AUTOZIPColumn As Generic.ModelColumn(Of Integer, Integer)
            Get
                Return _USERPSWDST09_AUTOZIPColumn
            End Get
        End Property

        Public ReadOnly Property USERPSWDST09_MAKEDOVEColumn As Generic.ModelColumn(Of Integer, Integer)
            Get
                Return _USERPSWDST09_MAKEDOVEColumn
            End Get
        End Property

        Public ReadOnly Property USERPSWDST09_IMAPFILTERColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _USERPSWDST09_IMAPFILTERColumn
            End Get
        End Property

        Public ReadOnly Property USERPSWDST09_IMAPFOLDERColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _USERPSWDST09_IMAPFOLDERColumn
            End Get
        End Property

        Public ReadOnly Property USERPSWDST09_MSRColumn As Generic.ModelColumn(Of Integer, Integer)
            Get
                Return _USERPSWDST09_MSRColumn
            End Get
        End Property

        ''' <summary>
        ''' Backs the row-view property displayed as DOVEMASKIN_DESC. It corresponds to the VALUE
        ''' column that the table row's DOVEMASKIN_DESC reads.
        ''' </summary>
        Public ReadOnly Property DOVEMASKIN_VALUEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _DOVEMASKIN_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property DOVEMASKIN_VALUEFICColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _DOVEMASKIN_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property DOVEMASKIN_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _DOVEMASKIN_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property DOVEMASKIN_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _DOVEMASKIN_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        ''' <summary>
        ''' Backs the row-view property displayed as DOVEMASKIN. It corresponds to the VALUEDB
        ''' column that the table row's DOVEMASKIN property reads and compares.
        ''' </summary>
        Public ReadOnly Property DOVEMASKIN_VALUEDBColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _DOVEMASKIN_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Backs the DOVEMASKOUT_DESC label in the row view, through the VALUE column of
        ''' DOVEMASKOUTTable.
        ''' </summary>
        Public ReadOnly Property DOVEMASKOUT_VALUEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _DOVEMASKOUT_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property DOVEMASKOUT_VALUEFICColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _DOVEMASKOUT_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property DOVEMASKOUT_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _DOVEMASKOUT_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property DOVEMASKOUT_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _DOVEMASKOUT_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        ''' <summary>
        ''' Backs the DOVEMASKOUT label in the row view, through the VALUEDB column of
        ''' DOVEMASKOUTTable.
        ''' </summary>
        Public ReadOnly Property DOVEMASKOUT_VALUEDBColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _DOVEMASKOUT_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Backs the PROTOKOLL_DESC label in the row view, through the VALUE column of
        ''' PROTOKOLLTable.
        ''' </summary>
        Public ReadOnly Property PROTOKOLL_VALUEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _PROTOKOLL_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property PROTOKOLL_VALUEFICColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _PROTOKOLL_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property PROTOKOLL_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _PROTOKOLL_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property PROTOKOLL_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _PROTOKOLL_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        ''' <summary>
        ''' Backs the PROTOKOLL label in the row view. The table row's PROTOKOLL setter pairs this
        ''' column with clearing VALUE1 to VALUE3, but this view column has no such link.
        ''' </summary>
        Public ReadOnly Property PROTOKOLL_VALUEDBColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _PROTOKOLL_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' VALUE1 to VALUE3 exist only in the PROTOKOLL group of this view. Their getters follow
        ''' the same pattern as the rest.
        ''' </summary>
        Public ReadOnly Property PROTOKOLL_VALUE1Column As Generic.ModelColumn(Of String, String)
            Get
                Return _PROTOKOLL_VALUE1Column
            End Get
        End Property

        Public ReadOnly Property PROTOKOLL_VALUE2Column As Generic.ModelColumn(Of String, String)
            Get
                Return _PROTOKOLL_VALUE2Column
            End Get
        End Property

        Public ReadOnly Property PROTOKOLL_VALUE3Column As Generic.ModelColumn(Of String, String)
            Get
                Return _PROTOKOLL_VALUE3Column
            End Get
        End Property

        ''' <summary>
        ''' Backs the SENDERNAME_DESC label in the row view, through the VALUE column of
        ''' SENDERNAMETable.
        ''' </summary>
        Public ReadOnly Property SENDERNAME_VALUEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _SENDERNAME_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property SENDERNAME_VALUEFICColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _SENDERNAME_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property SENDERNAME_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _SENDERNAME_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property SENDERNAME_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _SENDERNAME_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        ''' <summary>
        ''' Backs the SENDERNAME label in the row view, through the VALUEDB column of
        ''' SENDERNAMETable.
        ''' </summary>
        Public ReadOnly Property SENDERNAME_VALUEDBColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _SENDERNAME_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps each inner row that the base passes in with a USERPSWDST09RowView bound to this
        ''' view. That binding is what lets the row view cast its _container to USERPSWDST09View.
        ''' RowType below names the same type, so the two change together.
        ''' </summary>
        Protected Overloads Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New USERPSWDST09RowView(Me, innerRow)
        End Function

        ''' <summary>
        ''' Reports the row-view type that NewRow builds, so code inspecting this view's row type
        ''' sees USERPSWDST09RowView.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(USERPSWDST09RowView)
            End Get
        End Property

        ''' <summary>
        ''' Holds the USERPSWDST09 rows themselves. Its column objects are instance fields, so each
        ''' table instance, including a clone, has its own set, and rows reach them by casting their
        ''' container back to this type. The public constructor also builds the four field tables
        ''' and links each one's REFPKEY to this table's PKEY.
        ''' </summary>
        Public Class USERPSWDST09Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' IsPKey marks PKEY as the key column. The child-row properties of USERPSWDST09Row
            ''' search each field table's REFPKEY for this value, so it is the link between a
            ''' USERPSWDST09 row and its DOVEMASKIN, DOVEMASKOUT, PROTOKOLL and SENDERNAME rows.
            ''' </summary>
            Public ReadOnly PKEYColumn As New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly USERDATZUIDBERColumn As New Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing)
            Public ReadOnly USERDATAENIDBERColumn As New Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing)
            ''' <summary>
            ''' REFPKEY and REFPKEYMAIN are plain string columns in this table. Unlike the field
            ''' tables' REFPKEY, nothing in this file builds a relation or index over them.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly REFPKEYMAINColumn As New Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
            Public ReadOnly IDXColumn As New Generic.ModelColumn(Of Integer)("IDX", 0)
            ''' <summary>
            ''' AUTH, AUTOZIP, MAKEDOVE and MSR are declared as Integer columns. The view wraps them
            ''' through ModelColumn(Of Integer, Integer), so their type is fixed on both sides.
            ''' </summary>
            Public ReadOnly AUTHColumn As New Generic.ModelColumn(Of Integer)("AUTH", 0)
            Public ReadOnly AUTOZIPColumn As New Generic.ModelColumn(Of Integer)("AUTOZIP", 0)
            Public ReadOnly MAKEDOVEColumn As New Generic.ModelColumn(Of Integer)("MAKEDOVE", 0)
            Public ReadOnly IMAPFILTERColumn As New Generic.ModelColumn(Of String)("IMAPFILTER", Nothing)
            Public ReadOnly IMAPFOLDERColumn As New Generic.ModelColumn(Of String)("IMAPFOLDER", Nothing)
            Public ReadOnly MSRColumn As New Generic.ModelColumn(Of Integer)("MSR", 0)

            ''' <summary>
            ''' Clone uses this constructor. It adds the columns and runs InitClass, but builds
            ''' neither child tables nor relations, so the instance it creates has no DOVEMASKIN,
            ''' DOVEMASKOUT, PROTOKOLL or SENDERNAME tables of its own from this code.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERPSWDST09")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Passes the parent table to the base, placing this table under USERPSWDTable. The
            ''' steps run in a fixed order: CreateRelation resolves Columns.Column("PKEY"), which
            ''' exists only after AddColumns, and resolves the field tables' REFPKEY columns, which
            ''' exist only after CreateChildTables.
            ''' </summary>
            Public Sub New(ByVal parentTable As USERPSWDView.USERPSWDTable)
                MyBase.New("USERPSWDST09", parentTable)
                AddColumns()
                CreateChildTables()
                ' Each relation joins this table's PKEY to the REFPKEY of one field table, found
                ' by table name and column name. The strings here must match the names the field
                ' tables give their base constructors and their REFPKEY columns, or the lookup has
                ' nothing to find.
                CreateRelation("USERPSWDST09_DOVEMASKIN", Columns.Column("PKEY"), Column("DOVEMASKIN", "REFPKEY"), True)
                CreateRelation("USERPSWDST09_DOVEMASKOUT", Columns.Column("PKEY"), Column("DOVEMASKOUT", "REFPKEY"), True)
                CreateRelation("USERPSWDST09_PROTOKOLL", Columns.Column("PKEY"), Column("PROTOKOLL", "REFPKEY"), True)
                CreateRelation("USERPSWDST09_SENDERNAME", Columns.Column("PKEY"), Column("SENDERNAME", "REFPKEY"), True)
                ' InitClass runs after the relations in this constructor, but directly after
                ' AddColumns in the protected one. Whatever it does therefore sees relations and
                ' child tables only when the table is built through this constructor.
                InitClass()
            End Sub

            ''' <summary>
            ''' Creates the copy through the protected parameterless constructor and hands it to
            ''' InitClone. The result is typed as the base ModelTable, so callers cast it back to
            ''' USERPSWDST09Table to reach the typed column fields.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USERPSWDST09Table())
            End Function

            ''' <summary>
            ''' Adds the column fields to Columns in declaration order, which becomes the table's
            ''' column order. Both constructors call it first after the base constructor, before
            ''' anything looks columns up by name.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(USERDATZUIDBERColumn)
                Columns.Add(USERDATAENIDBERColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)
                Columns.Add(AUTHColumn)
                Columns.Add(AUTOZIPColumn)
                Columns.Add(MAKEDOVEColumn)
                Columns.Add(IMAPFILTERColumn)
                Columns.Add(IMAPFOLDERColumn)
                Columns.Add(MSRColumn)
            End Sub

            ''' <summary>
            ''' Creates the four field tables, passing this table as the parent of each. The locals
            ''' are not read afterwards: later code reaches these tables by name, through
            ''' Column(...) in the constructor and GetSafeChildTableProperties in the row. A
            ''' subclass can override this, but the public constructor still builds relations to all
            ''' four names afterwards.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim doveMaskInTable As New DOVEMASKINTable(Me)
                Dim doveMaskOutTable As New DOVEMASKOUTTable(Me)
                Dim protokollTable As New PROTOKOLLTable(Me)
                Dim senderNameTable As New SENDERNAMETable(Me)
            End Sub

            ''' <summary>
            ''' Chooses the view constructor by the runtime type of parentRow. Nothing yields a
            ''' top-level view over this table, the four named row types yield a view scoped to that
            ''' row and parentRelation, and anything else goes to the base implementation. Example:
            ''' a USERPSWDST09RowView parent fails the first three tests and matches the fourth, so
            ''' it gets the overload that takes a USERPSWDST09RowView.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Dim view As ObroFen.Data.ModelView
                ' parentRelation is not used in this branch. A view with no parent row covers the
                ' table as a whole.
                If parentRow Is Nothing Then
                    view = New USERPSWDST09View(Me)
                ElseIf TypeOf parentRow Is USERPSWDView.USERPSWDRowView Then
                    view = New USERPSWDST09View(CType(parentRow, USERPSWDView.USERPSWDRowView), parentRelation)
                ElseIf TypeOf parentRow Is USERPSWDView.USERPSWDTable.USERPSWDRow Then
                    view = New USERPSWDST09View(CType(parentRow, USERPSWDView.USERPSWDTable.USERPSWDRow), parentRelation)
                ElseIf TypeOf parentRow Is USERPSWDST09RowView Then
                    view = New USERPSWDST09View(CType(parentRow, USERPSWDST09RowView), parentRelation)
                ElseIf TypeOf parentRow Is USERPSWDST09Row Then
                    view = New USERPSWDST09View(CType(parentRow, USERPSWDST09Row), parentRelation)
                Else
                    view = MyBase.CreateView(parentRelation, parentRow)
                End If
                Return view
            End Function

            ''' <summary>
            ''' Seeds the primary key cell with the row's RowIdentifier, so a fresh row has a key
            ''' before anyone assigns one. NewRow passes each row it creates through here.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Returns a typed USERPSWDST09Row whose key InitRow has already seeded. Nothing here
            ''' adds the row to the table, so callers still do that themselves, the way the
            ''' child-row properties call AddRow for field rows.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New USERPSWDST09Row(Me))
            End Function

            ''' <summary>
            ''' Names the row class that NewRow builds; the two change together.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(USERPSWDST09Row)
                End Get
            End Property

            ''' <summary>
            ''' Reports SubTable for this table, while the four field tables below report
            ''' FieldTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.SubTable
                End Get
            End Property

            ''' <summary>
            ''' Typed access to one USERPSWDST09 row. The plain column properties read and write
            ''' cells through the owning table's column fields. The paired _Row, value and _DESC
            ''' properties reach the matching row in each field table, creating it when it does not
            ''' exist yet.
            ''' </summary>
            Public Class USERPSWDST09Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As USERPSWDST09Table)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' The plain column properties in this class cast _container to USERPSWDST09Table
                ''' and use that instance's column field, because the column objects belong to the
                ''' table instance. PKEY is the value that the field-table lookups further down
                ''' match against REFPKEY.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERPSWDST09Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, USERPSWDST09Table).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' USERPSWDST09View has no column for USERDATZUIDBER or USERDATAENIDBER, so these
                ''' are read and written through the table row.
                ''' </summary>
                Public Property USERDATZUIDBER As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERPSWDST09Table).USERDATZUIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, USERPSWDST09Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property

                Public Property USERDATAENIDBER As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERPSWDST09Table).USERDATAENIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, USERPSWDST09Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' REFPKEY of this row takes part in no relation built in this file. The relations
                ''' set up in the table constructor run from PKEY outward to the field tables.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERPSWDST09Table).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, USERPSWDST09Table).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEYMAIN As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERPSWDST09Table).REFPKEYMAINColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, USERPSWDST09Table).REFPKEYMAINColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX, like REFPKEY and REFPKEYMAIN, is absent from the view's column list and is
                ''' reached through this property.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(_container, USERPSWDST09Table).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(DirectCast(_container, USERPSWDST09Table).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' AUTH, AUTOZIP, MAKEDOVE and MSR are the Integer columns that USERPSWDST09View
                ''' wraps under names such as USERPSWDST09_AUTH. Its row view reaches them through
                ''' view columns built over these same table columns.
                ''' </summary>
                Public Property AUTH As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(_container, USERPSWDST09Table).AUTHColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(DirectCast(_container, USERPSWDST09Table).AUTHColumn, value)
                    End Set
                End Property

                Public Property AUTOZIP As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(_container, USERPSWDST09Table).AUTOZIPColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(DirectCast(_container, USERPSWDST09Table).AUTOZIPColumn, value)
                    End Set
                End Property

                Public Property MAKEDOVE As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(_container, USERPSWDST09Table).MAKEDOVEColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(DirectCast(_container, USERPSWDST09Table).MAKEDOVEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IMAPFILTER and IMAPFOLDER are the String columns of this table that
                ''' USERPSWDST09View wraps.
                ''' </summary>
                Public Property IMAPFILTER As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERPSWDST09Table).IMAPFILTERColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, USERPSWDST09Table).IMAPFILTERColumn, value)
                    End Set
                End Property

                Public Property IMAPFOLDER As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERPSWDST09Table).IMAPFOLDERColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, USERPSWDST09Table).IMAPFOLDERColumn, value)
                    End Set
                End Property

                Public Property MSR As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(_container, USERPSWDST09Table).MSRColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(DirectCast(_container, USERPSWDST09Table).MSRColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Finds the DOVEMASKIN row whose REFPKEY equals this row's PKEY, using the field
                ''' table's index on REFPKEY, and returns the first match. With no match it creates
                ''' one: NewRow returns a row whose key InitRow seeded, that key is replaced by a
                ''' new GUID, REFPKEY is set to this PKEY, and the row is added. Example: for PKEY k
                ''' with no child row, the first read creates a row with REFPKEY k, and the next
                ''' read finds that row through the index. A read can therefore add a row to the
                ''' field table.
                ''' </summary>
                Public ReadOnly Property DOVEMASKIN_Row As DOVEMASKINTable.DOVEMASKINRow
                    Get
                        Dim result As DOVEMASKINTable.DOVEMASKINRow
                        Dim childTable As DOVEMASKINTable = DirectCast(GetSafeChildTableProperties("DOVEMASKIN"), DOVEMASKINTable)
                        ' The index is requested over the REFPKEY column alone and queried with a
                        ' one-element key array holding PKEY. The key array lines up entry for
                        ' entry with the index's column array.
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        ' A count of 0 means no DOVEMASKIN row exists yet for this PKEY. With more
                        ' than one match, rows(0) is taken, so the value properties below see that
                        ' row only.
                        If rows.Count <> 0 Then
                            result = DirectCast(rows(0), DOVEMASKINTable.DOVEMASKINRow)
                        Else
                            result = DirectCast(childTable.NewRow(), DOVEMASKINTable.DOVEMASKINRow)
                            ' ToString("N") formats the GUID as 32 hexadecimal digits with no
                            ' hyphens. It replaces whatever key InitRow seeded into the new row.
                            result.PKEY = Guid.NewGuid().ToString("N")
                            ' REFPKEY is set before AddRow, so the row enters the table already
                            ' carrying the link, and the REFPKEY lookup can find it on the next
                            ' access.
                            result.REFPKEY = PKEY
                            childTable.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' The getter returns VALUEDB of the matching DOVEMASKIN row, creating that row if
                ''' needed. The setter compares the stored VALUEDB with the new value through
                ''' Compare.String and writes only when it reports a difference, then gives VALUE
                ''' the same text so DOVEMASKIN_DESC returns it. Example: with x stored, assigning y
                ''' sets both VALUEDB and VALUE to y, while assigning x again leaves both as they
                ''' are.
                ''' </summary>
                Public Property DOVEMASKIN As String
                    Get
                        Return DOVEMASKIN_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' With evaluates DOVEMASKIN_Row once, so the comparison and both writes go
                        ' to the same child row, and at most one row is created by the call.
                        With DOVEMASKIN_Row
                            If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE, which the DOVEMASKIN setter keeps equal to VALUEDB. A VALUE
                ''' written through the field row directly or through the view can make this differ
                ''' from DOVEMASKIN. Like the getter above, a read can create the child row.
                ''' </summary>
                Public ReadOnly Property DOVEMASKIN_DESC As String
                    Get
                        Return DOVEMASKIN_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Performs the same find-or-create lookup as DOVEMASKIN_Row, against the
                ''' DOVEMASKOUT table. A row created here gets its own new GUID key, and its REFPKEY
                ''' is set to this row's PKEY.
                ''' </summary>
                Public ReadOnly Property DOVEMASKOUT_Row As DOVEMASKOUTTable.DOVEMASKOUTRow
                    Get
                        Dim result As DOVEMASKOUTTable.DOVEMASKOUTRow
                        Dim childTable As DOVEMASKOUTTable = DirectCast(GetSafeChildTableProperties("DOVEMASKOUT"), DOVEMASKOUTTable)
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If rows.Count <> 0 Then
                            result = DirectCast(rows(0), DOVEMASKOUTTable.DOVEMASKOUTRow)
                        Else
                            result = DirectCast(childTable.NewRow(), DOVEMASKOUTTable.DOVEMASKOUTRow)
                            result.PKEY = Guid.NewGuid().ToString("N")
                            result.REFPKEY = PKEY
                            childTable.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Reads and writes VALUEDB of the DOVEMASKOUT row, copying a changed value into
                ''' VALUE in the same way as the DOVEMASKIN property. Assigning the value already
                ''' stored writes nothing.
                ''' </summary>
                Public Property DOVEMASKOUT As String
                    Get
                        Return DOVEMASKOUT_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With DOVEMASKOUT_Row
                            If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' The description side of DOVEMASKOUT, read from VALUE of the same field row.
                ''' </summary>
                Public ReadOnly Property DOVEMASKOUT_DESC As String
                    Get
                        Return DOVEMASKOUT_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Performs the find-or-create lookup for the PROTOKOLL row linked by REFPKEY. A
                ''' row created here leaves VALUE1 to VALUE3 as NewRow produced them, since only the
                ''' key and REFPKEY are assigned.
                ''' </summary>
                Public ReadOnly Property PROTOKOLL_Row As PROTOKOLLTable.PROTOKOLLRow
                    Get
                        Dim result As PROTOKOLLTable.PROTOKOLLRow
                        Dim childTable As PROTOKOLLTable = DirectCast(GetSafeChildTableProperties("PROTOKOLL"), PROTOKOLLTable)
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If rows.Count <> 0 Then
                            result = DirectCast(rows(0), PROTOKOLLTable.PROTOKOLLRow)
                        Else
                            result = DirectCast(childTable.NewRow(), PROTOKOLLTable.PROTOKOLLRow)
                            result.PKEY = Guid.NewGuid().ToString("N")
                            result.REFPKEY = PKEY
                            childTable.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Unlike the other three value properties, a changed value here also clears
                ''' VALUE1, VALUE2 and VALUE3 to Nothing. These are the columns that PROTOKOLLTable
                ''' tags READ, WRITE and EXECUTE. Example: with VALUEDB a and VALUE1 filled,
                ''' assigning b stores b in VALUEDB and VALUE and empties all three. Assigning a
                ''' again after that changes nothing.
                ''' </summary>
                Public Property PROTOKOLL As String
                    Get
                        Return PROTOKOLL_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With PROTOKOLL_Row
                            If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                                ' The three resets sit inside the difference check, so assigning
                                ' the current value again keeps VALUE1 to VALUE3 as they are.
                                .VALUE1 = Nothing
                                .VALUE2 = Nothing
                                .VALUE3 = Nothing
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' The description side of PROTOKOLL, read from VALUE. This row class has no typed
                ''' accessor for VALUE1 to VALUE3 other than going through PROTOKOLL_Row.
                ''' </summary>
                Public ReadOnly Property PROTOKOLL_DESC As String
                    Get
                        Return PROTOKOLL_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Performs the find-or-create lookup for the SENDERNAME field row through the same
                ''' REFPKEY index. None of the four _Row properties caches the child row; each
                ''' repeats the lookup on every access, so a row added in the meantime is found on
                ''' the next read.
                ''' </summary>
                Public ReadOnly Property SENDERNAME_Row As SENDERNAMETable.SENDERNAMERow
                    Get
                        Dim result As SENDERNAMETable.SENDERNAMERow
                        Dim childTable As SENDERNAMETable = DirectCast(GetSafeChildTableProperties("SENDERNAME"), SENDERNAMETable)
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If rows.Count <> 0 Then
                            result = DirectCast(rows(0), SENDERNAMETable.SENDERNAMERow)
                        Else
                            result = DirectCast(childTable.NewRow(), SENDERNAMETable.SENDERNAMERow)
                            result.PKEY = Guid.NewGuid().ToString("N")
                            result.REFPKEY = PKEY
                            childTable.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Holds the VALUEDB and VALUE pair for SENDERNAME, with the same
                ''' compare-then-write rule as DOVEMASKIN and without the extra resets that
                ''' PROTOKOLL performs.
                ''' </summary>
                Public Property SENDERNAME As String
                    Get
                        Return SENDERNAME_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With SENDERNAME_Row
                            If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE of the SENDERNAME row, creating that row on first access like the
                ''' other accessors here.
                ''' </summary>
                Public ReadOnly Property SENDERNAME_DESC As String
                    Get
                        Return SENDERNAME_Row.VALUE
                    End Get
                End Property
            End Class
        End Class

        ''' <summary>
        ''' Field table holding DOVEMASKIN values, each row linked to a USERPSWDST09 row through
        ''' REFPKEY. It carries a key, the link, IDX and five value columns. USERPSWDST09Row treats
        ''' the first REFPKEY match as its single value row.
        ''' </summary>
        Public Class DOVEMASKINTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' IsPKey flags PKEY as the key. InitRow seeds it with RowIdentifier, and rows created
            ''' from USERPSWDST09Row replace that with a GUID.
            ''' </summary>
            Public ReadOnly PKEYColumn As New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' Holds the PKEY of the owning USERPSWDST09 row. The parent table's constructor
            ''' relates it by table and column name, and the parent row queries an index over it.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New Generic.ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            ''' <summary>
            ''' VALUEDB is the column the parent row's DOVEMASKIN property reads and compares, and
            ''' VALUE is the one DOVEMASKIN_DESC reads.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As New Generic.ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Clone uses this constructor. Unlike the public one, it passes no parent table to the
            ''' base.
            ''' </summary>
            Protected Sub New()
                MyBase.New("DOVEMASKIN")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' CreateChildTables in USERPSWDST09Table calls this with that table as the parent. The
            ''' name DOVEMASKIN given to the base is the name that the relation setup and the child
            ''' lookup in the parent row use.
            ''' </summary>
            Public Sub New(ByVal parentTable As USERPSWDST09Table)
                MyBase.New("DOVEMASKIN", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Produces the copy through the parentless constructor and InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New DOVEMASKINTable())
            End Function

            ''' <summary>
            ''' Adds the columns in declaration order. USERPSWDST09View reads VALUE, VALUEFIC,
            ''' VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB from this table.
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
            ''' Stores RowIdentifier in the key column, so a new row has a key as soon as NewRow
            ''' returns it.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Returns a typed row with its key seeded. It still needs AddRow to become part of the
            ''' table, as USERPSWDST09Row.DOVEMASKIN_Row does.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New DOVEMASKINRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(DOVEMASKINRow)
                End Get
            End Property

            ''' <summary>
            ''' Reports FieldTable, the same kind that DOVEMASKOUT, PROTOKOLL and SENDERNAME report.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.FieldTable
                End Get
            End Property

            ''' <summary>
            ''' Typed cell access for one DOVEMASKIN row. Its properties cast _container to
            ''' DOVEMASKINTable to reach that table's column objects.
            ''' </summary>
            Public Class DOVEMASKINRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As DOVEMASKINTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' USERPSWDST09Row sets this to a new GUID when it creates the row.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, DOVEMASKINTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, DOVEMASKINTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Receives the parent's PKEY when the parent row creates this row. The parent's
                ''' lookup matches this value against its own PKEY.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, DOVEMASKINTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, DOVEMASKINTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(_container, DOVEMASKINTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(DirectCast(_container, DOVEMASKINTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Read by the parent's DOVEMASKIN_DESC. The parent's DOVEMASKIN setter overwrites
                ''' it with the new text whenever VALUEDB changes.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, DOVEMASKINTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, DOVEMASKINTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, DOVEMASKINTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, DOVEMASKINTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, DOVEMASKINTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, DOVEMASKINTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, DOVEMASKINTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, DOVEMASKINTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Read and compared by the parent's DOVEMASKIN property. Writing it here leaves
                ''' VALUE as it was, because the pairing of the two happens in the parent setter and
                ''' not in this class.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, DOVEMASKINTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, DOVEMASKINTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class

        ''' <summary>
        ''' Field table for DOVEMASKOUT values. It has the same layout and rules as DOVEMASKINTable,
        ''' is linked to USERPSWDST09 rows by REFPKEY, and is read and written through
        ''' USERPSWDST09Row.DOVEMASKOUT.
        ''' </summary>
        Public Class DOVEMASKOUTTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' IsPKey flags PKEY as the key. InitRow seeds it, and the parent row's find-or-create
            ''' path replaces it with a GUID.
            ''' </summary>
            Public ReadOnly PKEYColumn As New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' Matched against the parent row's PKEY both by the relation built in the parent table
            ''' and by the parent's index lookup.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New Generic.ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            ''' <summary>
            ''' VALUEDB feeds the parent's DOVEMASKOUT property, and VALUE feeds DOVEMASKOUT_DESC.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As New Generic.ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Parentless constructor that Clone uses; it adds the columns and runs InitClass.
            ''' </summary>
            Protected Sub New()
                MyBase.New("DOVEMASKOUT")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Built by the parent table's CreateChildTables. The name DOVEMASKOUT must match the
            ''' strings the parent uses in CreateRelation and GetSafeChildTableProperties.
            ''' </summary>
            Public Sub New(ByVal parentTable As USERPSWDST09Table)
                MyBase.New("DOVEMASKOUT", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Copies through the parentless constructor and InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New DOVEMASKOUTTable())
            End Function

            ''' <summary>
            ''' Adds the columns in the order the view's DOVEMASKOUT group follows after PKEY,
            ''' REFPKEY and IDX.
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
            ''' Gives a new row the RowIdentifier as its key.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Returns a typed, key-seeded row that is not yet added to the table.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New DOVEMASKOUTRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(DOVEMASKOUTRow)
                End Get
            End Property

            ''' <summary>
            ''' Reports the FieldTable kind, like the other value tables.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.FieldTable
                End Get
            End Property

            ''' <summary>
            ''' Typed access to one DOVEMASKOUT row through the columns of its owning
            ''' DOVEMASKOUTTable.
            ''' </summary>
            Public Class DOVEMASKOUTRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As DOVEMASKOUTTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Replaced with a GUID by the parent row when it creates this row.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, DOVEMASKOUTTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, DOVEMASKOUTTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Set to the parent's PKEY when the parent creates this row; the parent finds the
                ''' row through it.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, DOVEMASKOUTTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, DOVEMASKOUTTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(_container, DOVEMASKOUTTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(DirectCast(_container, DOVEMASKOUTTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The parent's DOVEMASKOUT setter overwrites this when VALUEDB changes, and
                ''' DOVEMASKOUT_DESC returns it.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, DOVEMASKOUTTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, DOVEMASKOUTTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, DOVEMASKOUTTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, DOVEMASKOUTTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, DOVEMASKOUTTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, DOVEMASKOUTTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, DOVEMASKOUTTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, DOVEMASKOUTTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The value the parent's DOVEMASKOUT property returns and compares. A direct write
                ''' here does not update VALUE.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, DOVEMASKOUTTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, DOVEMASKOUTTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class

        ''' <summary>
        ''' Field table for PROTOKOLL values. It extends the common value layout with VALUE1 to
        ''' VALUE3, whose columns receive ColFunction tags while they are added.
        ''' </summary>
        Public Class PROTOKOLLTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' IsPKey flags PKEY as the key; InitRow seeds it, and the parent's find-or-create path
            ''' replaces it with a GUID.
            ''' </summary>
            Public ReadOnly PKEYColumn As New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' Holds the owning USERPSWDST09 row's PKEY, matched both by the parent table's
            ''' relation and by the parent row's lookup.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New Generic.ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New Generic.ModelColumn(Of String)("VALUEDB", Nothing)
            ''' <summary>
            ''' VALUE1, VALUE2 and VALUE3 are the columns that the parent's PROTOKOLL setter clears
            ''' when VALUEDB changes.
            ''' </summary>
            Public ReadOnly VALUE1Column As New Generic.ModelColumn(Of String)("VALUE1", Nothing)
            Public ReadOnly VALUE2Column As New Generic.ModelColumn(Of String)("VALUE2", Nothing)
            Public ReadOnly VALUE3Column As New Generic.ModelColumn(Of String)("VALUE3", Nothing)

            ''' <summary>
            ''' Parentless constructor used by Clone. Because it also calls AddColumns, a clone
            ''' receives the ColFunction tags as well.
            ''' </summary>
            Protected Sub New()
                MyBase.New("PROTOKOLL")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Built by the parent table's CreateChildTables under the name PROTOKOLL, which the
            ''' parent's relation and lookup code refer to.
            ''' </summary>
            Public Sub New(ByVal parentTable As USERPSWDST09Table)
                MyBase.New("PROTOKOLL", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Copies through the parentless constructor and InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New PROTOKOLLTable())
            End Function

            ''' <summary>
            ''' Adds the common value columns, then VALUE1 to VALUE3. Each of the last three is
            ''' tagged right after it is added.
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
                ' Stores the string READ under the key ColFunction in VALUE1's extended
                ' properties. VALUE2 receives WRITE and VALUE3 receives EXECUTE the same way.
                VALUE1Column.ExtendedProperties("ColFunction") = "READ"
                Columns.Add(VALUE2Column)
                VALUE2Column.ExtendedProperties("ColFunction") = "WRITE"
                Columns.Add(VALUE3Column)
                VALUE3Column.ExtendedProperties("ColFunction") = "EXECUTE"
            End Sub

            ''' <summary>
            ''' Seeds the key column of a new row with its RowIdentifier.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Returns a typed, key-seeded PROTOKOLL row. The parent's PROTOKOLL_Row adds it to the
            ''' table after setting its key and link.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New PROTOKOLLRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(PROTOKOLLRow)
                End Get
            End Property

            ''' <summary>
            ''' Reports the FieldTable kind, matching the other value tables.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.FieldTable
                End Get
            End Property

            ''' <summary>
            ''' Typed access to one PROTOKOLL row, including the three tagged columns.
            ''' </summary>
            Public Class PROTOKOLLRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As PROTOKOLLTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Overwritten with a GUID when the parent row creates this row.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, PROTOKOLLTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, PROTOKOLLTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Receives the parent's PKEY on creation; the parent locates this row by it.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, PROTOKOLLTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, PROTOKOLLTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(_container, PROTOKOLLTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(DirectCast(_container, PROTOKOLLTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Returned by PROTOKOLL_DESC. The parent's PROTOKOLL setter overwrites it along
                ''' with VALUEDB.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, PROTOKOLLTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, PROTOKOLLTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, PROTOKOLLTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, PROTOKOLLTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, PROTOKOLLTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, PROTOKOLLTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, PROTOKOLLTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, PROTOKOLLTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Read and compared by the parent's PROTOKOLL property. Writing it here directly
                ''' neither updates VALUE nor clears VALUE1 to VALUE3.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, PROTOKOLLTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, PROTOKOLLTable).VALUEDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The parent's PROTOKOLL setter clears this to Nothing, together with VALUE2 and
                ''' VALUE3, whenever VALUEDB changes.
                ''' </summary>
                Public Property VALUE1 As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, PROTOKOLLTable).VALUE1Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, PROTOKOLLTable).VALUE1Column, value)
                    End Set
                End Property

                Public Property VALUE2 As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, PROTOKOLLTable).VALUE2Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, PROTOKOLLTable).VALUE2Column, value)
                    End Set
                End Property

                Public Property VALUE3 As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, PROTOKOLLTable).VALUE3Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, PROTOKOLLTable).VALUE3Column, value)
                    End Set
                End Property
            End Class
        End Class

        ''' <summary>
        ''' Field table for SENDERNAME values. It has the same layout as DOVEMASKINTable and is
        ''' reached through USERPSWDST09Row.SENDERNAME.
        ''' </summary>
        Public Class SENDERNAMETable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' IsPKey flags PKEY as the key; InitRow seeds it, and the parent's find-or-create path
            ''' replaces it with a GUID.
            ''' </summary>
            Public ReadOnly PKEYColumn As New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' Holds the owning USERPSWDST09 row's PKEY, which links the row through both the
            ''' relation and the index lookup.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New Generic.ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            ''' <summary>
            ''' VALUEDB feeds the parent's SENDERNAME property, and VALUE feeds SENDERNAME_DESC.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As New Generic.ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Parentless constructor used by Clone.
            ''' </summary>
            Protected Sub New()
                MyBase.New("SENDERNAME")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Built by the parent table's CreateChildTables under the name SENDERNAME, the string
            ''' the parent's relation and lookup code use.
            ''' </summary>
            Public Sub New(ByVal parentTable As USERPSWDST09Table)
                MyBase.New("SENDERNAME", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Copies through the parentless constructor and InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New SENDERNAMETable())
            End Function

            ''' <summary>
            ''' Adds the columns in the order the view's SENDERNAME group follows after PKEY,
            ''' REFPKEY and IDX.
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
            ''' Seeds the key of a new row with its RowIdentifier.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Returns a typed, key-seeded SENDERNAME row that still has to be added to the table.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New SENDERNAMERow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(SENDERNAMERow)
                End Get
            End Property

            ''' <summary>
            ''' Reports the FieldTable kind, matching the other value tables.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.FieldTable
                End Get
            End Property

            ''' <summary>
            ''' Typed access to one SENDERNAME row through the columns of its owning table.
            ''' </summary>
            Public Class SENDERNAMERow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As SENDERNAMETable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Replaced with a GUID by the parent row when it creates this row.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, SENDERNAMETable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, SENDERNAMETable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Set to the parent's PKEY on creation; the parent finds the row by this value.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, SENDERNAMETable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, SENDERNAMETable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(_container, SENDERNAMETable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(DirectCast(_container, SENDERNAMETable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Returned by SENDERNAME_DESC. The parent's SENDERNAME setter overwrites it
                ''' whenever VALUEDB changes.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, SENDERNAMETable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, SENDERNAMETable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, SENDERNAMETable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, SENDERNAMETable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, SENDERNAMETable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, SENDERNAMETable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, SENDERNAMETable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, SENDERNAMETable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Read and compared by the parent's SENDERNAME property. A direct write here
                ''' leaves VALUE unchanged.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, SENDERNAMETable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, SENDERNAMETable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class

        Partial Public Class USERPSWDST09RowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' Each property of this row view casts _container to USERPSWDST09View and reads or
            ''' writes through the matching view column. DisplayName supplies the label, which for
            ''' the main-table columns is the bare source column name without the USERPSWDST09_
            ''' prefix.
            ''' </summary>
            <DisplayName("AUTH")>
            Public Property USERPSWDST09_AUTH As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(_container, USERPSWDST09View).USERPSWDST09_AUTHColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(DirectCast(_container, USERPSWDST09View).USERPSWDST09_AUTHColumn, value)
                End Set
            End Property

            <DisplayName("AUTOZIP")>
            Public Property USERPSWDST09_AUTOZIP As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(_container, USERPSWDST09View).USERPSWDST09_AUTOZIPColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(DirectCast(_container, USERPSWDST09View).USERPSWDST09_AUTOZIPColumn, value)
                End Set
            End Property

            <DisplayName("MAKEDOVE")>
            Public Property USERPSWDST09_MAKEDOVE As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(_container, USERPSWDST09View).USERPSWDST09_MAKEDOVEColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(DirectCast(_container, USERPSWDST09View).USERPSWDST09_MAKEDOVEColumn, value)
                End Set
            End Property

            <DisplayName("IMAPFILTER")>
            Public Property USERPSWDST09_IMAPFILTER As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USERPSWDST09View).USERPSWDST09_IMAPFILTERColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, USERPSWDST09View).USERPSWDST09_IMAPFILTERColumn, value)
                End Set
            End Property

            <DisplayName("IMAPFOLDER")>
            Public Property USERPSWDST09_IMAPFOLDER As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USERPSWDST09View).USERPSWDST09_IMAPFOLDERColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, USERPSWDST09View).USERPSWDST09_IMAPFOLDERColumn, value)
                End Set
            End Property

            <DisplayName("MSR")>
            Public Property USERPSWDST09_MSR As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(_container, USERPSWDST09View).USERPSWDST09_MSRColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(DirectCast(_container, USERPSWDST09View).USERPSWDST09_MSRColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Labelled DOVEMASKIN_DESC, the same name as the table row property that reads VALUE.
            ''' </summary>
            <DisplayName("DOVEMASKIN_DESC")>
            Public Property DOVEMASKIN_VALUE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USERPSWDST09View).DOVEMASKIN_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, USERPSWDST09View).DOVEMASKIN_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM keep their full prefixed names as
            ''' labels. Only the VALUE and VALUEDB columns are relabelled.
            ''' </summary>
            <DisplayName("DOVEMASKIN_VALUEFIC")>
            Public Property DOVEMASKIN_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USERPSWDST09View).DOVEMASKIN_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, USERPSWDST09View).DOVEMASKIN_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("DOVEMASKIN_VALUEQMODE")>
            Public Property DOVEMASKIN_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USERPSWDST09View).DOVEMASKIN_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, USERPSWDST09View).DOVEMASKIN_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("DOVEMASKIN_VALUEINFOCONDPARAM")>
            Public Property DOVEMASKIN_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USERPSWDST09View).DOVEMASKIN_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, USERPSWDST09View).DOVEMASKIN_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Labelled DOVEMASKIN, the name of the table row property that reads VALUEDB. Nothing
            ''' in this setter copies the value into DOVEMASKIN_VALUE, unlike that table-row setter,
            ''' which copies it into VALUE.
            ''' </summary>
            <DisplayName("DOVEMASKIN")>
            Public Property DOVEMASKIN_VALUEDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USERPSWDST09View).DOVEMASKIN_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, USERPSWDST09View).DOVEMASKIN_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Labelled DOVEMASKOUT_DESC, following the same relabelling rule as the DOVEMASKIN
            ''' group.
            ''' </summary>
            <DisplayName("DOVEMASKOUT_DESC")>
            Public Property DOVEMASKOUT_VALUE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USERPSWDST09View).DOVEMASKOUT_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, USERPSWDST09View).DOVEMASKOUT_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("DOVEMASKOUT_VALUEFIC")>
            Public Property DOVEMASKOUT_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USERPSWDST09View).DOVEMASKOUT_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, USERPSWDST09View).DOVEMASKOUT_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("DOVEMASKOUT_VALUEQMODE")>
            Public Property DOVEMASKOUT_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USERPSWDST09View).DOVEMASKOUT_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, USERPSWDST09View).DOVEMASKOUT_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("DOVEMASKOUT_VALUEINFOCONDPARAM")>
            Public Property DOVEMASKOUT_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USERPSWDST09View).DOVEMASKOUT_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, USERPSWDST09View).DOVEMASKOUT_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Labelled DOVEMASKOUT. A write here changes only this view column and does not touch
            ''' DOVEMASKOUT_VALUE.
            ''' </summary>
            <DisplayName("DOVEMASKOUT")>
            Public Property DOVEMASKOUT_VALUEDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USERPSWDST09View).DOVEMASKOUT_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, USERPSWDST09View).DOVEMASKOUT_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Labelled PROTOKOLL_DESC, matching the table row property that reads VALUE.
            ''' </summary>
            <DisplayName("PROTOKOLL_DESC")>
            Public Property PROTOKOLL_VALUE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USERPSWDST09View).PROTOKOLL_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, USERPSWDST09View).PROTOKOLL_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("PROTOKOLL_VALUEFIC")>
            Public Property PROTOKOLL_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USERPSWDST09View).PROTOKOLL_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, USERPSWDST09View).PROTOKOLL_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("PROTOKOLL_VALUEQMODE")>
            Public Property PROTOKOLL_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USERPSWDST09View).PROTOKOLL_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, USERPSWDST09View).PROTOKOLL_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("PROTOKOLL_VALUEINFOCONDPARAM")>
            Public Property PROTOKOLL_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USERPSWDST09View).PROTOKOLL_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, USERPSWDST09View).PROTOKOLL_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Labelled PROTOKOLL. Unlike the table row's PROTOKOLL setter, this setter leaves
            ''' PROTOKOLL_VALUE and PROTOKOLL_VALUE1 to PROTOKOLL_VALUE3 untouched.
            ''' </summary>
            <DisplayName("PROTOKOLL")>
            Public Property PROTOKOLL_VALUEDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USERPSWDST09View).PROTOKOLL_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, USERPSWDST09View).PROTOKOLL_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE1 to VALUE3 appear under their prefixed names. Their ColFunction tags live on
            ''' the PROTOKOLLTable columns, not on these properties.
            ''' </summary>
            <DisplayName("PROTOKOLL_VALUE1")>
            Public Property PROTOKOLL_VALUE1 As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USERPSWDST09View).PROTOKOLL_VALUE1Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, USERPSWDST09View).PROTOKOLL_VALUE1Column, value)
                End Set
            End Property

            <DisplayName("PROTOKOLL_VALUE2")>
            Public Property PROTOKOLL_VALUE2 As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USERPSWDST09View).PROTOKOLL_VALUE2Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, USERPSWDST09View).PROTOKOLL_VALUE2Column, value)
                End Set
            End Property

            <DisplayName("PROTOKOLL_VALUE3")>
            Public Property PROTOKOLL_VALUE3 As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USERPSWDST09View).PROTOKOLL_VALUE3Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, USERPSWDST09View).PROTOKOLL_VALUE3Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Labelled SENDERNAME_DESC, matching the table row property that reads VALUE.
            ''' </summary>
            <DisplayName("SENDERNAME_DESC")>
            Public Property SENDERNAME_VALUE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USERPSWDST09View).SENDERNAME_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, USERPSWDST09View).SENDERNAME_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("SENDERNAME_VALUEFIC")>
            Public Property SENDERNAME_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USERPSWDST09View).SENDERNAME_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, USERPSWDST09View).SENDERNAME_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("SENDERNAME_VALUEQMODE")>
            Public Property SENDERNAME_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USERPSWDST09View).SENDERNAME_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, USERPSWDST09View).SENDERNAME_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("SENDERNAME_VALUEINFOCONDPARAM")>
            Public Property SENDERNAME_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USERPSWDST09View).SENDERNAME_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, USERPSWDST09View).SENDERNAME_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Labelled SENDERNAME. Writes through this view column do not mirror into
            ''' SENDERNAME_VALUE the way the table row's SENDERNAME setter mirrors into VALUE.
            ''' </summary>
            <DisplayName("SENDERNAME")>
            Public Property SENDERNAME_VALUEDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USERPSWDST09View).SENDERNAME_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, USERPSWDST09View).SENDERNAME_VALUEDBColumn, value)
                End Set
            End Property
        End Class

    End Class
End Namespace
