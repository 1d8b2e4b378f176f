' Defines a typed in-memory model with one parent table, BV_ADRSSEEBER, built under a KOMU table,
' and three child tables, ADRSSEEBER, ADRSDATBER and ADRSUIDBER, each joined to the parent by a
' relation from the parent's PKEY to the child's REFPKEY. The parent's typed row treats each child
' table as holding one row per parent: it searches the child's REFPKEY index for its own PKEY,
' returns the first match, and creates, links and adds a child when there is none. Property pairs
' on that row read a child's VALUEDB as the value and its VALUE as the description, and writing
' the value updates both. BV_ADRSSEEBERView flattens sixteen value columns of the three children
' into one row shape, BV_ADRSSEEBERRowView. The parent table's CreateView chooses the view
' constructor that matches the kind of parent row it receives.
Option Explicit On
Option Infer Off
Option Strict On

Namespace BaseTypes.P6.KOMU
    Partial Public Class BV_ADRSSEEBERView
        Inherits ObroFen.Data.Specialized.ModelView
        ''' <summary>
        ''' These sixteen fields are assigned in CreateColumns, and each read-only property further
        ''' down returns its field unchanged, so a column property read before CreateColumns has run
        ''' yields Nothing.
        ''' </summary>
        Protected _ADRSSEEBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ADRSSEEBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ADRSSEEBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ADRSSEEBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ADRSSEEBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ADRSSEEBER_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' The ADRSDATBER group has five columns, not six, because ADRSDATBERTable defines no
        ''' VALUE1Column to map.
        ''' </summary>
        Protected _ADRSDATBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ADRSDATBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ADRSDATBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ADRSDATBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ADRSDATBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' The ADRSUIDBER group mirrors the ADRSDATBER group column for column, again five fields
        ''' with no VALUE1.
        ''' </summary>
        Protected _ADRSUIDBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ADRSUIDBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ADRSUIDBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ADRSUIDBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ADRSUIDBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' Builds a view over a BV_ADRSSEEBERTable with no parent row; CreateView on that table
        ''' uses this overload when parentRow is Nothing. All five constructors pass the same view
        ''' name, KOMU_BV_ADRSSEEBER, and differ only in what they hand to the base ModelView.
        ''' </summary>
        Public Sub New(ByVal mt As BV_ADRSSEEBERTable)
            MyBase.New("KOMU_BV_ADRSSEEBER", mt)
        End Sub
        ''' <summary>
        ''' The four parent-row overloads line up with the four typed branches of
        ''' BV_ADRSSEEBERTable.CreateView, and each passes on the relation that CreateView received
        ''' together with the parent row.
        ''' </summary>
        Public Sub New(ByVal parentRow As KOMUView.KOMURowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("KOMU_BV_ADRSSEEBER", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As KOMUView.KOMUTable.KOMURow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("KOMU_BV_ADRSSEEBER", parentRow, relation)
        End Sub
        ''' <summary>
        ''' Accepting a BV_ADRSSEEBERRowView, or below a BV_ADRSSEEBERRow, as parent lets a view of
        ''' this shape be created beneath a row of the same structure, not only beneath a KOMU row.
        ''' </summary>
        Public Sub New(ByVal parentRow As BV_ADRSSEEBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("KOMU_BV_ADRSSEEBER", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As BV_ADRSSEEBERTable.BV_ADRSSEEBERRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("KOMU_BV_ADRSSEEBER", parentRow, relation)
        End Sub
        ''' <summary>
        ''' Fetches the three child tables by name, then builds one view column over each value
        ''' column and adds them to Columns in declaration order: six from ADRSSEEBER, five from
        ''' ADRSDATBER, five from ADRSUIDBER, sixteen in all. The PKEY, REFPKEY and IDX columns of
        ''' the children are not mapped into the view.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' DirectCast raises InvalidCastException if the entry stored under a name is another
            ' table type; if the entry is Nothing the cast succeeds, and the first member access
            ' on the local, such as VALUEColumn below, throws NullReferenceException instead.
            Dim T_ADRSSEEBER As ADRSSEEBERTable = DirectCast(_tables.Value("ADRSSEEBER"), ADRSSEEBERTable)
            Dim T_ADRSDATBER As ADRSDATBERTable = DirectCast(_tables.Value("ADRSDATBER"), ADRSDATBERTable)
            Dim T_ADRSUIDBER As ADRSUIDBERTable = DirectCast(_tables.Value("ADRSUIDBER"), ADRSUIDBERTable)
            ' Each view column gets its own name plus the child column it reads from; the table
            ' prefix keeps names such as ADRSSEEBER_VALUE and ADRSDATBER_VALUE distinct although
            ' both come from a column called VALUE.
            _ADRSSEEBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSSEEBER_VALUE", T_ADRSSEEBER.VALUEColumn)
            Columns.Add(_ADRSSEEBER_VALUEColumn)
            _ADRSSEEBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSSEEBER_VALUEFIC", T_ADRSSEEBER.VALUEFICColumn)
            Columns.Add(_ADRSSEEBER_VALUEFICColumn)
            _ADRSSEEBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSSEEBER_VALUEQMODE", T_ADRSSEEBER.VALUEQMODEColumn)
            Columns.Add(_ADRSSEEBER_VALUEQMODEColumn)
            _ADRSSEEBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSSEEBER_VALUEINFOCONDPARAM", T_ADRSSEEBER.VALUEINFOCONDPARAMColumn)
            Columns.Add(_ADRSSEEBER_VALUEINFOCONDPARAMColumn)
            _ADRSSEEBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSSEEBER_VALUEDB", T_ADRSSEEBER.VALUEDBColumn)
            Columns.Add(_ADRSSEEBER_VALUEDBColumn)
            ' VALUE1 exists only in ADRSSEEBERTable, which is why only this group has a sixth
            ' column; it is also the column the parent row's ADRSSEE setter resets to Nothing.
            _ADRSSEEBER_VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSSEEBER_VALUE1", T_ADRSSEEBER.VALUE1Column)
            Columns.Add(_ADRSSEEBER_VALUE1Column)
            ' The ADRSDATBER group starts here and repeats the same create-then-add pattern with
            ' T_ADRSDATBER as the source table.
            _ADRSDATBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSDATBER_VALUE", T_ADRSDATBER.VALUEColumn)
            Columns.Add(_ADRSDATBER_VALUEColumn)
            _ADRSDATBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSDATBER_VALUEFIC", T_ADRSDATBER.VALUEFICColumn)
            Columns.Add(_ADRSDATBER_VALUEFICColumn)
            _ADRSDATBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSDATBER_VALUEQMODE", T_ADRSDATBER.VALUEQMODEColumn)
            Columns.Add(_ADRSDATBER_VALUEQMODEColumn)
            _ADRSDATBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSDATBER_VALUEINFOCONDPARAM", T_ADRSDATBER.VALUEINFOCONDPARAMColumn)
            Columns.Add(_ADRSDATBER_VALUEINFOCONDPARAMColumn)
            _ADRSDATBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSDATBER_VALUEDB", T_ADRSDATBER.VALUEDBColumn)
            Columns.Add(_ADRSDATBER_VALUEDBColumn)
            ' The ADRSUIDBER group closes the list, so ADRSUIDBER_VALUEDB is the sixteenth and
            ' last column added to the view.
            _ADRSUIDBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSUIDBER_VALUE", T_ADRSUIDBER.VALUEColumn)
            Columns.Add(_ADRSUIDBER_VALUEColumn)
            _ADRSUIDBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSUIDBER_VALUEFIC", T_ADRSUIDBER.VALUEFICColumn)
            Columns.Add(_ADRSUIDBER_VALUEFICColumn)
            _ADRSUIDBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSUIDBER_VALUEQMODE", T_ADRSUIDBER.VALUEQMODEColumn)
            Columns.Add(_ADRSUIDBER_VALUEQMODEColumn)
            _ADRSUIDBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSUIDBER_VALUEINFOCONDPARAM", T_ADRSUIDBER.VALUEINFOCONDPARAMColumn)
            Columns.Add(_ADRSUIDBER_VALUEINFOCONDPARAMColumn)
            _ADRSUIDBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSUIDBER_VALUEDB", T_ADRSUIDBER.VALUEDBColumn)
            Columns.Add(_ADRSUIDBER_VALUEDBColumn)
        End Sub
        ''' <summary>
        ''' BV_ADRSSEEBERRowView calls these properties on every Get and Set to find the column to
        ''' read or write, so each getter must keep returning the same field CreateColumns assigned.
        ''' </summary>
        Public ReadOnly Property ADRSSEEBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSSEEBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property ADRSSEEBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSSEEBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property ADRSSEEBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSSEEBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property ADRSSEEBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSSEEBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property ADRSSEEBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSSEEBER_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' Only the ADRSSEEBER group exposes a VALUE1 column; there is no ADRSDATBER or ADRSUIDBER
        ''' counterpart.
        ''' </summary>
        Public ReadOnly Property ADRSSEEBER_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSSEEBER_VALUE1Column
            End Get
        End Property
        ''' <summary>
        ''' Start of the ADRSDATBER column properties, five of them, in the same order CreateColumns
        ''' builds them.
        ''' </summary>
        Public ReadOnly Property ADRSDATBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSDATBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property ADRSDATBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSDATBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property ADRSDATBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSDATBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property ADRSDATBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSDATBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property ADRSDATBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSDATBER_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' Start of the ADRSUIDBER column properties, which mirror the ADRSDATBER set one for one.
        ''' </summary>
        Public ReadOnly Property ADRSUIDBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSUIDBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property ADRSUIDBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSUIDBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property ADRSUIDBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSUIDBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property ADRSUIDBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSUIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property ADRSUIDBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSUIDBER_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' Wraps each inner row as a BV_ADRSSEEBERRowView tied to this view; DirectCast throws
        ''' InvalidCastException unless the inner row is a BV_ADRSSEEBERRow or a type derived from
        ''' it.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New BV_ADRSSEEBERRowView(Me, DirectCast(innerRow, BV_ADRSSEEBERTable.BV_ADRSSEEBERRow))
        End Function
        ''' <summary>
        ''' Reports the same type NewRow creates; if the row view class changes, both members have
        ''' to change together.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(BV_ADRSSEEBERRowView)
            End Get
        End Property
        ''' <summary>
        ''' The parent table holds only PKEY, REFPKEY and IDX; its value data lives in the three
        ''' child tables, which are created and related to it only by the constructor that takes a
        ''' KOMU parent table.
        ''' </summary>
        Public Class BV_ADRSSEEBERTable
            Inherits ObroFen.Data.Specialized.ModelTable
            ''' <summary>
            ''' PKEY is the only column here flagged IsPKey; each child row's REFPKEY holds this
            ''' value, and the find-or-create properties of BV_ADRSSEEBERRow search for it.
            ''' </summary>
            Public Readonly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public Readonly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public Readonly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            ''' <summary>
            ''' Reached through Clone; unlike the public constructor it calls the base constructor
            ''' without a parent, and creates no child tables and no relations itself.
            ''' </summary>
            Protected Sub New()
                MyBase.New("BV_ADRSSEEBER")
                ' The column fields must be assigned before AddColumns runs, because AddColumns
                ' adds the fields as they stand and a ReadOnly field not yet set is still Nothing.
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")
                With PKEYColumn
                    .IsPKey = True
                End With
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Order matters: columns are added first, then CreateChildTables builds the three
            ''' children with Me as their parent, then CreateRelation looks up each child's REFPKEY
            ''' by table name, which can only succeed once those children exist, and InitClass runs
            ''' last.
            ''' </summary>
            Public Sub New(ByVal parentTable As KOMUView.KOMUTable)
                MyBase.New("BV_ADRSSEEBER", parentTable)
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")
                With PKEYColumn
                    .IsPKey = True
                End With
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                AddColumns()
                CreateChildTables()
                ' All three relations start from the same PKEY column, so one BV_ADRSSEEBER row's
                ' PKEY identifies its rows in all three child tables at once.
                CreateRelation("BV_ADRSSEEBER_ADRSSEEBER", Columns.Column("PKEY"), Me.Column("ADRSSEEBER", "REFPKEY"), True)
                CreateRelation("BV_ADRSSEEBER_ADRSDATBER", Columns.Column("PKEY"), Me.Column("ADRSDATBER", "REFPKEY"), True)
                CreateRelation("BV_ADRSSEEBER_ADRSUIDBER", Columns.Column("PKEY"), Me.Column("ADRSUIDBER", "REFPKEY"), True)
                InitClass()
            End Sub
            ''' <summary>
            ''' Returns a copy built on the protected parameterless constructor and completed by
            ''' InitClone; the copy's constructor adds no child tables or relations on its own.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New BV_ADRSSEEBERTable)
            End Function
            ''' <summary>
            ''' Both constructors call this after assigning the column fields, so the columns are
            ''' always added in the order PKEY, REFPKEY, IDX whichever constructor runs.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
            End Sub
            ''' <summary>
            ''' Being Overridable, this can be replaced in a subclass, but any replacement must
            ''' still create tables named ADRSSEEBER, ADRSDATBER and ADRSUIDBER, because the
            ''' constructor's CreateRelation calls look them up by those names straight afterwards.
            ''' The locals are never stored, so the children are reached later by name.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim T_ADRSSEEBER As ADRSSEEBERTable = New ADRSSEEBERTable(Me)
                Dim T_ADRSDATBER As ADRSDATBERTable = New ADRSDATBERTable(Me)
                Dim T_ADRSUIDBER As ADRSUIDBERTable = New ADRSUIDBERTable(Me)
            End Sub
            ''' <summary>
            ''' Chooses the view constructor from the runtime type of parentRow, testing Nothing,
            ''' KOMURowView, KOMURow, BV_ADRSSEEBERRowView and BV_ADRSSEEBERRow in that order; the
            ''' first match wins, and any other row type falls through to the base implementation.
            ''' For Nothing, parentRelation is ignored.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New BV_ADRSSEEBERView(Me)
                ElseIf TypeOf parentRow Is KOMUView.KOMURowView Then
                    Return New BV_ADRSSEEBERView(DirectCast(parentRow, KOMUView.KOMURowView), parentRelation)
                ElseIf TypeOf parentRow Is KOMUView.KOMUTable.KOMURow Then
                    Return New BV_ADRSSEEBERView(DirectCast(parentRow, KOMUView.KOMUTable.KOMURow), parentRelation)
                ElseIf TypeOf parentRow Is BV_ADRSSEEBERRowView Then
                    Return New BV_ADRSSEEBERView(DirectCast(parentRow, BV_ADRSSEEBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is BV_ADRSSEEBERTable.BV_ADRSSEEBERRow Then
                    Return New BV_ADRSSEEBERView(DirectCast(parentRow, BV_ADRSSEEBERTable.BV_ADRSSEEBERRow), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function
            ''' <summary>
            ''' Called by NewRow on each new typed row; it writes the row's RowIdentifier into the
            ''' primary key column and returns the same row object.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            ''' <summary>
            ''' Builds the typed row and passes it through InitRow; the find-or-create properties
            ''' below follow each child NewRow with an explicit AddRow call.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New BV_ADRSSEEBERRow(Me))
            End Function
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(BV_ADRSSEEBERRow)
                End Get
            End Property
            ''' <summary>
            ''' The parent reports itself as a Table, whereas all three child tables report View.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Table
                End Get
            End Property
            ''' <summary>
            ''' Typed row of the parent table; each key accessor casts _container to
            ''' BV_ADRSSEEBERTable on every call, so it throws InvalidCastException if the row is
            ''' held by a different table type.
            ''' </summary>
            Public Class BV_ADRSSEEBERRow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(ByVal table As BV_ADRSSEEBERView.BV_ADRSSEEBERTable)
                    MyBase.New(table)
                End Sub
                ''' <summary>
                ''' This is the value the three child lookups search each REFPKEY index for, and the
                ''' value copied into REFPKEY of every child those lookups create.
                ''' </summary>
                Public Property PKEY As System.String
                    Get
                        Return Me.Get(CType(Me._container, BV_ADRSSEEBERView.BV_ADRSSEEBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(CType(Me._container, BV_ADRSSEEBERView.BV_ADRSSEEBERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As System.String
                    Get
                        Return Me.Get(CType(Me._container, BV_ADRSSEEBERView.BV_ADRSSEEBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(CType(Me._container, BV_ADRSSEEBERView.BV_ADRSSEEBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As System.Int32
                    Get
                        Return Me.Get(CType(Me._container, BV_ADRSSEEBERView.BV_ADRSSEEBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As System.Int32)
                        Me.Set(CType(Me._container, BV_ADRSSEEBERView.BV_ADRSSEEBERTable).IDXColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Find-or-create: looks up the ADRSSEEBER child table, asks its REFPKEY index for
                ''' the rows whose REFPKEY equals this row's PKEY and returns the first; if there
                ''' are none it builds a new child, links it and adds it. A plain read can therefore
                ''' add a row to the child table, and when several children match only the first in
                ''' the collection is ever used.
                ''' </summary>
                Public ReadOnly Property ADRSSEEBER_Row As ADRSSEEBERTable.ADRSSEEBERRow
                    Get
                        ' The name passed here is the same one the parent constructor uses for the
                        ' relation; DirectCast fails with InvalidCastException if that name maps
                        ' to a different table type.
                        Dim ct As ADRSSEEBERTable = DirectCast(Me.GetSafeChildTableProperties("ADRSSEEBER"), ADRSSEEBERTable)
                        Dim childRows As ObroFen.Data.Collections.ModelRowCollection = ct.IndexContainer.GetIndex(ct.REFPKEYColumn).Rows(PKEY)
                        ' A non-empty result returns at once and skips the creation steps below.
                        If childRows.Count <> 0 Then Return DirectCast(childRows(0), ADRSSEEBERTable.ADRSSEEBERRow)
                        Dim NewRow As ADRSSEEBERTable.ADRSSEEBERRow = DirectCast(ct.NewRow, ADRSSEEBERTable.ADRSSEEBERRow)
                        ' The new child key is a fresh GUID in format N, 32 lowercase hexadecimal
                        ' digits without hyphens, assigned after InitRow has already run inside
                        ' ct.NewRow.
                        NewRow.PKEY = System.Guid.NewGuid.ToString("N")
                        ' The lookup above matches only children whose REFPKEY equals this PKEY,
                        ' so this link is what lets the next call find the row instead of creating
                        ' another one.
                        NewRow.REFPKEY = Me.PKEY
                        ct.AddRow(NewRow)
                        Return NewRow
                    End Get
                End Property
                ''' <summary>
                ''' ADRSSEE reads the child's VALUEDB, while ADRSSEE_DESC reads its VALUE; both go
                ''' through ADRSSEEBER_Row, so whichever is touched first creates the child row.
                ''' </summary>
                Public Property ADRSSEE As System.String
                    Get
                        Return Me.ADRSSEEBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As System.String)
                        ' The With block evaluates ADRSSEEBER_Row once, so the lookup or creation
                        ' happens a single time per assignment and all writes land on the same
                        ' child row.
                        With Me.ADRSSEEBER_Row
                            ' The writes happen only when Compare.String returns False for the
                            ' current VALUEDB and the new value, so an assignment it judges equal
                            ' leaves VALUE and VALUE1 untouched.
                            If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                ' VALUE takes the same value as VALUEDB, so after a change
                                ' ADRSSEE_DESC returns the new value too; setting ADRSSEE from Y
                                ' to X leaves VALUEDB = X and VALUE = X until something else
                                ' writes VALUE.
                                .VALUE = value
                                ' VALUE1 is cleared on every change; the ADRSDAT and ADRSU setters
                                ' have no such step because their child tables have no VALUE1
                                ' column.
                                .VALUE1 = Nothing
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Reads VALUE through the same find-or-create accessor, so on a row with no
                ''' ADRSSEEBER child it returns the VALUE of a freshly added child rather than
                ''' failing.
                ''' </summary>
                Public ReadOnly Property ADRSSEE_DESC As System.String
                    Get
                        Return Me.ADRSSEEBER_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Same find-or-create logic as ADRSSEEBER_Row, applied to the ADRSDATBER child
                ''' table through its own REFPKEY index.
                ''' </summary>
                Public ReadOnly Property ADRSDATBER_Row As ADRSDATBERTable.ADRSDATBERRow
                    Get
                        Dim ct As ADRSDATBERTable = DirectCast(Me.GetSafeChildTableProperties("ADRSDATBER"), ADRSDATBERTable)
                        Dim childRows As ObroFen.Data.Collections.ModelRowCollection = ct.IndexContainer.GetIndex(ct.REFPKEYColumn).Rows(PKEY)
                        If childRows.Count <> 0 Then Return DirectCast(childRows(0), ADRSDATBERTable.ADRSDATBERRow)
                        Dim NewRow As ADRSDATBERTable.ADRSDATBERRow = DirectCast(ct.NewRow, ADRSDATBERTable.ADRSDATBERRow)
                        NewRow.PKEY = System.Guid.NewGuid.ToString("N")
                        NewRow.REFPKEY = Me.PKEY
                        ct.AddRow(NewRow)
                        Return NewRow
                    End Get
                End Property
                ''' <summary>
                ''' Writes VALUEDB and VALUE under the same Compare.String test as ADRSSEE but has
                ''' no third column to reset.
                ''' </summary>
                Public Property ADRSDAT As System.String
                    Get
                        Return Me.ADRSDATBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As System.String)
                        ' As in ADRSSEE, the With block runs ADRSDATBER_Row once, so the
                        ' comparison and both writes use one child row.
                        With Me.ADRSDATBER_Row
                            If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE, which the ADRSDAT setter sets equal to VALUEDB whenever it makes
                ''' a change.
                ''' </summary>
                Public ReadOnly Property ADRSDAT_DESC As System.String
                    Get
                        Return Me.ADRSDATBER_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Third find-or-create accessor, identical in shape to the other two; a new
                ''' ADRSUIDBER child also gets a GUID key and this row's PKEY as REFPKEY.
                ''' </summary>
                Public ReadOnly Property ADRSUIDBER_Row As ADRSUIDBERTable.ADRSUIDBERRow
                    Get
                        Dim ct As ADRSUIDBERTable = DirectCast(Me.GetSafeChildTableProperties("ADRSUIDBER"), ADRSUIDBERTable)
                        Dim childRows As ObroFen.Data.Collections.ModelRowCollection = ct.IndexContainer.GetIndex(ct.REFPKEYColumn).Rows(PKEY)
                        If childRows.Count <> 0 Then Return DirectCast(childRows(0), ADRSUIDBERTable.ADRSUIDBERRow)
                        Dim NewRow As ADRSUIDBERTable.ADRSUIDBERRow = DirectCast(ct.NewRow, ADRSUIDBERTable.ADRSUIDBERRow)
                        NewRow.PKEY = System.Guid.NewGuid.ToString("N")
                        NewRow.REFPKEY = Me.PKEY
                        ct.AddRow(NewRow)
                        Return NewRow
                    End Get
                End Property
                ''' <summary>
                ''' Reads and writes the ADRSUIDBER child's VALUEDB, keeping VALUE equal to it after
                ''' each change the setter makes.
                ''' </summary>
                Public Property ADRSU As System.String
                    Get
                        Return Me.ADRSUIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As System.String)
                        With Me.ADRSUIDBER_Row
                            If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Like the other description properties, this read goes through the find-or-create
                ''' accessor and can therefore add a child row.
                ''' </summary>
                Public ReadOnly Property ADRSU_DESC As System.String
                    Get
                        Return Me.ADRSUIDBER_Row.VALUE
                    End Get
                End Property
            End Class
        End Class
        ''' <summary>
        ''' Child table holding the ADRSSEEBER values: the same key columns as the parent plus six
        ''' string value columns, VALUE1 being the one the other two child tables lack.
        ''' </summary>
        Public Class ADRSSEEBERTable
            Inherits ObroFen.Data.Specialized.ModelTable
            ''' <summary>
            ''' REFPKEY holds the PKEY of the owning BV_ADRSSEEBER row; ADRSSEEBER_Row queries this
            ''' column's index to find a parent's child.
            ''' </summary>
            Public Readonly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public Readonly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public Readonly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public Readonly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public Readonly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public Readonly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public Readonly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public Readonly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public Readonly VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String)
            ''' <summary>
            ''' Parameterless constructor reached through Clone; it calls the base constructor with
            ''' the table name only, without a parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ADRSSEEBER")
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")
                With PKEYColumn
                    .IsPKey = True
                End With
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
                VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1")
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Used by BV_ADRSSEEBERTable.CreateChildTables, which passes the parent table on to
            ''' the base class; apart from that argument it sets up the same nine columns as the
            ''' parameterless constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_ADRSSEEBERTable)
                MyBase.New("ADRSSEEBER", parentTable)
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")
                With PKEYColumn
                    .IsPKey = True
                End With
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
                VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1")
                AddColumns()
                InitClass()
            End Sub
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New ADRSSEEBERTable)
            End Function
            ''' <summary>
            ''' Adds all nine columns in declaration order; both constructors call it only after
            ''' every column field has been assigned.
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
            End Sub
            ''' <summary>
            ''' Same InitRow as the parent table; ADRSSEEBER_Row later assigns PKEY a GUID after
            ''' this has run.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New ADRSSEEBERRow(Me))
            End Function
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(ADRSSEEBERRow)
                End Get
            End Property
            ''' <summary>
            ''' The child tables report View, in contrast to the parent's Table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.View
                End Get
            End Property
            ''' <summary>
            ''' Typed row for ADRSSEEBER; every accessor casts _container to ADRSSEEBERTable and
            ''' reads or writes the matching column field through Get and Set.
            ''' </summary>
            Public Class ADRSSEEBERRow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(ByVal table As ADRSSEEBERTable)
                    MyBase.New(table)
                End Sub
                Public Property PKEY As System.String
                    Get
                        Return Me.Get(CType(Me._container, ADRSSEEBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(CType(Me._container, ADRSSEEBERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As System.String
                    Get
                        Return Me.Get(CType(Me._container, ADRSSEEBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(CType(Me._container, ADRSSEEBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As System.Int32
                    Get
                        Return Me.Get(CType(Me._container, ADRSSEEBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As System.Int32)
                        Me.Set(CType(Me._container, ADRSSEEBERTable).IDXColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE is the column ADRSSEE_DESC reads and the ADRSSEE setter overwrites, and
                ''' the source of the view's ADRSSEEBER_VALUE column.
                ''' </summary>
                Public Property VALUE As System.String
                    Get
                        Return Me.Get(CType(Me._container, ADRSSEEBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(CType(Me._container, ADRSSEEBERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As System.String
                    Get
                        Return Me.Get(CType(Me._container, ADRSSEEBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(CType(Me._container, ADRSSEEBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As System.String
                    Get
                        Return Me.Get(CType(Me._container, ADRSSEEBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(CType(Me._container, ADRSSEEBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As System.String
                    Get
                        Return Me.Get(CType(Me._container, ADRSSEEBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(CType(Me._container, ADRSSEEBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB is what ADRSSEE returns and what its setter compares against before
                ''' writing; the view shows it under the display name ADRSSEEBER.
                ''' </summary>
                Public Property VALUEDB As System.String
                    Get
                        Return Me.Get(CType(Me._container, ADRSSEEBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(CType(Me._container, ADRSSEEBERTable).VALUEDBColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE1 is reset to Nothing by the parent row's ADRSSEE setter whenever VALUEDB
                ''' changes, and feeds the view's ADRSSEEBER_VALUE1 column.
                ''' </summary>
                Public Property VALUE1 As System.String
                    Get
                        Return Me.Get(CType(Me._container, ADRSSEEBERTable).VALUE1Column)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(CType(Me._container, ADRSSEEBERTable).VALUE1Column, value)
                    End Set
                End Property
            End Class
        End Class
        ''' <summary>
        ''' Child table for ADRSDATBER: the same layout as ADRSSEEBERTable without VALUE1, eight
        ''' columns in all.
        ''' </summary>
        Public Class ADRSDATBERTable
            Inherits ObroFen.Data.Specialized.ModelTable
            Public Readonly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public Readonly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public Readonly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public Readonly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public Readonly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public Readonly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public Readonly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public Readonly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            ''' <summary>
            ''' Parameterless constructor reached through Clone; it creates the same eight columns
            ''' as the constructor below but passes no parent table to the base class.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ADRSDATBER")
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")
                With PKEYColumn
                    .IsPKey = True
                End With
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Called from BV_ADRSSEEBERTable.CreateChildTables with the parent table, which is
            ''' handed on to the base constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_ADRSSEEBERTable)
                MyBase.New("ADRSDATBER", parentTable)
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")
                With PKEYColumn
                    .IsPKey = True
                End With
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New ADRSDATBERTable)
            End Function
            ''' <summary>
            ''' Adds the eight columns; there is no VALUE1 entry, matching the fields declared
            ''' above.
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
            ''' Same InitRow as the other tables; ADRSDATBER_Row replaces PKEY with a GUID after
            ''' this has run.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New ADRSDATBERRow(Me))
            End Function
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(ADRSDATBERRow)
                End Get
            End Property
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.View
                End Get
            End Property
            ''' <summary>
            ''' Typed row for ADRSDATBER; the parent row's ADRSDAT reads VALUEDB here and
            ''' ADRSDAT_DESC reads VALUE.
            ''' </summary>
            Public Class ADRSDATBERRow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(ByVal table As ADRSDATBERTable)
                    MyBase.New(table)
                End Sub
                Public Property PKEY As System.String
                    Get
                        Return Me.Get(CType(Me._container, ADRSDATBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(CType(Me._container, ADRSDATBERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As System.String
                    Get
                        Return Me.Get(CType(Me._container, ADRSDATBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(CType(Me._container, ADRSDATBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As System.Int32
                    Get
                        Return Me.Get(CType(Me._container, ADRSDATBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As System.Int32)
                        Me.Set(CType(Me._container, ADRSDATBERTable).IDXColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE is the source of the view's ADRSDATBER_VALUE column, shown under the
                ''' display name ADRSDATBER_DESC.
                ''' </summary>
                Public Property VALUE As System.String
                    Get
                        Return Me.Get(CType(Me._container, ADRSDATBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(CType(Me._container, ADRSDATBERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As System.String
                    Get
                        Return Me.Get(CType(Me._container, ADRSDATBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(CType(Me._container, ADRSDATBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As System.String
                    Get
                        Return Me.Get(CType(Me._container, ADRSDATBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(CType(Me._container, ADRSDATBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As System.String
                    Get
                        Return Me.Get(CType(Me._container, ADRSDATBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(CType(Me._container, ADRSDATBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB is compared and overwritten by the parent row's ADRSDAT setter, which
                ''' writes VALUE in the same step.
                ''' </summary>
                Public Property VALUEDB As System.String
                    Get
                        Return Me.Get(CType(Me._container, ADRSDATBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(CType(Me._container, ADRSDATBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class
        ''' <summary>
        ''' Child table for ADRSUIDBER, laid out exactly like ADRSDATBERTable with eight columns and
        ''' no VALUE1.
        ''' </summary>
        Public Class ADRSUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable
            Public Readonly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public Readonly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public Readonly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public Readonly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public Readonly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public Readonly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public Readonly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public Readonly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Protected Sub New()
                MyBase.New("ADRSUIDBER")
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")
                With PKEYColumn
                    .IsPKey = True
                End With
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Called from BV_ADRSSEEBERTable.CreateChildTables; the parent table is handed on to
            ''' the base constructor and the column setup matches the parameterless constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_ADRSSEEBERTable)
                MyBase.New("ADRSUIDBER", parentTable)
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")
                With PKEYColumn
                    .IsPKey = True
                End With
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New ADRSUIDBERTable)
            End Function
            ''' <summary>
            ''' Adds the eight columns in declaration order, the same order CreateColumns in the
            ''' view reads them in for this table.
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
            ''' Same InitRow as the other tables; ADRSUIDBER_Row replaces PKEY with a GUID
            ''' afterwards.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New ADRSUIDBERRow(Me))
            End Function
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(ADRSUIDBERRow)
                End Get
            End Property
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.View
                End Get
            End Property
            ''' <summary>
            ''' Typed row for ADRSUIDBER; the parent row's ADRSU reads VALUEDB here and ADRSU_DESC
            ''' reads VALUE.
            ''' </summary>
            Public Class ADRSUIDBERRow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(ByVal table As ADRSUIDBERTable)
                    MyBase.New(table)
                End Sub
                Public Property PKEY As System.String
                    Get
                        Return Me.Get(CType(Me._container, ADRSUIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(CType(Me._container, ADRSUIDBERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As System.String
                    Get
                        Return Me.Get(CType(Me._container, ADRSUIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(CType(Me._container, ADRSUIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As System.Int32
                    Get
                        Return Me.Get(CType(Me._container, ADRSUIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As System.Int32)
                        Me.Set(CType(Me._container, ADRSUIDBERTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE As System.String
                    Get
                        Return Me.Get(CType(Me._container, ADRSUIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(CType(Me._container, ADRSUIDBERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As System.String
                    Get
                        Return Me.Get(CType(Me._container, ADRSUIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(CType(Me._container, ADRSUIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As System.String
                    Get
                        Return Me.Get(CType(Me._container, ADRSUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(CType(Me._container, ADRSUIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As System.String
                    Get
                        Return Me.Get(CType(Me._container, ADRSUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(CType(Me._container, ADRSUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB is compared and overwritten by the parent row's ADRSU setter, and feeds
                ''' the view column displayed as ADRSUIDBER.
                ''' </summary>
                Public Property VALUEDB As System.String
                    Get
                        Return Me.Get(CType(Me._container, ADRSUIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(CType(Me._container, ADRSUIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class
        Partial Public Class BV_ADRSSEEBERRowView
            Inherits ObroFen.Data.ModelRowView
            ''' <summary>
            ''' Row view properties read and write through the column objects of the owning
            ''' BV_ADRSSEEBERView, casting _container on each call, so they throw
            ''' InvalidCastException if the row view belongs to another view type. The display names
            ''' swap the raw names: VALUE columns appear as the table name with _DESC, VALUEDB
            ''' columns under the bare table name.
            ''' </summary>
            <System.ComponentModel.DisplayName("ADRSSEEBER_DESC")>
            Public Property ADRSSEEBER_VALUE As System.String
                Get
                    Return Me.Get(CType(Me._container, BV_ADRSSEEBERView).ADRSSEEBER_VALUEColumn)
                End Get
                Set(ByVal value As System.String)
                    ' This setter calls Set on the view column directly; it has none of the change
                    ' test or paired writes found in the parent row's ADRSSEE setter.
                    Me.Set(CType(Me._container, BV_ADRSSEEBERView).ADRSSEEBER_VALUEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("ADRSSEEBER_VALUEFIC")>
            Public Property ADRSSEEBER_VALUEFIC As System.String
                Get
                    Return Me.Get(CType(Me._container, BV_ADRSSEEBERView).ADRSSEEBER_VALUEFICColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(CType(Me._container, BV_ADRSSEEBERView).ADRSSEEBER_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("ADRSSEEBER_VALUEQMODE")>
            Public Property ADRSSEEBER_VALUEQMODE As System.String
                Get
                    Return Me.Get(CType(Me._container, BV_ADRSSEEBERView).ADRSSEEBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(CType(Me._container, BV_ADRSSEEBERView).ADRSSEEBER_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("ADRSSEEBER_VALUEINFOCONDPARAM")>
            Public Property ADRSSEEBER_VALUEINFOCONDPARAM As System.String
                Get
                    Return Me.Get(CType(Me._container, BV_ADRSSEEBERView).ADRSSEEBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(CType(Me._container, BV_ADRSSEEBERView).ADRSSEEBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEDB is displayed under the plain name ADRSSEEBER, the same pairing the parent
            ''' row uses when ADRSSEE returns VALUEDB and ADRSSEE_DESC returns VALUE.
            ''' </summary>
            <System.ComponentModel.DisplayName("ADRSSEEBER")>
            Public Property ADRSSEEBER_VALUEDB As System.String
                Get
                    Return Me.Get(CType(Me._container, BV_ADRSSEEBERView).ADRSSEEBER_VALUEDBColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(CType(Me._container, BV_ADRSSEEBERView).ADRSSEEBER_VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The view exposes VALUE1 only for ADRSSEEBER; writing it here does not touch VALUEDB
            ''' or VALUE.
            ''' </summary>
            <System.ComponentModel.DisplayName("ADRSSEEBER_VALUE1")>
            Public Property ADRSSEEBER_VALUE1 As System.String
                Get
                    Return Me.Get(CType(Me._container, BV_ADRSSEEBERView).ADRSSEEBER_VALUE1Column)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(CType(Me._container, BV_ADRSSEEBERView).ADRSSEEBER_VALUE1Column, value)
                End Set
            End Property
            ''' <summary>
            ''' First ADRSDATBER property; the group repeats the ADRSSEEBER pattern with five
            ''' columns and no VALUE1.
            ''' </summary>
            <System.ComponentModel.DisplayName("ADRSDATBER_DESC")>
            Public Property ADRSDATBER_VALUE As System.String
                Get
                    Return Me.Get(CType(Me._container, BV_ADRSSEEBERView).ADRSDATBER_VALUEColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(CType(Me._container, BV_ADRSSEEBERView).ADRSDATBER_VALUEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("ADRSDATBER_VALUEFIC")>
            Public Property ADRSDATBER_VALUEFIC As System.String
                Get
                    Return Me.Get(CType(Me._container, BV_ADRSSEEBERView).ADRSDATBER_VALUEFICColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(CType(Me._container, BV_ADRSSEEBERView).ADRSDATBER_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("ADRSDATBER_VALUEQMODE")>
            Public Property ADRSDATBER_VALUEQMODE As System.String
                Get
                    Return Me.Get(CType(Me._container, BV_ADRSSEEBERView).ADRSDATBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(CType(Me._container, BV_ADRSSEEBERView).ADRSDATBER_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("ADRSDATBER_VALUEINFOCONDPARAM")>
            Public Property ADRSDATBER_VALUEINFOCONDPARAM As System.String
                Get
                    Return Me.Get(CType(Me._container, BV_ADRSSEEBERView).ADRSDATBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(CType(Me._container, BV_ADRSSEEBERView).ADRSDATBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Displayed as ADRSDATBER, matching how the parent row's ADRSDAT reads VALUEDB.
            ''' </summary>
            <System.ComponentModel.DisplayName("ADRSDATBER")>
            Public Property ADRSDATBER_VALUEDB As System.String
                Get
                    Return Me.Get(CType(Me._container, BV_ADRSSEEBERView).ADRSDATBER_VALUEDBColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(CType(Me._container, BV_ADRSSEEBERView).ADRSDATBER_VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' First ADRSUIDBER property; like the ADRSDATBER group, VALUE is shown with the _DESC
            ''' suffix.
            ''' </summary>
            <System.ComponentModel.DisplayName("ADRSUIDBER_DESC")>
            Public Property ADRSUIDBER_VALUE As System.String
                Get
                    Return Me.Get(CType(Me._container, BV_ADRSSEEBERView).ADRSUIDBER_VALUEColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(CType(Me._container, BV_ADRSSEEBERView).ADRSUIDBER_VALUEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("ADRSUIDBER_VALUEFIC")>
            Public Property ADRSUIDBER_VALUEFIC As System.String
                Get
                    Return Me.Get(CType(Me._container, BV_ADRSSEEBERView).ADRSUIDBER_VALUEFICColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(CType(Me._container, BV_ADRSSEEBERView).ADRSUIDBER_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("ADRSUIDBER_VALUEQMODE")>
            Public Property ADRSUIDBER_VALUEQMODE As System.String
                Get
                    Return Me.Get(CType(Me._container, BV_ADRSSEEBERView).ADRSUIDBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(CType(Me._container, BV_ADRSSEEBERView).ADRSUIDBER_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("ADRSUIDBER_VALUEINFOCONDPARAM")>
            Public Property ADRSUIDBER_VALUEINFOCONDPARAM As System.String
                Get
                    Return Me.Get(CType(Me._container, BV_ADRSSEEBERView).ADRSUIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(CType(Me._container, BV_ADRSSEEBERView).ADRSUIDBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Last view column, displayed as ADRSUIDBER; it reads the column CreateColumns added
            ''' last.
            ''' </summary>
            <System.ComponentModel.DisplayName("ADRSUIDBER")>
            Public Property ADRSUIDBER_VALUEDB As System.String
                Get
                    Return Me.Get(CType(Me._container, BV_ADRSSEEBERView).ADRSUIDBER_VALUEDBColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(CType(Me._container, BV_ADRSSEEBERView).ADRSUIDBER_VALUEDBColumn, value)
                End Set
            End Property
        End Class
    End Class
End Namespace
