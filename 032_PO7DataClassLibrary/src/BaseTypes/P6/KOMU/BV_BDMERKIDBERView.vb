' Presents each BV_BDMERKIDBER row, together with values from three child tables (BDMERKIDBER,
' BDMERKDTIDBER and BDMERKPERSIDBER), as one flat row of a view. BV_BDMERKIDBERTable creates the
' child tables with itself as parent and links its PKEY to each child's REFPKEY. The view's
' CreateColumns then looks the four tables up by name and maps named view columns onto their
' columns, and BV_BDMERKIDBERRowView reads and writes through those mapped columns. On the table
' side, BV_BDMERKIDBERRow gives typed access to each child row, creating it the first time it is
' asked for. It also pairs a stored VALUEDB with a VALUE description through properties such as
' BDMERK and BDMERK_DESC. The table names passed to the base constructors must stay in step with
' the names used in the lookups, or the casts and relations will not find the right tables.
Imports ObroFen.Data
Imports ObroFen.Common
Imports ObroFen.Data.Generic
Imports PatConstants
Imports ObroFen.Data.Types
Imports ObroFen.Interfaces

Namespace BaseTypes.P6.KOMU
    ''' <summary>
    ''' Flattened view named KOMU_BV_BDMERKIDBER whose rows each wrap one BV_BDMERKIDBERRow and
    ''' expose 23 columns: eight from the parent table, then five from each of the three child
    ''' tables. The view can stand alone over a table or sit under a parent row through a relation,
    ''' and the table and row types it works with are nested inside it.
    ''' </summary>
    Public Class BV_BDMERKIDBERView
        Inherits Specialized.ModelView

        ''' <summary>
        ''' View columns over the BV_BDMERKIDBER table itself. These fields are assigned only in
        ''' CreateColumns, so they and the read-only properties that return them are Nothing until
        ''' that method has run.
        ''' </summary>
        Protected _BV_BDMERKIDBER_IDColumn As ModelColumn(Of String, String)
        Protected _BV_BDMERKIDBER_IDFICColumn As ModelColumn(Of String, String)
        Protected _BV_BDMERKIDBER_IDQMODEColumn As ModelColumn(Of String, String)
        Protected _BV_BDMERKIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _BV_BDMERKIDBER_IDDBColumn As ModelColumn(Of String, String)
        Protected _BV_BDMERKIDBER_ID1Column As ModelColumn(Of String, String)
        Protected _BV_BDMERKIDBER_ID2Column As ModelColumn(Of String, String)
        Protected _BV_BDMERKIDBER_ID3Column As ModelColumn(Of String, String)

        ''' <summary>
        ''' View columns over BDMERKIDBER. VALUEDB and VALUE here are the stored value and the
        ''' description that the table row exposes as BDMERK and BDMERK_DESC.
        ''' </summary>
        Protected _BDMERKIDBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _BDMERKIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _BDMERKIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _BDMERKIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _BDMERKIDBER_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' View columns over BDMERKDTIDBER, with the same five-column layout as the BDMERKIDBER
        ''' group.
        ''' </summary>
        Protected _BDMERKDTIDBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _BDMERKDTIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _BDMERKDTIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _BDMERKDTIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _BDMERKDTIDBER_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' View columns over BDMERKPERSIDBER, with the same five-column layout as the other two
        ''' child groups.
        ''' </summary>
        Protected _BDMERKPERSIDBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _BDMERKPERSIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _BDMERKPERSIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _BDMERKPERSIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _BDMERKPERSIDBER_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Builds the view directly over a BV_BDMERKIDBERTable with no parent row. CreateView takes
        ''' this path when it is given Nothing as the parent row.
        ''' </summary>
        Public Sub New(ByVal mt As BV_BDMERKIDBERTable)
            MyBase.New("KOMU_BV_BDMERKIDBER", mt)
        End Sub
        ''' <summary>
        ''' The parent-row overloads take a KOMU row view or row, or a row view or row of this same
        ''' type, together with the relation that leads to this table. Every overload passes the
        ''' same view name, KOMU_BV_BDMERKIDBER, to the base.
        ''' </summary>
        Public Sub New(ByVal parentRow As KOMUView.KOMURowView, ByVal relation As ModelRelation)
            MyBase.New("KOMU_BV_BDMERKIDBER", parentRow, relation)
        End Sub
        Public Sub New(parentRow As KOMUView.KOMUTable.KOMURow, relation As ModelRelation)
            MyBase.New("KOMU_BV_BDMERKIDBER", parentRow, relation)
        End Sub
        ''' <summary>
        ''' Accepting a BV_BDMERKIDBER row or row view as the parent lets this view be created under
        ''' its own kind, which matches the two self-type branches in CreateView.
        ''' </summary>
        Public Sub New(ByVal parentRow As BV_BDMERKIDBERView.BV_BDMERKIDBERRowView, ByVal relation As ModelRelation)
            MyBase.New("KOMU_BV_BDMERKIDBER", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow, ByVal relation As ModelRelation)
            MyBase.New("KOMU_BV_BDMERKIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Fetches the four tables from _tables by the names their constructors pass to the base,
        ''' and casts each one to its typed class so its column fields can be reached. Only data
        ''' columns are mapped. PKEY, REFPKEY and IDX of all four tables stay out of the view, so
        ''' view rows carry no key values.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim tBV_BDMERKIDBER As BV_BDMERKIDBERTable = CType(_tables.Value("BV_BDMERKIDBER"), BV_BDMERKIDBERTable)
            Dim tBDMERKIDBER As BDMERKIDBERTable = CType(_tables.Value("BDMERKIDBER"), BDMERKIDBERTable)
            Dim tBDMERKDTIDBER As BDMERKDTIDBERTable = CType(_tables.Value("BDMERKDTIDBER"), BDMERKDTIDBERTable)
            Dim tBDMERKPERSIDBER As BDMERKPERSIDBERTable = CType(_tables.Value("BDMERKPERSIDBER"), BDMERKPERSIDBERTable)

            ' The order of the Columns.Add calls fixes the column order of the view: the eight
            ' BV_BDMERKIDBER columns first, then BDMERKIDBER, BDMERKDTIDBER and BDMERKPERSIDBER in
            ' that order. Each view column is built from a name and the source column it wraps.
            _BV_BDMERKIDBER_IDColumn = New ModelColumn(Of String, String)("BV_BDMERKIDBER_ID", tBV_BDMERKIDBER.IDColumn)
            Me.Columns.Add(_BV_BDMERKIDBER_IDColumn)
            _BV_BDMERKIDBER_IDFICColumn = New ModelColumn(Of String, String)("BV_BDMERKIDBER_IDFIC", tBV_BDMERKIDBER.IDFICColumn)
            Me.Columns.Add(_BV_BDMERKIDBER_IDFICColumn)
            _BV_BDMERKIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("BV_BDMERKIDBER_IDQMODE", tBV_BDMERKIDBER.IDQMODEColumn)
            Me.Columns.Add(_BV_BDMERKIDBER_IDQMODEColumn)
            _BV_BDMERKIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BV_BDMERKIDBER_IDINFOCONDPARAM", tBV_BDMERKIDBER.IDINFOCONDPARAMColumn)
            Me.Columns.Add(_BV_BDMERKIDBER_IDINFOCONDPARAMColumn)
            _BV_BDMERKIDBER_IDDBColumn = New ModelColumn(Of String, String)("BV_BDMERKIDBER_IDDB", tBV_BDMERKIDBER.IDDBColumn)
            Me.Columns.Add(_BV_BDMERKIDBER_IDDBColumn)
            _BV_BDMERKIDBER_ID1Column = New ModelColumn(Of String, String)("BV_BDMERKIDBER_ID1", tBV_BDMERKIDBER.ID1Column)
            Me.Columns.Add(_BV_BDMERKIDBER_ID1Column)
            _BV_BDMERKIDBER_ID2Column = New ModelColumn(Of String, String)("BV_BDMERKIDBER_ID2", tBV_BDMERKIDBER.ID2Column)
            Me.Columns.Add(_BV_BDMERKIDBER_ID2Column)
            _BV_BDMERKIDBER_ID3Column = New ModelColumn(Of String, String)("BV_BDMERKIDBER_ID3", tBV_BDMERKIDBER.ID3Column)
            Me.Columns.Add(_BV_BDMERKIDBER_ID3Column)

            ' Child columns take their table name as prefix. For example, BDMERKIDBER's VALUE
            ' becomes BDMERKIDBER_VALUE, so the identically named VALUE to VALUEDB columns of the
            ' three children get distinct names in the view.
            _BDMERKIDBER_VALUEColumn = New ModelColumn(Of String, String)("BDMERKIDBER_VALUE", tBDMERKIDBER.VALUEColumn)
            Me.Columns.Add(_BDMERKIDBER_VALUEColumn)
            _BDMERKIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("BDMERKIDBER_VALUEFIC", tBDMERKIDBER.VALUEFICColumn)
            Me.Columns.Add(_BDMERKIDBER_VALUEFICColumn)
            _BDMERKIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("BDMERKIDBER_VALUEQMODE", tBDMERKIDBER.VALUEQMODEColumn)
            Me.Columns.Add(_BDMERKIDBER_VALUEQMODEColumn)
            _BDMERKIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BDMERKIDBER_VALUEINFOCONDPARAM", tBDMERKIDBER.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_BDMERKIDBER_VALUEINFOCONDPARAMColumn)
            _BDMERKIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("BDMERKIDBER_VALUEDB", tBDMERKIDBER.VALUEDBColumn)
            Me.Columns.Add(_BDMERKIDBER_VALUEDBColumn)


            ' Same five mappings for BDMERKDTIDBER; only the source table and the name prefix
            ' change.
            _BDMERKDTIDBER_VALUEColumn = New ModelColumn(Of String, String)("BDMERKDTIDBER_VALUE", tBDMERKDTIDBER.VALUEColumn)
            Me.Columns.Add(_BDMERKDTIDBER_VALUEColumn)
            _BDMERKDTIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("BDMERKDTIDBER_VALUEFIC", tBDMERKDTIDBER.VALUEFICColumn)
            Me.Columns.Add(_BDMERKDTIDBER_VALUEFICColumn)
            _BDMERKDTIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("BDMERKDTIDBER_VALUEQMODE", tBDMERKDTIDBER.VALUEQMODEColumn)
            Me.Columns.Add(_BDMERKDTIDBER_VALUEQMODEColumn)
            _BDMERKDTIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BDMERKDTIDBER_VALUEINFOCONDPARAM", tBDMERKDTIDBER.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_BDMERKDTIDBER_VALUEINFOCONDPARAMColumn)
            _BDMERKDTIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("BDMERKDTIDBER_VALUEDB", tBDMERKDTIDBER.VALUEDBColumn)
            Me.Columns.Add(_BDMERKDTIDBER_VALUEDBColumn)

            ' Last mapping group. Adding another child to the view would need a field, a mapping
            ' here, a read-only property and a row view property, following the pattern of these
            ' groups.
            _BDMERKPERSIDBER_VALUEColumn = New ModelColumn(Of String, String)("BDMERKPERSIDBER_VALUE", tBDMERKPERSIDBER.VALUEColumn)
            Me.Columns.Add(_BDMERKPERSIDBER_VALUEColumn)
            _BDMERKPERSIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("BDMERKPERSIDBER_VALUEFIC", tBDMERKPERSIDBER.VALUEFICColumn)
            Me.Columns.Add(_BDMERKPERSIDBER_VALUEFICColumn)
            _BDMERKPERSIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("BDMERKPERSIDBER_VALUEQMODE", tBDMERKPERSIDBER.VALUEQMODEColumn)
            Me.Columns.Add(_BDMERKPERSIDBER_VALUEQMODEColumn)
            _BDMERKPERSIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BDMERKPERSIDBER_VALUEINFOCONDPARAM", tBDMERKPERSIDBER.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_BDMERKPERSIDBER_VALUEINFOCONDPARAMColumn)
            _BDMERKPERSIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("BDMERKPERSIDBER_VALUEDB", tBDMERKPERSIDBER.VALUEDBColumn)
            Me.Columns.Add(_BDMERKPERSIDBER_VALUEDBColumn)

        End Sub

        ''' <summary>
        ''' Read-only accessors for the column fields. Every property of BV_BDMERKIDBERRowView goes
        ''' through one of them, so renaming an accessor means changing the matching row view
        ''' property as well.
        ''' </summary>
        Public ReadOnly Property BV_BDMERKIDBER_IDColumn() As ModelColumn(Of String, String)
            Get
                Return _BV_BDMERKIDBER_IDColumn
            End Get
        End Property
        Public ReadOnly Property BV_BDMERKIDBER_IDFICColumn() As ModelColumn(Of String, String)
            Get
                Return _BV_BDMERKIDBER_IDFICColumn
            End Get
        End Property
        Public ReadOnly Property BV_BDMERKIDBER_IDQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _BV_BDMERKIDBER_IDQMODEColumn
            End Get
        End Property
        Public ReadOnly Property BV_BDMERKIDBER_IDINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _BV_BDMERKIDBER_IDINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property BV_BDMERKIDBER_IDDBColumn() As ModelColumn(Of String, String)
            Get
                Return _BV_BDMERKIDBER_IDDBColumn
            End Get
        End Property
        Public ReadOnly Property BV_BDMERKIDBER_ID1Column() As ModelColumn(Of String, String)
            Get
                Return _BV_BDMERKIDBER_ID1Column
            End Get
        End Property
        Public ReadOnly Property BV_BDMERKIDBER_ID2Column() As ModelColumn(Of String, String)
            Get
                Return _BV_BDMERKIDBER_ID2Column
            End Get
        End Property
        Public ReadOnly Property BV_BDMERKIDBER_ID3Column() As ModelColumn(Of String, String)
            Get
                Return _BV_BDMERKIDBER_ID3Column
            End Get
        End Property


        ''' <summary>
        ''' Accessors for the BDMERKIDBER group. Like the rest, they return whatever CreateColumns
        ''' stored, or Nothing before it has run.
        ''' </summary>
        Public ReadOnly Property BDMERKIDBER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _BDMERKIDBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property BDMERKIDBER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _BDMERKIDBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property BDMERKIDBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _BDMERKIDBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property BDMERKIDBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _BDMERKIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property BDMERKIDBER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _BDMERKIDBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Accessors for the BDMERKDTIDBER group of view columns.
        ''' </summary>
        Public ReadOnly Property BDMERKDTIDBER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _BDMERKDTIDBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property BDMERKDTIDBER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _BDMERKDTIDBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property BDMERKDTIDBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _BDMERKDTIDBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property BDMERKDTIDBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _BDMERKDTIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property BDMERKDTIDBER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _BDMERKDTIDBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Accessors for the BDMERKPERSIDBER group of view columns.
        ''' </summary>
        Public ReadOnly Property BDMERKPERSIDBER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _BDMERKPERSIDBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property BDMERKPERSIDBER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _BDMERKPERSIDBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property BDMERKPERSIDBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _BDMERKPERSIDBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property BDMERKPERSIDBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _BDMERKPERSIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property BDMERKPERSIDBER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _BDMERKPERSIDBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps each inner row of the underlying table in a BV_BDMERKIDBERRowView bound to this
        ''' view. The CType requires the inner row to be a BV_BDMERKIDBERRow, which is what
        ''' BV_BDMERKIDBERTable.NewRow produces; any other row type throws InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New BV_BDMERKIDBERRowView(Me, CType(innerRow, BV_BDMERKIDBERTable.BV_BDMERKIDBERRow))
        End Function

        ''' <summary>
        ''' Must stay in step with NewRow, which creates rows of this same type.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BV_BDMERKIDBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Parent table of the view, named BV_BDMERKIDBER. When built with a KOMU parent table, it
        ''' owns three child tables whose REFPKEY is matched against its PKEY. It reports its
        ''' TableKind as View, while the children report ChildTable.
        ''' </summary>
        Public Class BV_BDMERKIDBERTable
            Inherits Specialized.ModelTable

            ''' <summary>
            ''' PKEY is the only column created with IsPKey. InitRow fills it from RowIdentifier,
            ''' and the child row accessors look up children by its value. REFPKEY and IDX are
            ''' columns of this table but are not mapped into the view.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
            ''' <summary>
            ''' Data columns that CreateColumns maps into the view under the BV_BDMERKIDBER_ prefix.
            ''' </summary>
            Public ReadOnly IDColumn As New ModelColumn(Of String)("ID")
            Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC")
            Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE")
            Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM")
            Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB")
            Public ReadOnly ID1Column As New ModelColumn(Of String)("ID1")
            Public ReadOnly ID2Column As New ModelColumn(Of String)("ID2")
            Public ReadOnly ID3Column As New ModelColumn(Of String)("ID3")

            ''' <summary>
            ''' Used only by Clone. It adds the table's own columns and runs InitClass, but creates
            ''' no child tables and no relations.
            ''' </summary>
            Protected Sub New()
                MyBase.New("BV_BDMERKIDBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The order of steps matters. Columns are added before the relations so that
            ''' Columns.Column("PKEY") resolves, and child tables are created before the relations
            ''' so that Column("BDMERKIDBER", "REFPKEY") and the others can reach the child columns.
            ''' InitClass runs last, once the schema is complete.
            ''' </summary>
            Public Sub New(ByVal parentTable As KOMUView.KOMUTable)
                MyBase.New("BV_BDMERKIDBER", parentTable)
                AddColumns()
                CreateChildTables()
                ' Each relation pairs this table's PKEY with a child's REFPKEY. The same pairing
                ' is what BDMERKIDBER_Row and the other row accessors rely on when they search a
                ' child's REFPKEY index for this row's PKEY.
                CreateRelation("BV_BDMERKIDBER_BDMERKIDBER", Columns.Column("PKEY"), Column("BDMERKIDBER", "REFPKEY"), True)
                CreateRelation("BV_BDMERKIDBER_BDMERKDTIDBER", Columns.Column("PKEY"), Column("BDMERKDTIDBER", "REFPKEY"), True)
                CreateRelation("BV_BDMERKIDBER_BDMERKPERSIDBER", Columns.Column("PKEY"), Column("BDMERKPERSIDBER", "REFPKEY"), True)
                InitClass()
            End Sub

            ''' <summary>
            ''' The copy starts from the protected constructor, so it gets no child tables or
            ''' relations from construction. Anything beyond the own columns comes only from what
            ''' InitClone does with it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New BV_BDMERKIDBERTable)
            End Function
            ''' <summary>
            ''' Adds columns in a fixed order: PKEY, REFPKEY, IDX, then the data columns in the same
            ''' order as their field declarations. Both constructors call this before anything else
            ''' touches Columns.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(IDColumn)
                Me.Columns.Add(IDFICColumn)
                Me.Columns.Add(IDQMODEColumn)
                Me.Columns.Add(IDINFOCONDPARAMColumn)
                Me.Columns.Add(IDDBColumn)
                Me.Columns.Add(ID1Column)
                Me.Columns.Add(ID2Column)
                Me.Columns.Add(ID3Column)
            End Sub

            ''' <summary>
            ''' Creates the three child tables with Me as parent. The instances are not kept in
            ''' fields; later code reaches them by name through GetSafeChildTableProperties and
            ''' _tables. The method is Overridable, but the constructor still calls CreateRelation
            ''' for all three names right after it, so an override must keep those tables.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()

                Dim tBDMERKIDBER As New BDMERKIDBERTable(Me)
                Dim tBDMERKDTIDBER As New BDMERKDTIDBERTable(Me)
                Dim tBDMERKPERSIDBER As New BDMERKPERSIDBERTable(Me)

            End Sub

            ''' <summary>
            ''' Picks a view constructor from the runtime type of parentRow. Nothing gives a view
            ''' over the whole table. The four known parent types give a view under that row,
            ''' following parentRelation. Any other type falls back to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                If parentRow Is Nothing Then
                    Return New BV_BDMERKIDBERView(Me)
                ElseIf TypeOf parentRow Is KOMUView.KOMURowView Then
                    Return New BV_BDMERKIDBERView(DirectCast(parentRow, KOMUView.KOMURowView), parentRelation)
                ElseIf TypeOf parentRow Is KOMUView.KOMUTable.KOMURow Then
                    Return New BV_BDMERKIDBERView(DirectCast(parentRow, KOMUView.KOMUTable.KOMURow), parentRelation)
                ElseIf TypeOf parentRow Is BV_BDMERKIDBERRowView Then
                    Return New BV_BDMERKIDBERView(DirectCast(parentRow, BV_BDMERKIDBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is BV_BDMERKIDBERTable.BV_BDMERKIDBERRow Then
                    Return New BV_BDMERKIDBERView(DirectCast(parentRow, BV_BDMERKIDBERTable.BV_BDMERKIDBERRow), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Seeds the primary key with the row's RowIdentifier, so every row that comes from
            ''' NewRow already has a PKEY before anyone sets it.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates a typed row and passes it through InitRow. The row is not added to the table
            ''' here; callers add it with AddRow, as the child accessors below do.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New BV_BDMERKIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(BV_BDMERKIDBERRow)
                End Get
            End Property
            ''' <summary>
            ''' Reported as View, unlike the three child tables, which report ChildTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.View
                End Get
            End Property

            ''' <summary>
            ''' Typed row of BV_BDMERKIDBERTable. Each property casts _container to
            ''' BV_BDMERKIDBERTable to reach its column, so the row must belong to that table. On
            ''' top of the plain columns it offers get-or-create access to the three child rows and
            ''' value/description pairs over them.
            ''' </summary>
            Public Class BV_BDMERKIDBERRow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(ByVal table As BV_BDMERKIDBERTable)
                    MyBase.New(table)
                End Sub
                ''' <summary>
                ''' Child rows are found by matching REFPKEY against this value. After PKEY is
                ''' changed, existing children keep the old REFPKEY, so the accessors below no
                ''' longer find them and create new ones instead.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](CType(_container, BV_BDMERKIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, BV_BDMERKIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return [Get](CType(_container, BV_BDMERKIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, BV_BDMERKIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is the only Integer property of this row; every other property is a String.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](CType(_container, BV_BDMERKIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](CType(_container, BV_BDMERKIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID() As String
                    Get
                        Return [Get](CType(_container, BV_BDMERKIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, BV_BDMERKIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC() As String
                    Get
                        Return [Get](CType(_container, BV_BDMERKIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, BV_BDMERKIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE() As String
                    Get
                        Return [Get](CType(_container, BV_BDMERKIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, BV_BDMERKIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM() As String
                    Get
                        Return [Get](CType(_container, BV_BDMERKIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, BV_BDMERKIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB() As String
                    Get
                        Return [Get](CType(_container, BV_BDMERKIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, BV_BDMERKIDBERTable).IDDBColumn, value)
                    End Set
                End Property
                Public Property ID1() As String
                    Get
                        Return [Get](CType(_container, BV_BDMERKIDBERTable).ID1Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, BV_BDMERKIDBERTable).ID1Column, value)
                    End Set
                End Property
                Public Property ID2() As String
                    Get
                        Return [Get](CType(_container, BV_BDMERKIDBERTable).ID2Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, BV_BDMERKIDBERTable).ID2Column, value)
                    End Set
                End Property
                Public Property ID3() As String
                    Get
                        Return [Get](CType(_container, BV_BDMERKIDBERTable).ID3Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, BV_BDMERKIDBERTable).ID3Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Get-or-create for the BDMERKIDBER child. It asks the child table's REFPKEY index
                ''' for rows equal to this row's PKEY and returns the first one, ignoring any
                ''' further matches. If there is none, it builds a new child with a GUID PKEY and
                ''' REFPKEY set to this PKEY, then adds it, so reading this property can add a row.
                ''' Example: parent PKEY "k1" with no child returns a new row with REFPKEY "k1"
                ''' whose value columns are unset; later calls receive that same row from the index.
                ''' </summary>
                Public ReadOnly Property BDMERKIDBER_Row() As BDMERKIDBERTable.BDMERKIDBERRow
                    Get
                        Dim result As BDMERKIDBERTable.BDMERKIDBERRow

                        ' The lookup name must match the name BDMERKIDBERTable passes to its base
                        ' constructor, or the DirectCast will not get that table.
                        Dim t As BDMERKIDBERTable = DirectCast(GetSafeChildTableProperties("BDMERKIDBER"), BDMERKIDBERTable)

                        ' Rows(PKEY) yields every child row whose REFPKEY equals this row's PKEY.
                        ' It can hold zero, one or more rows, which is why the count is checked
                        ' next.
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY)

                        If rows.Count <> 0 Then
                            result = DirectCast(rows(0), BDMERKIDBERTable.BDMERKIDBERRow)
                        Else
                            ' NewRow has already given the row a PKEY from RowIdentifier through
                            ' InitRow. The next line replaces it with a GUID in "N" format (32 hex
                            ' digits, no hyphens), so children created here are keyed by GUID.
                            result = DirectCast(t.NewRow, BDMERKIDBERTable.BDMERKIDBERRow)
                            result.PKEY = Guid.NewGuid.ToString("N")
                            ' REFPKEY is set before AddRow, so the row is already linked to this
                            ' parent when it joins the child table.
                            result.REFPKEY = PKEY
                            t.AddRow(result)
                        End If

                        Return result
                    End Get
                End Property
                ''' <summary>
                ''' Exposes the child's VALUEDB as the stored value. Even the getter goes through
                ''' BDMERKIDBER_Row, so reading it on a row with no child adds one.
                ''' </summary>
                Public Property BDMERK() As String
                    Get
                        Return BDMERKIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' With evaluates BDMERKIDBER_Row only once, so the lookup, or the creation
                        ' of a child, happens a single time for the comparison and both writes.
                        With BDMERKIDBER_Row
                            ' Writes only when Compare.String finds VALUEDB and the new value
                            ' different; when they are equal nothing changes, VALUE included. On a
                            ' change VALUE receives the same value, so BDMERK_DESC shows the raw
                            ' value until something else sets VALUE. Example: VALUEDB "A", then
                            ' setting "B" makes both VALUEDB and VALUE "B"; setting "B" again
                            ' leaves both untouched.
                            If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE, the description paired with BDMERK. Like the getter above, it may
                ''' create the child row.
                ''' </summary>
                Public ReadOnly Property BDMERK_DESC() As String
                    Get
                        Return BDMERKIDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same get-or-create pattern as BDMERKIDBER_Row, applied to BDMERKDTIDBER. Only
                ''' the first matching row is used, and a missing child is created with a GUID key
                ''' and added to the table.
                ''' </summary>
                Public ReadOnly Property BDMERKDTIDBER_Row() As BDMERKDTIDBERTable.BDMERKDTIDBERRow
                    Get
                        Dim result As BDMERKDTIDBERTable.BDMERKDTIDBERRow

                        Dim t As BDMERKDTIDBERTable = DirectCast(GetSafeChildTableProperties("BDMERKDTIDBER"), BDMERKDTIDBERTable)

                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY)

                        If rows.Count <> 0 Then
                            result = DirectCast(rows(0), BDMERKDTIDBERTable.BDMERKDTIDBERRow)
                        Else
                            result = DirectCast(t.NewRow, BDMERKDTIDBERTable.BDMERKDTIDBERRow)
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = PKEY
                            t.AddRow(result)
                        End If

                        Return result
                    End Get
                End Property
                ''' <summary>
                ''' Same pairing as BDMERK, applied to the BDMERKDTIDBER child. A different value is
                ''' written to VALUEDB and then to VALUE; an equal value changes nothing.
                ''' </summary>
                Public Property BDMERKDT() As String
                    Get
                        Return BDMERKDTIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' The single With evaluation means the child is looked up or created once
                        ' per assignment.
                        With BDMERKDTIDBER_Row
                            If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Reads the BDMERKDTIDBER description, creating the child row first if it does not
                ''' exist yet.
                ''' </summary>
                Public ReadOnly Property BDMERKDT_DESC() As String
                    Get
                        Return BDMERKDTIDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Get-or-create for BDMERKPERSIDBER. It takes the first row whose REFPKEY equals
                ''' PKEY, and otherwise adds a new child keyed by a GUID.
                ''' </summary>
                Public ReadOnly Property BDMERKPERSIDBER_Row() As BDMERKPERSIDBERTable.BDMERKPERSIDBERRow
                    Get
                        Dim result As BDMERKPERSIDBERTable.BDMERKPERSIDBERRow

                        Dim t As BDMERKPERSIDBERTable = DirectCast(GetSafeChildTableProperties("BDMERKPERSIDBER"), BDMERKPERSIDBERTable)

                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY)

                        If rows.Count <> 0 Then
                            result = DirectCast(rows(0), BDMERKPERSIDBERTable.BDMERKPERSIDBERRow)
                        Else
                            result = DirectCast(t.NewRow, BDMERKPERSIDBERTable.BDMERKPERSIDBERRow)
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = PKEY
                            t.AddRow(result)
                        End If

                        Return result
                    End Get
                End Property
                ''' <summary>
                ''' BDMERKPERS keeps VALUEDB and VALUE equal whenever it writes, because both
                ''' receive the new value only when it differs from the current VALUEDB.
                ''' </summary>
                Public Property BDMERKPERS() As String
                    Get
                        Return BDMERKPERSIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With BDMERKPERSIDBER_Row
                            If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns the BDMERKPERSIDBER description. Until something other than BDMERKPERS
                ''' sets it, it holds whatever BDMERKPERS last wrote.
                ''' </summary>
                Public ReadOnly Property BDMERKPERS_DESC() As String
                    Get
                        Return BDMERKPERSIDBER_Row.VALUE
                    End Get
                End Property
            End Class
        End Class

        ' *******************************************************************************************************

        Public Class BDMERKIDBERTable
            Inherits Specialized.ModelTable

            ''' <summary>
            ''' Child table BDMERKIDBER, linked to BV_BDMERKIDBER by REFPKEY against the parent's
            ''' PKEY. The parent row's accessor treats the first matching row as the only child.
            ''' VALUEDB holds the stored value and VALUE its description, which is how BDMERK and
            ''' BDMERK_DESC use them.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

            ''' <summary>
            ''' Used only by Clone; it adds columns and runs InitClass, with no parent.
            ''' </summary>
            Protected Sub New()
                MyBase.New("BDMERKIDBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Called from BV_BDMERKIDBERTable.CreateChildTables. It creates columns only; the
            ''' relation to the parent is created afterwards by the parent's constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_BDMERKIDBERTable)
                MyBase.New("BDMERKIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The copy is built with the parameterless constructor, so it is not attached to a
            ''' parent table by construction.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New BDMERKIDBERTable)
            End Function
            ''' <summary>
            ''' Adds columns in the order PKEY, REFPKEY, IDX, then the four VALUE columns, matching
            ''' the field order.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(VALUEColumn)
                Me.Columns.Add(VALUEFICColumn)
                Me.Columns.Add(VALUEQMODEColumn)
                Me.Columns.Add(VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(VALUEDBColumn)

            End Sub

            ''' <summary>
            ''' As in the parent table, PKEY starts out as RowIdentifier. Children made by
            ''' BDMERKIDBER_Row have it replaced with a GUID right afterwards.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New BDMERKIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(BDMERKIDBERRow)
                End Get
            End Property
            ''' <summary>
            ''' Reported as ChildTable; the parent table reports View.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.ChildTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row of BDMERKIDBERTable. Every property casts _container to BDMERKIDBERTable,
            ''' so the row must belong to that table.
            ''' </summary>
            Public Class BDMERKIDBERRow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(ByVal table As BDMERKIDBERTable)
                    MyBase.New(table)
                End Sub
                Public Property PKEY() As String
                    Get
                        Return [Get](CType(_container, BDMERKIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, BDMERKIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return [Get](CType(_container, BDMERKIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, BDMERKIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return [Get](CType(_container, BDMERKIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](CType(_container, BDMERKIDBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Description side of the pair. BDMERK's setter overwrites it together with
                ''' VALUEDB, and BDMERK_DESC reads it.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return [Get](CType(_container, BDMERKIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, BDMERKIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](CType(_container, BDMERKIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, BDMERKIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](CType(_container, BDMERKIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, BDMERKIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](CType(_container, BDMERKIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, BDMERKIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Stored value side of the pair. BDMERK's setter compares against it before
                ''' writing anything.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return [Get](CType(_container, BDMERKIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, BDMERKIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class


        ' *******************************************************************************************************

        Public Class BDMERKDTIDBERTable
            Inherits Specialized.ModelTable

            ''' <summary>
            ''' Child table BDMERKDTIDBER, with the same layout as BDMERKIDBERTable, serving the
            ''' BDMERKDT pair. BDMERKDTIDBER_Row matches its REFPKEY against the parent's PKEY.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

            Protected Sub New()
                MyBase.New("BDMERKDTIDBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Created by the parent's CreateChildTables; the parent then links it with the
            ''' BV_BDMERKIDBER_BDMERKDTIDBER relation.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_BDMERKIDBERTable)
                MyBase.New("BDMERKDTIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The clone comes from the parameterless constructor and has no parent table from
            ''' construction.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New BDMERKDTIDBERTable)
            End Function
            Protected Sub AddColumns()
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(VALUEColumn)
                Me.Columns.Add(VALUEFICColumn)
                Me.Columns.Add(VALUEQMODEColumn)
                Me.Columns.Add(VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(VALUEDBColumn)

            End Sub

            ''' <summary>
            ''' PKEY starts from RowIdentifier and is replaced with a GUID when BDMERKDTIDBER_Row
            ''' creates the row.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New BDMERKDTIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(BDMERKDTIDBERRow)
                End Get
            End Property
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.ChildTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row of BDMERKDTIDBERTable; every property casts _container to that table.
            ''' </summary>
            Public Class BDMERKDTIDBERRow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(ByVal table As BDMERKDTIDBERTable)
                    MyBase.New(table)
                End Sub
                Public Property PKEY() As String
                    Get
                        Return [Get](CType(_container, BDMERKDTIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, BDMERKDTIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return [Get](CType(_container, BDMERKDTIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, BDMERKDTIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return [Get](CType(_container, BDMERKDTIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](CType(_container, BDMERKDTIDBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Description written by BDMERKDT's setter and read by BDMERKDT_DESC.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return [Get](CType(_container, BDMERKDTIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, BDMERKDTIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](CType(_container, BDMERKDTIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, BDMERKDTIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](CType(_container, BDMERKDTIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, BDMERKDTIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](CType(_container, BDMERKDTIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, BDMERKDTIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Stored value compared and written by BDMERKDT's setter.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return [Get](CType(_container, BDMERKDTIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, BDMERKDTIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class


        ' *******************************************************************************************************

        Public Class BDMERKPERSIDBERTable
            Inherits Specialized.ModelTable

            ''' <summary>
            ''' Child table BDMERKPERSIDBER, laid out like the other two children and serving the
            ''' BDMERKPERS pair. BDMERKPERSIDBER_Row matches its REFPKEY against the parent's PKEY.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

            Protected Sub New()
                MyBase.New("BDMERKPERSIDBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Created by the parent's CreateChildTables and linked afterwards by the
            ''' BV_BDMERKIDBER_BDMERKPERSIDBER relation.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_BDMERKIDBERTable)
                MyBase.New("BDMERKPERSIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The clone comes from the parameterless constructor and has no parent table from
            ''' construction.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New BDMERKPERSIDBERTable)
            End Function
            Protected Sub AddColumns()
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(VALUEColumn)
                Me.Columns.Add(VALUEFICColumn)
                Me.Columns.Add(VALUEQMODEColumn)
                Me.Columns.Add(VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(VALUEDBColumn)

            End Sub

            ''' <summary>
            ''' PKEY starts from RowIdentifier; rows made by BDMERKPERSIDBER_Row get a GUID in its
            ''' place.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New BDMERKPERSIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(BDMERKPERSIDBERRow)
                End Get
            End Property
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.ChildTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row of BDMERKPERSIDBERTable; every property casts _container to that table.
            ''' </summary>
            Public Class BDMERKPERSIDBERRow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(ByVal table As BDMERKPERSIDBERTable)
                    MyBase.New(table)
                End Sub
                Public Property PKEY() As String
                    Get
                        Return [Get](CType(_container, BDMERKPERSIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, BDMERKPERSIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return [Get](CType(_container, BDMERKPERSIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, BDMERKPERSIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return [Get](CType(_container, BDMERKPERSIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](CType(_container, BDMERKPERSIDBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Description written by BDMERKPERS's setter and read by BDMERKPERS_DESC.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return [Get](CType(_container, BDMERKPERSIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, BDMERKPERSIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](CType(_container, BDMERKPERSIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, BDMERKPERSIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](CType(_container, BDMERKPERSIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, BDMERKPERSIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](CType(_container, BDMERKPERSIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, BDMERKPERSIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Stored value compared and written by BDMERKPERS's setter.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return [Get](CType(_container, BDMERKPERSIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, BDMERKPERSIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class

        ''' <summary>
        ''' Row of the flattened view. Each property casts _container to BV_BDMERKIDBERView and
        ''' reads or writes through one of its 23 mapped columns. The DisplayName attributes from
        ''' System.ComponentModel supply the labels that property-descriptor consumers such as data
        ''' binding show.
        ''' </summary>
        Public Class BV_BDMERKIDBERRowView
            Inherits ModelRowView

            ''' <summary>
            ''' The eight parent-table properties are labelled with the bare source column name,
            ''' without the BV_BDMERKIDBER_ prefix.
            ''' </summary>
            <System.ComponentModel.DisplayName("ID")>
            Public Property BV_BDMERKIDBER_ID() As String
                Get
                    Return [Get](CType(_container, BV_BDMERKIDBERView).BV_BDMERKIDBER_IDColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_BDMERKIDBERView).BV_BDMERKIDBER_IDColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("IDFIC")>
            Public Property BV_BDMERKIDBER_IDFIC() As String
                Get
                    Return [Get](CType(_container, BV_BDMERKIDBERView).BV_BDMERKIDBER_IDFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_BDMERKIDBERView).BV_BDMERKIDBER_IDFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("IDQMODE")>
            Public Property BV_BDMERKIDBER_IDQMODE() As String
                Get
                    Return [Get](CType(_container, BV_BDMERKIDBERView).BV_BDMERKIDBER_IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_BDMERKIDBERView).BV_BDMERKIDBER_IDQMODEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The label matches the source column name, while the property name keeps the view
            ''' prefix.
            ''' </summary>
            <System.ComponentModel.DisplayName("IDINFOCONDPARAM")>
            Public Property BV_BDMERKIDBER_IDINFOCONDPARAM() As String
                Get
                    Return [Get](CType(_container, BV_BDMERKIDBERView).BV_BDMERKIDBER_IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_BDMERKIDBERView).BV_BDMERKIDBER_IDINFOCONDPARAMColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("IDDB")>
            Public Property BV_BDMERKIDBER_IDDB() As String
                Get
                    Return [Get](CType(_container, BV_BDMERKIDBERView).BV_BDMERKIDBER_IDDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_BDMERKIDBERView).BV_BDMERKIDBER_IDDBColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("ID1")>
            Public Property BV_BDMERKIDBER_ID1() As String
                Get
                    Return [Get](CType(_container, BV_BDMERKIDBERView).BV_BDMERKIDBER_ID1Column)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_BDMERKIDBERView).BV_BDMERKIDBER_ID1Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("ID2")>
            Public Property BV_BDMERKIDBER_ID2() As String
                Get
                    Return [Get](CType(_container, BV_BDMERKIDBERView).BV_BDMERKIDBER_ID2Column)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_BDMERKIDBERView).BV_BDMERKIDBER_ID2Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("ID3")>
            Public Property BV_BDMERKIDBER_ID3() As String
                Get
                    Return [Get](CType(_container, BV_BDMERKIDBERView).BV_BDMERKIDBER_ID3Column)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_BDMERKIDBERView).BV_BDMERKIDBER_ID3Column, value)
                End Set
            End Property


            ''' <summary>
            ''' For each child, the VALUE column is labelled with the table name plus _DESC, and the
            ''' VALUEDB column carries the bare table name. This follows the value/description
            ''' pairing of BDMERK and BDMERK_DESC on the table row; the other three columns keep
            ''' their view names as labels.
            ''' </summary>
            <System.ComponentModel.DisplayName("BDMERKIDBER_DESC")>
            Public Property BDMERKIDBER_VALUE() As String
                Get
                    Return [Get](CType(_container, BV_BDMERKIDBERView).BDMERKIDBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_BDMERKIDBERView).BDMERKIDBER_VALUEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("BDMERKIDBER_VALUEFIC")>
            Public Property BDMERKIDBER_VALUEFIC() As String
                Get
                    Return [Get](CType(_container, BV_BDMERKIDBERView).BDMERKIDBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_BDMERKIDBERView).BDMERKIDBER_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("BDMERKIDBER_VALUEQMODE")>
            Public Property BDMERKIDBER_VALUEQMODE() As String
                Get
                    Return [Get](CType(_container, BV_BDMERKIDBERView).BDMERKIDBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_BDMERKIDBERView).BDMERKIDBER_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("BDMERKIDBER_VALUEINFOCONDPARAM")>
            Public Property BDMERKIDBER_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](CType(_container, BV_BDMERKIDBERView).BDMERKIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_BDMERKIDBERView).BDMERKIDBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' This setter writes through the mapped view column and does not call BDMERK on the
            ''' table row, so that setter's coupled update of VALUE does not run here.
            ''' </summary>
            <System.ComponentModel.DisplayName("BDMERKIDBER")>
            Public Property BDMERKIDBER_VALUEDB() As String
                Get
                    Return [Get](CType(_container, BV_BDMERKIDBERView).BDMERKIDBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_BDMERKIDBERView).BDMERKIDBER_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Description column of the BDMERKDTIDBER child, labelled with the _DESC suffix like
            ''' the other two children.
            ''' </summary>
            <System.ComponentModel.DisplayName("BDMERKDTIDBER_DESC")>
            Public Property BDMERKDTIDBER_VALUE() As String
                Get
                    Return [Get](CType(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("BDMERKDTIDBER_VALUEFIC")>
            Public Property BDMERKDTIDBER_VALUEFIC() As String
                Get
                    Return [Get](CType(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("BDMERKDTIDBER_VALUEQMODE")>
            Public Property BDMERKDTIDBER_VALUEQMODE() As String
                Get
                    Return [Get](CType(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("BDMERKDTIDBER_VALUEINFOCONDPARAM")>
            Public Property BDMERKDTIDBER_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](CType(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Labelled with the plain table name, as VALUEDB holds the stored value. Writing here
            ''' does not go through BDMERKDT's setter.
            ''' </summary>
            <System.ComponentModel.DisplayName("BDMERKDTIDBER")>
            Public Property BDMERKDTIDBER_VALUEDB() As String
                Get
                    Return [Get](CType(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Description column of the BDMERKPERSIDBER child; it reads and writes VALUE through
            ''' the view column.
            ''' </summary>
            <System.ComponentModel.DisplayName("BDMERKPERSIDBER_DESC")>
            Public Property BDMERKPERSIDBER_VALUE() As String
                Get
                    Return [Get](CType(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_VALUEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("BDMERKPERSIDBER_VALUEFIC")>
            Public Property BDMERKPERSIDBER_VALUEFIC() As String
                Get
                    Return [Get](CType(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("BDMERKPERSIDBER_VALUEQMODE")>
            Public Property BDMERKPERSIDBER_VALUEQMODE() As String
                Get
                    Return [Get](CType(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("BDMERKPERSIDBER_VALUEINFOCONDPARAM")>
            Public Property BDMERKPERSIDBER_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](CType(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Stored value of the BDMERKPERSIDBER child, labelled with the plain table name.
            ''' Writing here does not call BDMERKPERS on the table row, so VALUE is left as it was.
            ''' </summary>
            <System.ComponentModel.DisplayName("BDMERKPERSIDBER")>
            Public Property BDMERKPERSIDBER_VALUEDB() As String
                Get
                    Return [Get](CType(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_VALUEDBColumn, value)
                End Set
            End Property
        End Class

    End Class

End Namespace
