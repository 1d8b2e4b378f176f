' Models a parent list table whose rows each reach rows in four child tables, BGANTEILBER,
' PZANTEILBER, KSTNRBER and BEMBER, and a view that flattens five value columns of each child into
' twenty columns of one view row. BV_BGANTEILBERTable builds its PKEY, REFPKEY and IDX columns,
' then creates the four child tables and links each one by a relation from its own PKEY to the
' child's REFPKEY. A BV_BGANTEILBERRow finds its child row by looking up its PKEY in the child's
' REFPKEY index, and adds a child row with a fresh 32-digit key when none matches, so even reading
' a value can add rows. BV_BGANTEILBERView wraps the child columns under prefixed names, and
' BV_BGANTEILBERRowView reads and writes them one column at a time, while the row class writes
' VALUEDB and VALUE together. Every child table is found only by the name passed to its
' constructor, so the names used in CreateChildTables, CreateRelation, CreateColumns and the row
' accessors must stay the same.
Namespace BaseTypes.P6.KOVE
    Partial Public Class BV_BGANTEILBERView
        Inherits Global.ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' The twenty view columns are declared here and assigned only in CreateColumns, so until
        ''' that override has run, these fields and the read-only properties that return them are
        ''' Nothing. They come in groups of five per child table, always in the order VALUE,
        ''' VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB. The two String type arguments are the
        ''' same for all twenty.
        ''' </summary>
        Protected _BGANTEILBER_VALUEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _BGANTEILBER_VALUEFICColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _BGANTEILBER_VALUEQMODEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _BGANTEILBER_VALUEINFOCONDPARAMColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _BGANTEILBER_VALUEDBColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' The PZANTEILBER group mirrors the BGANTEILBER group column for column. CreateColumns
        ''' fills it from the second child table it fetches.
        ''' </summary>
        Protected _PZANTEILBER_VALUEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _PZANTEILBER_VALUEFICColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _PZANTEILBER_VALUEQMODEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _PZANTEILBER_VALUEINFOCONDPARAMColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _PZANTEILBER_VALUEDBColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' The KSTNRBER group has the same five columns, filled from the third child table in
        ''' CreateColumns.
        ''' </summary>
        Protected _KSTNRBER_VALUEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _KSTNRBER_VALUEFICColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _KSTNRBER_VALUEQMODEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _KSTNRBER_VALUEINFOCONDPARAMColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _KSTNRBER_VALUEDBColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' The BEMBER group is the last five of the twenty, filled from the fourth child table.
        ''' </summary>
        Protected _BEMBER_VALUEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _BEMBER_VALUEFICColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _BEMBER_VALUEQMODEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _BEMBER_VALUEINFOCONDPARAMColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _BEMBER_VALUEDBColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' Builds a view over a whole BV_BGANTEILBERTable with no parent row. CreateView picks this
        ''' overload when it is called without a parent row. Every constructor overload hands the
        ''' base the same view name, "KOVE_BV_BGANTEILBER", so views made in different ways still
        ''' share one name.
        ''' </summary>
        Public Sub New(ByVal mt As BV_BGANTEILBERTable)
            MyBase.New("KOVE_BV_BGANTEILBER", mt)
        End Sub

        ''' <summary>
        ''' Builds a view tied to a KOVE row view through the given relation. The four parent-row
        ''' overloads differ only in the static type of the parent they accept, and each matches one
        ''' TypeOf branch in CreateView.
        ''' </summary>
        Public Sub New(ByVal parentRow As KOVEView.KOVERowView, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New("KOVE_BV_BGANTEILBER", parentRow, relation)
        End Sub
        ''' <summary>
        ''' Same as the overload above, but the parent is a plain KOVE table row rather than its row
        ''' view.
        ''' </summary>
        Public Sub New(ByVal parentRow As KOVEView.KOVETable.KOVERow, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New("KOVE_BV_BGANTEILBER", parentRow, relation)
        End Sub
        ''' <summary>
        ''' Accepts a row view of this same view as parent, so a view of these rows can be nested
        ''' under one of its own rows through the relation passed in.
        ''' </summary>
        Public Sub New(ByVal parentRow As BV_BGANTEILBERRowView, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New("KOVE_BV_BGANTEILBER", parentRow, relation)
        End Sub
        ''' <summary>
        ''' Row counterpart of the previous overload. The parent is a BV_BGANTEILBERRow taken
        ''' directly from the table instead of its row view.
        ''' </summary>
        Public Sub New(ByVal parentRow As BV_BGANTEILBERTable.BV_BGANTEILBERRow, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New("KOVE_BV_BGANTEILBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Builds the flattened column set. Each child table is fetched from _tables under the name
        ''' its constructor passed to the base. Each of its five value columns is then wrapped in a
        ''' view column named after the child table and the source column, holding a reference back
        ''' to that source column. A DirectCast throws InvalidCastException if a name maps to a
        ''' table of another type.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' ChildTable1 to ChildTable4 follow the order BGANTEILBER, PZANTEILBER, KSTNRBER,
            ' BEMBER. This is the order CreateChildTables builds them in and the order of the
            ' column groups below.
            Dim ChildTable1 As BGANTEILBERTable = DirectCast(_tables("BGANTEILBER"), BGANTEILBERTable)
            Dim ChildTable2 As PZANTEILBERTable = DirectCast(_tables("PZANTEILBER"), PZANTEILBERTable)
            Dim ChildTable3 As KSTNRBERTable = DirectCast(_tables("KSTNRBER"), KSTNRBERTable)
            Dim ChildTable4 As BEMBERTable = DirectCast(_tables("BEMBER"), BEMBERTable)
            ' Each pair of lines first assigns the backing field and then adds that same instance
            ' to Columns, so the property getter and the collection hold one object. The add order
            ' makes BGANTEILBER_VALUE the first view column and BEMBER_VALUEDB the twentieth.
            _BGANTEILBER_VALUEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("BGANTEILBER_VALUE", ChildTable1.VALUEColumn)
            Columns.Add(_BGANTEILBER_VALUEColumn)
            _BGANTEILBER_VALUEFICColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("BGANTEILBER_VALUEFIC", ChildTable1.VALUEFICColumn)
            Columns.Add(_BGANTEILBER_VALUEFICColumn)
            _BGANTEILBER_VALUEQMODEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("BGANTEILBER_VALUEQMODE", ChildTable1.VALUEQMODEColumn)
            Columns.Add(_BGANTEILBER_VALUEQMODEColumn)
            _BGANTEILBER_VALUEINFOCONDPARAMColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("BGANTEILBER_VALUEINFOCONDPARAM", ChildTable1.VALUEINFOCONDPARAMColumn)
            Columns.Add(_BGANTEILBER_VALUEINFOCONDPARAMColumn)
            ' VALUEDB is wrapped like the other four columns. The row class treats it as the value
            ' that its plain property returns, and the row view gives this view column the bare
            ' child name as its display name.
            _BGANTEILBER_VALUEDBColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("BGANTEILBER_VALUEDB", ChildTable1.VALUEDBColumn)
            Columns.Add(_BGANTEILBER_VALUEDBColumn)
            ' The second group takes its sources from ChildTable2. A column added to
            ' PZANTEILBERTable appears in the view only if it is wrapped and added here by hand,
            ' like these five.
            _PZANTEILBER_VALUEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("PZANTEILBER_VALUE", ChildTable2.VALUEColumn)
            Columns.Add(_PZANTEILBER_VALUEColumn)
            _PZANTEILBER_VALUEFICColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("PZANTEILBER_VALUEFIC", ChildTable2.VALUEFICColumn)
            Columns.Add(_PZANTEILBER_VALUEFICColumn)
            _PZANTEILBER_VALUEQMODEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("PZANTEILBER_VALUEQMODE", ChildTable2.VALUEQMODEColumn)
            Columns.Add(_PZANTEILBER_VALUEQMODEColumn)
            _PZANTEILBER_VALUEINFOCONDPARAMColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("PZANTEILBER_VALUEINFOCONDPARAM", ChildTable2.VALUEINFOCONDPARAMColumn)
            Columns.Add(_PZANTEILBER_VALUEINFOCONDPARAMColumn)
            _PZANTEILBER_VALUEDBColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("PZANTEILBER_VALUEDB", ChildTable2.VALUEDBColumn)
            Columns.Add(_PZANTEILBER_VALUEDBColumn)
            ' The KSTNRBER group becomes view columns eleven to fifteen, with sources from
            ' ChildTable3.
            _KSTNRBER_VALUEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("KSTNRBER_VALUE", ChildTable3.VALUEColumn)
            Columns.Add(_KSTNRBER_VALUEColumn)
            _KSTNRBER_VALUEFICColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("KSTNRBER_VALUEFIC", ChildTable3.VALUEFICColumn)
            Columns.Add(_KSTNRBER_VALUEFICColumn)
            _KSTNRBER_VALUEQMODEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("KSTNRBER_VALUEQMODE", ChildTable3.VALUEQMODEColumn)
            Columns.Add(_KSTNRBER_VALUEQMODEColumn)
            _KSTNRBER_VALUEINFOCONDPARAMColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("KSTNRBER_VALUEINFOCONDPARAM", ChildTable3.VALUEINFOCONDPARAMColumn)
            Columns.Add(_KSTNRBER_VALUEINFOCONDPARAMColumn)
            _KSTNRBER_VALUEDBColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("KSTNRBER_VALUEDB", ChildTable3.VALUEDBColumn)
            Columns.Add(_KSTNRBER_VALUEDBColumn)
            ' The BEMBER group becomes view columns sixteen to twenty, with sources from
            ' ChildTable4. It closes the column set.
            _BEMBER_VALUEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("BEMBER_VALUE", ChildTable4.VALUEColumn)
            Columns.Add(_BEMBER_VALUEColumn)
            _BEMBER_VALUEFICColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("BEMBER_VALUEFIC", ChildTable4.VALUEFICColumn)
            Columns.Add(_BEMBER_VALUEFICColumn)
            _BEMBER_VALUEQMODEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("BEMBER_VALUEQMODE", ChildTable4.VALUEQMODEColumn)
            Columns.Add(_BEMBER_VALUEQMODEColumn)
            _BEMBER_VALUEINFOCONDPARAMColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("BEMBER_VALUEINFOCONDPARAM", ChildTable4.VALUEINFOCONDPARAMColumn)
            Columns.Add(_BEMBER_VALUEINFOCONDPARAMColumn)
            _BEMBER_VALUEDBColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("BEMBER_VALUEDB", ChildTable4.VALUEDBColumn)
            Columns.Add(_BEMBER_VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' The twenty read-only properties that follow return the fields set in CreateColumns. They
        ''' are what BV_BGANTEILBERRowView uses to read and write. None of them builds, checks or
        ''' caches anything, so before CreateColumns has run they return Nothing.
        ''' </summary>
        Public ReadOnly Property BGANTEILBER_VALUEColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _BGANTEILBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property BGANTEILBER_VALUEFICColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _BGANTEILBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property BGANTEILBER_VALUEQMODEColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _BGANTEILBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property BGANTEILBER_VALUEINFOCONDPARAMColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _BGANTEILBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property BGANTEILBER_VALUEDBColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _BGANTEILBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' The PZANTEILBER accessors return view columns six to ten, in the same VALUE-to-VALUEDB
        ''' order.
        ''' </summary>
        Public ReadOnly Property PZANTEILBER_VALUEColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _PZANTEILBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property PZANTEILBER_VALUEFICColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _PZANTEILBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property PZANTEILBER_VALUEQMODEColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _PZANTEILBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property PZANTEILBER_VALUEINFOCONDPARAMColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _PZANTEILBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property PZANTEILBER_VALUEDBColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _PZANTEILBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' The KSTNRBER accessors return view columns eleven to fifteen.
        ''' </summary>
        Public ReadOnly Property KSTNRBER_VALUEColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KSTNRBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property KSTNRBER_VALUEFICColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KSTNRBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property KSTNRBER_VALUEQMODEColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KSTNRBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property KSTNRBER_VALUEINFOCONDPARAMColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KSTNRBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property KSTNRBER_VALUEDBColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KSTNRBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' The BEMBER accessors return the last five view columns.
        ''' </summary>
        Public ReadOnly Property BEMBER_VALUEColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _BEMBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property BEMBER_VALUEFICColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _BEMBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property BEMBER_VALUEQMODEColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _BEMBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property BEMBER_VALUEINFOCONDPARAMColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _BEMBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property BEMBER_VALUEDBColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _BEMBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps an inner table row in a row view bound to this view. The DirectCast throws
        ''' InvalidCastException when the inner row is not a BV_BGANTEILBERRow, so only rows made by
        ''' BV_BGANTEILBERTable.NewRow can pass through here.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As Global.ObroFen.Data.ModelRowBase) As Global.ObroFen.Data.ModelRowBase
            Return New BV_BGANTEILBERRowView(Me, DirectCast(innerRow, BV_BGANTEILBERTable.BV_BGANTEILBERRow))
        End Function

        ''' <summary>
        ''' Reports the type that NewRow produces, so this property and NewRow have to change
        ''' together.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BV_BGANTEILBERRowView)
            End Get
        End Property


        ''' <summary>
        ''' Parent table of the structure. It carries the three key columns and reports itself as a
        ''' List. When it is built with a KOVE parent, it also owns the four child tables and the
        ''' relations to them.
        ''' </summary>
        Public Class BV_BGANTEILBERTable
            Inherits Global.ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is the row key, and every child row stores it in REFPKEY. In this file, REFPKEY
            ''' and IDX are only declared, added to Columns and exposed through row properties.
            ''' </summary>
            Public ReadOnly PKEYColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Integer)

            ''' <summary>
            ''' Bare constructor used by Clone. It builds the same three columns but creates no
            ''' child tables and no relations. Anything of that kind on a cloned table has to come
            ''' from InitClone.
            ''' </summary>
            Protected Sub New()
                MyBase.New("BV_BGANTEILBER")
                PKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                ' The key flag is set on PKEY before AddColumns puts the column into the
                ' collection, so the column is already marked when it is added.
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                ' The string columns get Nothing as their second constructor argument and IDX gets
                ' 0. Every column in the file gets an empty ModelColumnFilter array.
                IDXColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New Global.ObroFen.Data.ModelColumnFilter() {})
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Full constructor, used when the table sits under a KOVE table. The steps run in a
            ''' fixed order. Columns come first because CreateRelation looks up "PKEY" by name in
            ''' Columns. The child tables come next because each relation looks up a child's REFPKEY
            ''' column by table name. The relations follow, and InitClass runs last, after the
            ''' structure is complete.
            ''' </summary>
            Public Sub New(ByVal parentTable As KOVEView.KOVETable)
                MyBase.New("BV_BGANTEILBER", parentTable)
                PKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                IDXColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New Global.ObroFen.Data.ModelColumnFilter() {})
                AddColumns()
                ' Without this call, the Column("BGANTEILBER", "REFPKEY") lookups below would have
                ' no child tables to resolve against.
                CreateChildTables()
                ' Each relation runs from this table's PKEY to a child's REFPKEY. That is the same
                ' pairing the row accessors use when they search a child's REFPKEY index with a
                ' parent's PKEY. All four relations pass the same final True.
                CreateRelation("BV_BGANTEILBER_BGANTEILBER", Columns.Column("PKEY"), Column("BGANTEILBER", "REFPKEY"), True)
                CreateRelation("BV_BGANTEILBER_PZANTEILBER", Columns.Column("PKEY"), Column("PZANTEILBER", "REFPKEY"), True)
                CreateRelation("BV_BGANTEILBER_KSTNRBER", Columns.Column("PKEY"), Column("KSTNRBER", "REFPKEY"), True)
                ' The fourth relation completes the set. One relation exists per child table
                ' created in CreateChildTables, and a child table added there needs its own
                ' relation here.
                CreateRelation("BV_BGANTEILBER_BEMBER", Columns.Column("PKEY"), Column("BEMBER", "REFPKEY"), True)
                InitClass()
            End Sub

            ''' <summary>
            ''' Makes the copy through the protected bare constructor and lets the base InitClone
            ''' fill it in. Rows the clone creates through NewRow are BV_BGANTEILBERRow objects
            ''' bound to a BV_BGANTEILBERTable, which is what the casts in the row properties
            ''' require.
            ''' </summary>
            Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
                Return MyBase.InitClone(New BV_BGANTEILBERTable())
            End Function

            ''' <summary>
            ''' Fixes the column order as PKEY, REFPKEY, IDX. Both constructors call it before
            ''' anything looks a column up by name.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
            End Sub

            ''' <summary>
            ''' The method is Overridable, and because it is called from the constructor, a subclass
            ''' override runs before the subclass's own constructor body. The relations created
            ''' right after it still expect tables named BGANTEILBER, PZANTEILBER, KSTNRBER and
            ''' BEMBER, and so do CreateColumns and the row accessors.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                ' Each child table gets Me as its parent and is then dropped with the local
                ' variable. Later code reaches it only by name: CreateRelation through Column, the
                ' view through _tables, and the row through GetSafeChildTableProperties.
                Dim childTable1 As BGANTEILBERTable = New BGANTEILBERTable(Me)
                Dim childTable2 As PZANTEILBERTable = New PZANTEILBERTable(Me)
                Dim childTable3 As KSTNRBERTable = New KSTNRBERTable(Me)
                Dim childTable4 As BEMBERTable = New BEMBERTable(Me)
            End Sub

            ''' <summary>
            ''' Chooses the view constructor from the runtime type of parentRow. Nothing gives an
            ''' unparented view over this table and ignores parentRelation. Each of the four known
            ''' row and row-view types gives a view tied to that parent through parentRelation.
            ''' Every CType here comes right after a matching TypeOf test, so none of these
            ''' conversions can fail.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As Global.ObroFen.Data.ModelRelation, ByVal parentRow As Global.ObroFen.Data.ModelRowBase) As Global.ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New BV_BGANTEILBERView(Me)
                ElseIf TypeOf parentRow Is KOVEView.KOVERowView Then
                    Return New BV_BGANTEILBERView(CType(parentRow, KOVEView.KOVERowView), parentRelation)
                ElseIf TypeOf parentRow Is KOVEView.KOVETable.KOVERow Then
                    Return New BV_BGANTEILBERView(CType(parentRow, KOVEView.KOVETable.KOVERow), parentRelation)
                ElseIf TypeOf parentRow Is BV_BGANTEILBERRowView Then
                    Return New BV_BGANTEILBERView(CType(parentRow, BV_BGANTEILBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is BV_BGANTEILBERTable.BV_BGANTEILBERRow Then
                    Return New BV_BGANTEILBERView(CType(parentRow, BV_BGANTEILBERTable.BV_BGANTEILBERRow), parentRelation)
                Else
                    ' Rows of any other type, including rows of the four child tables, match no
                    ' branch above and are passed to the base implementation unchanged.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' NewRow calls this before handing a row out. It stores the row's RowIdentifier in the
            ''' primary key column, so every new row starts with a key without the caller assigning
            ''' one. For the child rows made in the accessors below, that key is replaced by a Guid
            ''' right afterwards.
            ''' </summary>
            Protected Overrides Function InitRow(result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                return result
            End Function

            ''' <summary>
            ''' Builds a BV_BGANTEILBERRow bound to this table and runs InitRow on it. NewRow itself
            ''' never calls AddRow, so the row belongs to the table only once a caller adds it, as
            ''' the child accessors do for their rows.
            ''' </summary>
            Public Overrides Function NewRow() As Global.ObroFen.Data.ModelRowBase
                return InitRow(new BV_BGANTEILBERRow(Me))
            End Function

            ''' <summary>
            ''' Reports the typed row class that NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(BV_BGANTEILBERRow)
                End Get
            End Property

            ''' <summary>
            ''' The parent reports List, while the four child tables report Field. This is the only
            ''' difference in kind that the tables here declare.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As Global.PatConstants.enumTableKind
                Get
                    Return Global.PatConstants.enumTableKind.List
                End Get
            End Property

            ''' <summary>
            ''' Typed row of the parent table. The key properties read and write through the column
            ''' fields of its container table. For each child table, the row offers a get-or-create
            ''' accessor, a value property built on it that reads VALUEDB, and a _DESC property that
            ''' reads VALUE.
            ''' </summary>
            Public Class BV_BGANTEILBERRow
                Inherits Global.ObroFen.Data.ModelRow

                Public Sub New(ByVal table As BV_BGANTEILBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Every typed property casts _container to BV_BGANTEILBERTable, so a row of this
                ''' class must belong to a table of that type, or DirectCast throws
                ''' InvalidCastException.
                ''' </summary>
                Public Property [PKEY]() As String
                    Get
                        Return [Get](DirectCast(_container, BV_BGANTEILBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BV_BGANTEILBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' REFPKEY of a parent row is a plain read and write. No code in this file uses it
                ''' for a lookup.
                ''' </summary>
                Public Property [REFPKEY]() As String
                    Get
                        Return [Get](DirectCast(_container, BV_BGANTEILBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BV_BGANTEILBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is the only Integer column. The getter returns whatever [Get] yields for
                ''' that column, whose constructor argument was 0.
                ''' </summary>
                Public Property [IDX]() As Integer
                    Get
                        Return [Get](DirectCast(_container, BV_BGANTEILBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](DirectCast(_container, BV_BGANTEILBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Get-or-create accessor for this row's BGANTEILBER child. It looks up this row's
                ''' PKEY in the child table's REFPKEY index and returns the first match if there is
                ''' one. Otherwise it makes a new child row with a fresh key and REFPKEY set to this
                ''' PKEY, adds that row to the child table and returns it. Reading this property can
                ''' therefore add data, and so can every property below built on it.
                ''' </summary>
                Public ReadOnly Property [BGANTEILBER_Row]() As BGANTEILBERTable.BGANTEILBERRow
                    Get
                        ' The child table is fetched by name. DirectCast throws if something other
                        ' than a BGANTEILBERTable is stored under "BGANTEILBER".
                        Dim ChildTable1 As BGANTEILBERTable = DirectCast(GetSafeChildTableProperties("BGANTEILBER"), BGANTEILBERTable)
                        ' The index is requested for the single column REFPKEY and queried with
                        ' this row's PKEY. For a parent whose PKEY is "P1", only child rows whose
                        ' REFPKEY is "P1" come back.
                        Dim oResult As Global.ObroFen.Data.Collections.ModelRowCollection = ChildTable1.IndexContainer.GetIndex(New Global.ObroFen.Data.ModelColumn() {ChildTable1.REFPKEYColumn}).Rows(Me.PKEY)
                        ' A count of 0 means no child exists yet. With two or more matches only
                        ' oResult(0) is returned, so the row a caller sees depends on the order
                        ' the index yields them in.
                        If oResult.Count<> 0 Then Return CType(oResult(0), BGANTEILBERTable.BGANTEILBERRow)

                        ' NewRow runs BGANTEILBERTable.InitRow, which puts the RowIdentifier into
                        ' the child's primary key column. The next line replaces that value.
                        Dim newRow As BGANTEILBERTable.BGANTEILBERRow = CType(ChildTable1.NewRow(), BGANTEILBERTable.BGANTEILBERRow)
                        ' Guid format "N" yields 32 hexadecimal digits without hyphens, so the
                        ' child's key does not depend on its RowIdentifier.
                        newRow.PKEY = System.Guid.NewGuid.ToString("N")
                        ' Links the child to this row. The lookup above searches exactly this
                        ' value, so later reads find this child instead of adding another.
                        newRow.REFPKEY = Me.PKEY
                        ' The row is added before it is returned, so the caller always gets a
                        ' child that is already in the table.
                        ChildTable1.AddRow(newRow)
                        Return newRow

                    End Get
                End Property

                ''' <summary>
                ''' Value of the BGANTEILBER child, read from VALUEDB. Both the getter and the
                ''' setter go through BGANTEILBER_Row, so the first access on a row with no child
                ''' adds one.
                ''' </summary>
                Public Property BGANTEIL() As String
                    Get
                        Return BGANTEILBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim ChildRow As BGANTEILBERTable.BGANTEILBERRow = BGANTEILBER_Row
                        ' The child row is written only when Compare.String reports a difference
                        ' from VALUEDB. For example, with VALUEDB "A" and VALUE "Alpha", setting
                        ' "A" leaves both unchanged. Setting "B" makes VALUEDB and VALUE both "B",
                        ' so the separate text in VALUE is lost.
                        If Not Global.ObroFen.Common.CommonFunctions.Compare.String(ChildRow.VALUEDB, value) Then
                            ' VALUEDB is written before VALUE, and both get the same string. After
                            ' a change through this setter, BGANTEIL_DESC returns the same text as
                            ' BGANTEIL.
                            ChildRow.VALUEDB = value
                            ChildRow.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE of the same child row, while BGANTEIL reads VALUEDB. The two differ
                ''' only when VALUE was written by a path other than the BGANTEIL setter, such as
                ''' the row view or the child row directly.
                ''' </summary>
                Public ReadOnly Property BGANTEIL_DESC() As String
                    Get
                        Return BGANTEILBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same get-or-create lookup as BGANTEILBER_Row, but against PZANTEILBERTable. It
                ''' returns the first child row whose REFPKEY equals this PKEY, or a new one that is
                ''' added with a 32-digit Guid key.
                ''' </summary>
                Public ReadOnly Property [PZANTEILBER_Row]() As PZANTEILBERTable.PZANTEILBERRow
                    Get
                        Dim ChildTable2 As PZANTEILBERTable = DirectCast(GetSafeChildTableProperties("PZANTEILBER"), PZANTEILBERTable)
                        Dim oResult As Global.ObroFen.Data.Collections.ModelRowCollection = ChildTable2.IndexContainer.GetIndex(New Global.ObroFen.Data.ModelColumn() {ChildTable2.REFPKEYColumn}).Rows(Me.PKEY)
                        ' When several PZANTEILBER rows share this REFPKEY, only the first is ever
                        ' seen through this accessor.
                        If oResult.Count<> 0 Then Return CType(oResult(0), PZANTEILBERTable.PZANTEILBERRow)

                        Dim newRow As PZANTEILBERTable.PZANTEILBERRow = CType(ChildTable2.NewRow(), PZANTEILBERTable.PZANTEILBERRow)
                        newRow.PKEY = System.Guid.NewGuid.ToString("N")
                        newRow.REFPKEY = Me.PKEY
                        ' As with BGANTEILBER, the new child is added before it is returned, so a
                        ' plain read of PZANTEIL leaves a row in the child table.
                        ChildTable2.AddRow(newRow)
                        Return newRow

                    End Get
                End Property

                ''' <summary>
                ''' Value of the PZANTEILBER child, read from VALUEDB. The setter writes VALUEDB and
                ''' VALUE together, and only when the new string differs from VALUEDB.
                ''' </summary>
                Public Property PZANTEIL() As String
                    Get
                        Return PZANTEILBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim ChildRow As PZANTEILBERTable.PZANTEILBERRow = PZANTEILBER_Row
                        ' Comparing against VALUEDB alone means a value equal to VALUEDB never
                        ' resets a different VALUE on this child.
                        If Not Global.ObroFen.Common.CommonFunctions.Compare.String(ChildRow.VALUEDB, value) Then
                            ChildRow.VALUEDB = value
                            ChildRow.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE of the PZANTEILBER child row, creating that row first if it does
                ''' not exist yet.
                ''' </summary>
                Public ReadOnly Property PZANTEIL_DESC() As String
                    Get
                        Return PZANTEILBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Get-or-create accessor for the KSTNRBER child. It uses the same REFPKEY index
                ''' lookup with this row's PKEY and the same fallback that adds a row keyed by a new
                ''' Guid.
                ''' </summary>
                Public ReadOnly Property [KSTNRBER_Row]() As KSTNRBERTable.KSTNRBERRow
                    Get
                        Dim ChildTable3 As KSTNRBERTable = DirectCast(GetSafeChildTableProperties("KSTNRBER"), KSTNRBERTable)
                        Dim oResult As Global.ObroFen.Data.Collections.ModelRowCollection = ChildTable3.IndexContainer.GetIndex(New Global.ObroFen.Data.ModelColumn() {ChildTable3.REFPKEYColumn}).Rows(Me.PKEY)
                        If oResult.Count<> 0 Then Return CType(oResult(0), KSTNRBERTable.KSTNRBERRow)

                        Dim newRow As KSTNRBERTable.KSTNRBERRow = CType(ChildTable3.NewRow(), KSTNRBERTable.KSTNRBERRow)
                        newRow.PKEY = System.Guid.NewGuid.ToString("N")
                        newRow.REFPKEY = Me.PKEY
                        ChildTable3.AddRow(newRow)
                        ' The returned row is already in KSTNRBERTable, with REFPKEY set to this
                        ' PKEY.
                        Return newRow

                    End Get
                End Property

                ''' <summary>
                ''' Value of the KSTNRBER child, read from VALUEDB. Setting a string that
                ''' Compare.String finds different copies it into both VALUEDB and VALUE.
                ''' </summary>
                Public Property KSTNR() As String
                    Get
                        Return KSTNRBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim ChildRow As KSTNRBERTable.KSTNRBERRow = KSTNRBER_Row
                        If Not Global.ObroFen.Common.CommonFunctions.Compare.String(ChildRow.VALUEDB, value) Then
                            ChildRow.VALUEDB = value
                            ChildRow.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE of the KSTNRBER child. It equals KSTNR after any change made
                ''' through the KSTNR setter.
                ''' </summary>
                Public ReadOnly Property KSTNR_DESC() As String
                    Get
                        Return KSTNRBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Get-or-create accessor for the fourth child, BEMBER. It follows the same pattern
                ''' as the three accessors above, so a change to the lookup or to the key format has
                ''' to be made in all four.
                ''' </summary>
                Public ReadOnly Property [BEMBER_Row]() As BEMBERTable.BEMBERRow
                    Get
                        Dim ChildTable4 As BEMBERTable = DirectCast(GetSafeChildTableProperties("BEMBER"), BEMBERTable)
                        Dim oResult As Global.ObroFen.Data.Collections.ModelRowCollection = ChildTable4.IndexContainer.GetIndex(New Global.ObroFen.Data.ModelColumn() {ChildTable4.REFPKEYColumn}).Rows(Me.PKEY)
                        If oResult.Count<> 0 Then Return CType(oResult(0), BEMBERTable.BEMBERRow)

                        Dim newRow As BEMBERTable.BEMBERRow = CType(ChildTable4.NewRow(), BEMBERTable.BEMBERRow)
                        newRow.PKEY = System.Guid.NewGuid.ToString("N")
                        newRow.REFPKEY = Me.PKEY
                        ChildTable4.AddRow(newRow)
                        ' As with the other accessors, reading this property on a row with no
                        ' BEMBER child leaves a new child row in BEMBERTable.
                        Return newRow

                    End Get
                End Property

                ''' <summary>
                ''' Value of the BEMBER child, read from VALUEDB. The setter copies a changed value
                ''' into both VALUEDB and VALUE.
                ''' </summary>
                Public Property BEM() As String
                    Get
                        Return BEMBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim ChildRow As BEMBERTable.BEMBERRow = BEMBER_Row
                        If Not Global.ObroFen.Common.CommonFunctions.Compare.String(ChildRow.VALUEDB, value) Then
                            ChildRow.VALUEDB = value
                            ChildRow.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE of the BEMBER child row, adding the row first when none exists.
                ''' </summary>
                Public ReadOnly Property BEM_DESC() As String
                    Get
                        Return BEMBER_Row.VALUE
                    End Get
                End Property

            End Class

        End Class

        ''' <summary>
        ''' First child table, named BGANTEILBER. Its rows point to a parent row through REFPKEY and
        ''' carry the five value columns that the view flattens.
        ''' </summary>
        Public Class BGANTEILBERTable
            Inherits Global.ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Besides the three key columns shared with the parent table, the child adds VALUE,
            ''' VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB. CreateColumns reads each of
            ''' these fields directly.
            ''' </summary>
            Public ReadOnly PKEYColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)

            ''' <summary>
            ''' Bare constructor used by Clone. It builds the same eight columns as the
            ''' parent-taking constructor but passes no parent table to the base.
            ''' </summary>
            Protected Sub New()
                MyBase.New("BGANTEILBER")
                PKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                IDXColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New Global.ObroFen.Data.ModelColumnFilter() {})
                VALUEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                VALUEFICColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                VALUEQMODEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                VALUEINFOCONDPARAMColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                VALUEDBColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Called from the parent's CreateChildTables. It passes the name "BGANTEILBER" and the
            ''' parent to the base, and every lookup of this table in the file uses that name.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_BGANTEILBERTable)
                MyBase.New("BGANTEILBER", parentTable)
                PKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                IDXColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New Global.ObroFen.Data.ModelColumnFilter() {})
                VALUEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                VALUEFICColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                VALUEQMODEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                VALUEINFOCONDPARAMColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                VALUEDBColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                ' Unlike the parent table, this constructor creates no child tables and no
                ' relations, so nothing in the file hangs below a BGANTEILBER row.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The clone is made from the bare constructor and filled in by InitClone. It keeps the
            ''' BGANTEILBERTable type that the row properties cast to.
            ''' </summary>
            Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
                Return MyBase.InitClone(New BGANTEILBERTable())
            End Function

            ''' <summary>
            ''' Column order is the three key columns, then the five value columns in the order
            ''' CreateColumns wraps them.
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
            ''' Puts each new row's RowIdentifier into the primary key column. The parent accessor
            ''' then replaces that value with a Guid string on the rows it creates.
            ''' </summary>
            Protected Overrides Function InitRow(result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                return result
            End Function

            ''' <summary>
            ''' Makes a typed BGANTEILBERRow bound to this table and initialises its key. Adding the
            ''' row to the table is left to the caller.
            ''' </summary>
            Public Overrides Function NewRow() As Global.ObroFen.Data.ModelRowBase
                return InitRow(new BGANTEILBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(BGANTEILBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Field kind, which all four child tables report. It sets them apart from the List
            ''' parent.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As Global.PatConstants.enumTableKind
                Get
                    Return Global.PatConstants.enumTableKind.Field
                End Get
            End Property

            ''' <summary>
            ''' Typed row of the BGANTEILBER table. It has a plain getter and setter for each of the
            ''' eight columns, with no lookups of its own. The parent row's accessors create and
            ''' change these rows.
            ''' </summary>
            Public Class BGANTEILBERRow
                Inherits Global.ObroFen.Data.ModelRow

                Public Sub New(ByVal table As BGANTEILBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' A child made by the parent's accessor carries a 32-digit Guid string here, which
                ''' replaced the RowIdentifier that InitRow stored.
                ''' </summary>
                Public Property [PKEY]() As String
                    Get
                        Return [Get](DirectCast(_container, BGANTEILBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BGANTEILBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The parent accessor searches this column for its own PKEY, so this value decides
                ''' which parent row the child is found under.
                ''' </summary>
                Public Property [REFPKEY]() As String
                    Get
                        Return [Get](DirectCast(_container, BGANTEILBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BGANTEILBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property [IDX]() As Integer
                    Get
                        Return [Get](DirectCast(_container, BGANTEILBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](DirectCast(_container, BGANTEILBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Read by the parent's BGANTEIL_DESC property. The parent's BGANTEIL setter
                ''' overwrites it whenever it changes VALUEDB.
                ''' </summary>
                Public Property [VALUE]() As String
                    Get
                        Return [Get](DirectCast(_container, BGANTEILBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BGANTEILBERTable).VALUEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' No property of the parent row class reads VALUEFIC. In this file it is reached
                ''' only through this property and the BGANTEILBER_VALUEFIC view column.
                ''' </summary>
                Public Property [VALUEFIC]() As String
                    Get
                        Return [Get](DirectCast(_container, BGANTEILBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BGANTEILBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Like VALUEFIC, VALUEQMODE is exposed here and as a view column, but the parent
                ''' row class never touches it.
                ''' </summary>
                Public Property [VALUEQMODE]() As String
                    Get
                        Return [Get](DirectCast(_container, BGANTEILBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BGANTEILBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEINFOCONDPARAM is another column that only this property and the view column
                ''' reach.
                ''' </summary>
                Public Property [VALUEINFOCONDPARAM]() As String
                    Get
                        Return [Get](DirectCast(_container, BGANTEILBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BGANTEILBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Read by the parent's BGANTEIL property. The BGANTEIL setter compares new values
                ''' against it before writing anything.
                ''' </summary>
                Public Property [VALUEDB]() As String
                    Get
                        Return [Get](DirectCast(_container, BGANTEILBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BGANTEILBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Second child table, named PZANTEILBER. It matches BGANTEILBERTable in everything but its
        ''' name, so a change to the column layout has to be repeated in all four child tables and
        ''' in CreateColumns.
        ''' </summary>
        Public Class PZANTEILBERTable
            Inherits Global.ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Same eight columns as BGANTEILBERTable. CreateColumns reads the five value fields to
            ''' build view columns six to ten.
            ''' </summary>
            Public ReadOnly PKEYColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)

            ''' <summary>
            ''' Bare constructor reached only through Clone. It passes no parent to the base.
            ''' </summary>
            Protected Sub New()
                MyBase.New("PZANTEILBER")
                PKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                IDXColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New Global.ObroFen.Data.ModelColumnFilter() {})
                VALUEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                VALUEFICColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                VALUEQMODEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                VALUEINFOCONDPARAMColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                VALUEDBColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Called by the parent's CreateChildTables. "PZANTEILBER" is the name the relation,
            ''' the view and the row accessor all use to find this table.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_BGANTEILBERTable)
                MyBase.New("PZANTEILBER", parentTable)
                PKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                IDXColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New Global.ObroFen.Data.ModelColumnFilter() {})
                VALUEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                VALUEFICColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                VALUEQMODEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                VALUEINFOCONDPARAMColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                VALUEDBColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
                ' Clone starts from the bare constructor, so the copy is typed as
                ' PZANTEILBERTable.
                Return MyBase.InitClone(New PZANTEILBERTable())
            End Function

            ''' <summary>
            ''' The add order matches the other child tables: key columns first, VALUEDB last.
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
            ''' Stores the RowIdentifier as the initial key. PZANTEILBER_Row overwrites it with a
            ''' Guid on rows it creates.
            ''' </summary>
            Protected Overrides Function InitRow(result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                return result
            End Function

            ''' <summary>
            ''' Returns an initialised PZANTEILBERRow that is not yet in the table. The accessor in
            ''' the parent row adds it.
            ''' </summary>
            Public Overrides Function NewRow() As Global.ObroFen.Data.ModelRowBase
                return InitRow(new PZANTEILBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(PZANTEILBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Reports Field, like the other child tables.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As Global.PatConstants.enumTableKind
                Get
                    Return Global.PatConstants.enumTableKind.Field
                End Get
            End Property

            ''' <summary>
            ''' Typed row of the PZANTEILBER table, with plain getters and setters for all eight
            ''' columns.
            ''' </summary>
            Public Class PZANTEILBERRow
                Inherits Global.ObroFen.Data.ModelRow

                Public Sub New(ByVal table As PZANTEILBERTable)
                    MyBase.New(table)
                End Sub

                Public Property [PKEY]() As String
                    Get
                        Return [Get](DirectCast(_container, PZANTEILBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, PZANTEILBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The value that PZANTEILBER_Row searches for. A row whose REFPKEY equals a
                ''' parent's PKEY is what that parent sees as its PZANTEILBER child.
                ''' </summary>
                Public Property [REFPKEY]() As String
                    Get
                        Return [Get](DirectCast(_container, PZANTEILBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, PZANTEILBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property [IDX]() As Integer
                    Get
                        Return [Get](DirectCast(_container, PZANTEILBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](DirectCast(_container, PZANTEILBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Read by PZANTEIL_DESC, and replaced together with VALUEDB by the PZANTEIL
                ''' setter.
                ''' </summary>
                Public Property [VALUE]() As String
                    Get
                        Return [Get](DirectCast(_container, PZANTEILBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, PZANTEILBERTable).VALUEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM of this table are reached only
                ''' through these properties and the PZANTEILBER view columns.
                ''' </summary>
                Public Property [VALUEFIC]() As String
                    Get
                        Return [Get](DirectCast(_container, PZANTEILBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, PZANTEILBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property [VALUEQMODE]() As String
                    Get
                        Return [Get](DirectCast(_container, PZANTEILBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, PZANTEILBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property [VALUEINFOCONDPARAM]() As String
                    Get
                        Return [Get](DirectCast(_container, PZANTEILBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, PZANTEILBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' PZANTEIL reads this column, and the PZANTEIL setter compares new values with it.
                ''' </summary>
                Public Property [VALUEDB]() As String
                    Get
                        Return [Get](DirectCast(_container, PZANTEILBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, PZANTEILBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Third child table, named KSTNRBER. It has the same layout and behaviour as the other
        ''' child tables and differs only in name.
        ''' </summary>
        Public Class KSTNRBERTable
            Inherits Global.ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' CreateColumns wraps the five value columns declared here into view columns eleven to
            ''' fifteen.
            ''' </summary>
            Public ReadOnly PKEYColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)

            ''' <summary>
            ''' Bare constructor for Clone, with no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("KSTNRBER")
                PKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                IDXColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New Global.ObroFen.Data.ModelColumnFilter() {})
                VALUEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                VALUEFICColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                VALUEQMODEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                VALUEINFOCONDPARAMColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                VALUEDBColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Called by the parent's CreateChildTables. The name "KSTNRBER" must match the name
            ''' used in CreateRelation, CreateColumns and KSTNRBER_Row.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_BGANTEILBERTable)
                MyBase.New("KSTNRBER", parentTable)
                PKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                IDXColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New Global.ObroFen.Data.ModelColumnFilter() {})
                VALUEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                VALUEFICColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                VALUEQMODEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                VALUEINFOCONDPARAMColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                VALUEDBColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
                ' The copy is built by the bare constructor and completed by InitClone.
                Return MyBase.InitClone(New KSTNRBERTable())
            End Function

            ''' <summary>
            ''' Same column order as the other child tables.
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
            ''' The key starts as the RowIdentifier, and KSTNRBER_Row replaces it with a Guid for
            ''' the rows it creates.
            ''' </summary>
            Protected Overrides Function InitRow(result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                return result
            End Function

            ''' <summary>
            ''' Builds a KSTNRBERRow bound to this table. It is not added until a caller calls
            ''' AddRow.
            ''' </summary>
            Public Overrides Function NewRow() As Global.ObroFen.Data.ModelRowBase
                return InitRow(new KSTNRBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(KSTNRBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Field kind, like the other child tables.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As Global.PatConstants.enumTableKind
                Get
                    Return Global.PatConstants.enumTableKind.Field
                End Get
            End Property

            ''' <summary>
            ''' Typed row of the KSTNRBER table, with plain column access and no lookups of its own.
            ''' </summary>
            Public Class KSTNRBERRow
                Inherits Global.ObroFen.Data.ModelRow

                Public Sub New(ByVal table As KSTNRBERTable)
                    MyBase.New(table)
                End Sub

                Public Property [PKEY]() As String
                    Get
                        Return [Get](DirectCast(_container, KSTNRBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, KSTNRBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Holds the PKEY of the owning parent row. KSTNRBER_Row searches this column to
                ''' find the child.
                ''' </summary>
                Public Property [REFPKEY]() As String
                    Get
                        Return [Get](DirectCast(_container, KSTNRBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, KSTNRBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property [IDX]() As Integer
                    Get
                        Return [Get](DirectCast(_container, KSTNRBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](DirectCast(_container, KSTNRBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Source of KSTNR_DESC, and overwritten by the KSTNR setter together with VALUEDB.
                ''' </summary>
                Public Property [VALUE]() As String
                    Get
                        Return [Get](DirectCast(_container, KSTNRBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, KSTNRBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property [VALUEFIC]() As String
                    Get
                        Return [Get](DirectCast(_container, KSTNRBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, KSTNRBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property [VALUEQMODE]() As String
                    Get
                        Return [Get](DirectCast(_container, KSTNRBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, KSTNRBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property [VALUEINFOCONDPARAM]() As String
                    Get
                        Return [Get](DirectCast(_container, KSTNRBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, KSTNRBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Source of KSTNR, and the value the KSTNR setter compares against.
                ''' </summary>
                Public Property [VALUEDB]() As String
                    Get
                        Return [Get](DirectCast(_container, KSTNRBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, KSTNRBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Fourth and last child table, named BEMBER, built exactly like the other three.
        ''' </summary>
        Public Class BEMBERTable
            Inherits Global.ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' CreateColumns wraps the five value columns declared here into view columns sixteen
            ''' to twenty.
            ''' </summary>
            Public ReadOnly PKEYColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)

            ''' <summary>
            ''' Bare constructor for Clone, with no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("BEMBER")
                PKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                IDXColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New Global.ObroFen.Data.ModelColumnFilter() {})
                VALUEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                VALUEFICColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                VALUEQMODEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                VALUEINFOCONDPARAMColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                VALUEDBColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Called by the parent's CreateChildTables. "BEMBER" is the name every other lookup in
            ''' the file uses for this table.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_BGANTEILBERTable)
                MyBase.New("BEMBER", parentTable)
                PKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                IDXColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New Global.ObroFen.Data.ModelColumnFilter() {})
                VALUEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                VALUEFICColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                VALUEQMODEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                VALUEINFOCONDPARAMColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                VALUEDBColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
                ' Clone keeps the BEMBERTable type that the row properties cast _container to.
                Return MyBase.InitClone(New BEMBERTable())
            End Function

            ''' <summary>
            ''' Same column order as the other child tables.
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
            ''' Stores the RowIdentifier as the initial key. BEMBER_Row later replaces it with a
            ''' Guid.
            ''' </summary>
            Protected Overrides Function InitRow(result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                return result
            End Function

            ''' <summary>
            ''' Builds a BEMBERRow with its key set. BEMBER_Row adds it to the table.
            ''' </summary>
            Public Overrides Function NewRow() As Global.ObroFen.Data.ModelRowBase
                return InitRow(new BEMBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(BEMBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Field kind, like the other three child tables.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As Global.PatConstants.enumTableKind
                Get
                    Return Global.PatConstants.enumTableKind.Field
                End Get
            End Property

            ''' <summary>
            ''' Typed row of the BEMBER table, with plain column access only.
            ''' </summary>
            Public Class BEMBERRow
                Inherits Global.ObroFen.Data.ModelRow

                Public Sub New(ByVal table As BEMBERTable)
                    MyBase.New(table)
                End Sub

                Public Property [PKEY]() As String
                    Get
                        Return [Get](DirectCast(_container, BEMBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BEMBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' BEMBER_Row finds the child by this column, comparing it with the parent's PKEY.
                ''' </summary>
                Public Property [REFPKEY]() As String
                    Get
                        Return [Get](DirectCast(_container, BEMBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BEMBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property [IDX]() As Integer
                    Get
                        Return [Get](DirectCast(_container, BEMBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](DirectCast(_container, BEMBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Source of BEM_DESC, and overwritten by the BEM setter whenever the BEM setter
                ''' changes VALUEDB.
                ''' </summary>
                Public Property [VALUE]() As String
                    Get
                        Return [Get](DirectCast(_container, BEMBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BEMBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property [VALUEFIC]() As String
                    Get
                        Return [Get](DirectCast(_container, BEMBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BEMBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property [VALUEQMODE]() As String
                    Get
                        Return [Get](DirectCast(_container, BEMBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BEMBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property [VALUEINFOCONDPARAM]() As String
                    Get
                        Return [Get](DirectCast(_container, BEMBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BEMBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Source of BEM, and the value the BEM setter compares new strings against.
                ''' </summary>
                Public Property [VALUEDB]() As String
                    Get
                        Return [Get](DirectCast(_container, BEMBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BEMBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class


        Partial Public Class BV_BGANTEILBERRowView
            Inherits Global.ObroFen.Data.ModelRowView

            ''' <summary>
            ''' Row view properties read and write the view columns of the BV_BGANTEILBERView that
            ''' owns the row, and CType throws if the container is another type. Each setter writes
            ''' one column only, so setting BGANTEILBER_VALUEDB here leaves BGANTEILBER_VALUE as it
            ''' was, unlike the BGANTEIL setter on the table row. Display names map VALUE to the
            ''' child name plus "_DESC" and VALUEDB to the bare child name.
            ''' </summary>
            <System.ComponentModel.DisplayName("BGANTEILBER_DESC")>
            Public Property [BGANTEILBER_VALUE]() As String
                Get
                    Return [Get](CType(_container, BV_BGANTEILBERView).BGANTEILBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_BGANTEILBERView).BGANTEILBER_VALUEColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' The display name equals the property name for VALUEFIC, VALUEQMODE and
            ''' VALUEINFOCONDPARAM. Only VALUE and VALUEDB are renamed.
            ''' </summary>
            <System.ComponentModel.DisplayName("BGANTEILBER_VALUEFIC")>
            Public Property [BGANTEILBER_VALUEFIC]() As String
                Get
                    Return [Get](CType(_container, BV_BGANTEILBERView).BGANTEILBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_BGANTEILBERView).BGANTEILBER_VALUEFICColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Goes through the BGANTEILBER_VALUEQMODE view column, which is the third one
            ''' CreateColumns adds.
            ''' </summary>
            <System.ComponentModel.DisplayName("BGANTEILBER_VALUEQMODE")>
            Public Property [BGANTEILBER_VALUEQMODE]() As String
                Get
                    Return [Get](CType(_container, BV_BGANTEILBERView).BGANTEILBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_BGANTEILBERView).BGANTEILBER_VALUEQMODEColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Goes through the BGANTEILBER_VALUEINFOCONDPARAM view column, which the table row
            ''' class has no property for.
            ''' </summary>
            <System.ComponentModel.DisplayName("BGANTEILBER_VALUEINFOCONDPARAM")>
            Public Property [BGANTEILBER_VALUEINFOCONDPARAM]() As String
                Get
                    Return [Get](CType(_container, BV_BGANTEILBERView).BGANTEILBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_BGANTEILBERView).BGANTEILBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Shown as "BGANTEILBER", the same label pattern every VALUEDB column gets. Writing
            ''' here changes VALUEDB without the comparison or the VALUE copy that the BGANTEIL
            ''' setter does.
            ''' </summary>
            <System.ComponentModel.DisplayName("BGANTEILBER")>
            Public Property [BGANTEILBER_VALUEDB]() As String
                Get
                    Return [Get](CType(_container, BV_BGANTEILBERView).BGANTEILBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_BGANTEILBERView).BGANTEILBER_VALUEDBColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' PZANTEILBER group of the row view. VALUE is labelled "PZANTEILBER_DESC", matching
            ''' PZANTEIL_DESC on the table row, which also reads VALUE.
            ''' </summary>
            <System.ComponentModel.DisplayName("PZANTEILBER_DESC")>
            Public Property [PZANTEILBER_VALUE]() As String
                Get
                    Return [Get](CType(_container, BV_BGANTEILBERView).PZANTEILBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_BGANTEILBERView).PZANTEILBER_VALUEColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Reads and writes view column seven through its accessor on the view.
            ''' </summary>
            <System.ComponentModel.DisplayName("PZANTEILBER_VALUEFIC")>
            Public Property [PZANTEILBER_VALUEFIC]() As String
                Get
                    Return [Get](CType(_container, BV_BGANTEILBERView).PZANTEILBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_BGANTEILBERView).PZANTEILBER_VALUEFICColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Reads and writes view column eight, PZANTEILBER_VALUEQMODE.
            ''' </summary>
            <System.ComponentModel.DisplayName("PZANTEILBER_VALUEQMODE")>
            Public Property [PZANTEILBER_VALUEQMODE]() As String
                Get
                    Return [Get](CType(_container, BV_BGANTEILBERView).PZANTEILBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_BGANTEILBERView).PZANTEILBER_VALUEQMODEColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Reads and writes view column nine, PZANTEILBER_VALUEINFOCONDPARAM.
            ''' </summary>
            <System.ComponentModel.DisplayName("PZANTEILBER_VALUEINFOCONDPARAM")>
            Public Property [PZANTEILBER_VALUEINFOCONDPARAM]() As String
                Get
                    Return [Get](CType(_container, BV_BGANTEILBERView).PZANTEILBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_BGANTEILBERView).PZANTEILBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Labelled with the bare child name like the other VALUEDB columns. This setter writes
            ''' only PZANTEILBER_VALUEDB and leaves PZANTEILBER_VALUE as it is.
            ''' </summary>
            <System.ComponentModel.DisplayName("PZANTEILBER")>
            Public Property [PZANTEILBER_VALUEDB]() As String
                Get
                    Return [Get](CType(_container, BV_BGANTEILBERView).PZANTEILBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_BGANTEILBERView).PZANTEILBER_VALUEDBColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' KSTNRBER group of the row view, view columns eleven to fifteen. VALUE is again the
            ''' column labelled "_DESC".
            ''' </summary>
            <System.ComponentModel.DisplayName("KSTNRBER_DESC")>
            Public Property [KSTNRBER_VALUE]() As String
                Get
                    Return [Get](CType(_container, BV_BGANTEILBERView).KSTNRBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_BGANTEILBERView).KSTNRBER_VALUEColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Reads and writes view column twelve.
            ''' </summary>
            <System.ComponentModel.DisplayName("KSTNRBER_VALUEFIC")>
            Public Property [KSTNRBER_VALUEFIC]() As String
                Get
                    Return [Get](CType(_container, BV_BGANTEILBERView).KSTNRBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_BGANTEILBERView).KSTNRBER_VALUEFICColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Reads and writes view column thirteen, KSTNRBER_VALUEQMODE.
            ''' </summary>
            <System.ComponentModel.DisplayName("KSTNRBER_VALUEQMODE")>
            Public Property [KSTNRBER_VALUEQMODE]() As String
                Get
                    Return [Get](CType(_container, BV_BGANTEILBERView).KSTNRBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_BGANTEILBERView).KSTNRBER_VALUEQMODEColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Reads and writes view column fourteen, KSTNRBER_VALUEINFOCONDPARAM.
            ''' </summary>
            <System.ComponentModel.DisplayName("KSTNRBER_VALUEINFOCONDPARAM")>
            Public Property [KSTNRBER_VALUEINFOCONDPARAM]() As String
                Get
                    Return [Get](CType(_container, BV_BGANTEILBERView).KSTNRBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_BGANTEILBERView).KSTNRBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Labelled "KSTNRBER". Like the other VALUEDB setters here, it writes one column and
            ''' does not update KSTNRBER_VALUE.
            ''' </summary>
            <System.ComponentModel.DisplayName("KSTNRBER")>
            Public Property [KSTNRBER_VALUEDB]() As String
                Get
                    Return [Get](CType(_container, BV_BGANTEILBERView).KSTNRBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_BGANTEILBERView).KSTNRBER_VALUEDBColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' BEMBER group of the row view, the last five view columns. VALUE is labelled
            ''' "BEMBER_DESC".
            ''' </summary>
            <System.ComponentModel.DisplayName("BEMBER_DESC")>
            Public Property [BEMBER_VALUE]() As String
                Get
                    Return [Get](CType(_container, BV_BGANTEILBERView).BEMBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_BGANTEILBERView).BEMBER_VALUEColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Reads and writes view column seventeen.
            ''' </summary>
            <System.ComponentModel.DisplayName("BEMBER_VALUEFIC")>
            Public Property [BEMBER_VALUEFIC]() As String
                Get
                    Return [Get](CType(_container, BV_BGANTEILBERView).BEMBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_BGANTEILBERView).BEMBER_VALUEFICColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Reads and writes view column eighteen, BEMBER_VALUEQMODE.
            ''' </summary>
            <System.ComponentModel.DisplayName("BEMBER_VALUEQMODE")>
            Public Property [BEMBER_VALUEQMODE]() As String
                Get
                    Return [Get](CType(_container, BV_BGANTEILBERView).BEMBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_BGANTEILBERView).BEMBER_VALUEQMODEColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Reads and writes view column nineteen, BEMBER_VALUEINFOCONDPARAM.
            ''' </summary>
            <System.ComponentModel.DisplayName("BEMBER_VALUEINFOCONDPARAM")>
            Public Property [BEMBER_VALUEINFOCONDPARAM]() As String
                Get
                    Return [Get](CType(_container, BV_BGANTEILBERView).BEMBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_BGANTEILBERView).BEMBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Twentieth and last view column, labelled "BEMBER". A property added to the view
            ''' needs a matching column built in CreateColumns, or its accessor returns Nothing.
            ''' </summary>
            <System.ComponentModel.DisplayName("BEMBER")>
            Public Property [BEMBER_VALUEDB]() As String
                Get
                    Return [Get](CType(_container, BV_BGANTEILBERView).BEMBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_BGANTEILBERView).BEMBER_VALUEDBColumn, value)
                End Set
            End Property


        End Class

    End Class

End Namespace
