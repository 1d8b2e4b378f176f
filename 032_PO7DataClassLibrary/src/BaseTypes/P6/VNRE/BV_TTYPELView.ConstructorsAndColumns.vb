' Completes BV_TTYPELView with its constructors, the columns it exposes and the wrapping of table
' rows into row views. Every constructor passes the view name VNRE_BV_TTYPEL to the base view
' together with either the BV_TTYPEL table or a parent row and relation, the same five shapes that
' BV_TTYPELTable.CreateView chooses between. CreateColumns fetches the BV_TTYPEL table and its
' nine children from _tables by name and builds fifty view columns, five per table, each over one
' table column. It stores them in the protected fields that the read-only properties return.
' NewRow turns a BV_TTYPELRow into a BV_TTYPELRowView, whose properties read and write through
' those columns.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Namespace BaseTypes.P6.VNRE

    Partial Public Class BV_TTYPELView

        ''' <summary>
        ''' Used by BV_TTYPELTable.CreateView when parentRow is Nothing; the view then spans the
        ''' given table with no parent row.
        ''' </summary>
        Public Sub New(ByVal mt As BV_TTYPELView.BV_TTYPELTable)
            ' All five constructors pass this same view name to the base class.
            MyBase.New("VNRE_BV_TTYPEL", mt)
        End Sub

        ''' <summary>
        ''' Parent is a VNRE row view; relation is the ModelRelation that CreateView received.
        ''' </summary>
        Public Sub New(ByVal parentRow As VNREView.VNRERowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("VNRE_BV_TTYPEL", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same as the previous constructor, for a plain VNRE table row.
        ''' </summary>
        Public Sub New(ByVal parentRow As VNREView.VNRETable.VNRERow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("VNRE_BV_TTYPEL", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Parent is a row view of this same view type, matching CreateView's third test.
        ''' </summary>
        Public Sub New(ByVal parentRow As BV_TTYPELRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("VNRE_BV_TTYPEL", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Parent is a raw BV_TTYPELRow, matching CreateView's fourth test.
        ''' </summary>
        Public Sub New(ByVal parentRow As BV_TTYPELView.BV_TTYPELTable.BV_TTYPELRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("VNRE_BV_TTYPEL", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Builds the fifty view columns from the tables the base view keeps in _tables. The string
        ''' keys are the names each table passes to its own base constructor, so renaming a table
        ''' without updating its key here breaks the lookups below.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' t1 is the parent table; t2 to t10 follow the order of
            ' BV_TTYPELTable.CreateChildTables.
            Dim t1 As BV_TTYPELView.BV_TTYPELTable = CType(_tables("BV_TTYPEL"), BV_TTYPELView.BV_TTYPELTable)
            Dim t2 As BV_TTYPELView.TTYPELTable = CType(_tables("TTYPEL"), BV_TTYPELView.TTYPELTable)
            Dim t3 As BV_TTYPELView.ANLAKTELTable = CType(_tables("ANLAKTEL"), BV_TTYPELView.ANLAKTELTable)
            Dim t4 As BV_TTYPELView.TIDELTable = CType(_tables("TIDEL"), BV_TTYPELView.TIDELTable)
            Dim t5 As BV_TTYPELView.SIDELTable = CType(_tables("SIDEL"), BV_TTYPELView.SIDELTable)
            Dim t6 As BV_TTYPELView.ETIDELTable = CType(_tables("ETIDEL"), BV_TTYPELView.ETIDELTable)
            Dim t7 As BV_TTYPELView.DIDELTable = CType(_tables("DIDEL"), BV_TTYPELView.DIDELTable)
            Dim t8 As BV_TTYPELView.IIDELTable = CType(_tables("IIDEL"), BV_TTYPELView.IIDELTable)
            Dim t9 As BV_TTYPELView.RNDELTable = CType(_tables("RNDEL"), BV_TTYPELView.RNDELTable)
            Dim t10 As BV_TTYPELView.ZDIFFELTable = CType(_tables("ZDIFFEL"), BV_TTYPELView.ZDIFFELTable)

            ' Each view column is a ModelColumn(Of String, String) built over one table column and
            ' named with the table prefix plus the column name. From the parent the view takes
            ' only ID, IDFIC, IDQMODE, IDINFOCONDPARAM and IDDB, never PKEY, REFPKEY or IDX.
            _BV_TTYPEL_IDColumn = New ModelColumn(Of String, String)("BV_TTYPEL_ID", t1.IDColumn)
            ' Each column is added right after it is built, and the field assigned just before is
            ' what BV_TTYPEL_IDColumn later returns.
            Me.Columns.Add(_BV_TTYPEL_IDColumn)

            _BV_TTYPEL_IDFICColumn = New ModelColumn(Of String, String)("BV_TTYPEL_IDFIC", t1.IDFICColumn)
            Me.Columns.Add(_BV_TTYPEL_IDFICColumn)

            _BV_TTYPEL_IDQMODEColumn = New ModelColumn(Of String, String)("BV_TTYPEL_IDQMODE", t1.IDQMODEColumn)
            Me.Columns.Add(_BV_TTYPEL_IDQMODEColumn)

            _BV_TTYPEL_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BV_TTYPEL_IDINFOCONDPARAM", t1.IDINFOCONDPARAMColumn)
            Me.Columns.Add(_BV_TTYPEL_IDINFOCONDPARAMColumn)

            ' IDDB of the parent closes the first group of five.
            _BV_TTYPEL_IDDBColumn = New ModelColumn(Of String, String)("BV_TTYPEL_IDDB", t1.IDDBColumn)
            Me.Columns.Add(_BV_TTYPEL_IDDBColumn)

            ' From each child the view takes VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and
            ' VALUEDB; TTYPELTable.VALUEDBColumn, for example, becomes the view column
            ' TTYPEL_VALUEDB.
            _TTYPEL_VALUEColumn = New ModelColumn(Of String, String)("TTYPEL_VALUE", t2.VALUEColumn)
            Me.Columns.Add(_TTYPEL_VALUEColumn)

            _TTYPEL_VALUEFICColumn = New ModelColumn(Of String, String)("TTYPEL_VALUEFIC", t2.VALUEFICColumn)
            Me.Columns.Add(_TTYPEL_VALUEFICColumn)

            _TTYPEL_VALUEQMODEColumn = New ModelColumn(Of String, String)("TTYPEL_VALUEQMODE", t2.VALUEQMODEColumn)
            Me.Columns.Add(_TTYPEL_VALUEQMODEColumn)

            _TTYPEL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("TTYPEL_VALUEINFOCONDPARAM", t2.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_TTYPEL_VALUEINFOCONDPARAMColumn)

            _TTYPEL_VALUEDBColumn = New ModelColumn(Of String, String)("TTYPEL_VALUEDB", t2.VALUEDBColumn)
            Me.Columns.Add(_TTYPEL_VALUEDBColumn)

            ' t3 is ANLAKTEL; as with every child, none of its PKEY, REFPKEY or IDX columns
            ' becomes a view column.
            _ANLAKTEL_VALUEColumn = New ModelColumn(Of String, String)("ANLAKTEL_VALUE", t3.VALUEColumn)
            Me.Columns.Add(_ANLAKTEL_VALUEColumn)

            _ANLAKTEL_VALUEFICColumn = New ModelColumn(Of String, String)("ANLAKTEL_VALUEFIC", t3.VALUEFICColumn)
            Me.Columns.Add(_ANLAKTEL_VALUEFICColumn)

            _ANLAKTEL_VALUEQMODEColumn = New ModelColumn(Of String, String)("ANLAKTEL_VALUEQMODE", t3.VALUEQMODEColumn)
            Me.Columns.Add(_ANLAKTEL_VALUEQMODEColumn)

            _ANLAKTEL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ANLAKTEL_VALUEINFOCONDPARAM", t3.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_ANLAKTEL_VALUEINFOCONDPARAMColumn)

            _ANLAKTEL_VALUEDBColumn = New ModelColumn(Of String, String)("ANLAKTEL_VALUEDB", t3.VALUEDBColumn)
            Me.Columns.Add(_ANLAKTEL_VALUEDBColumn)

            ' TIDEL columns, built over t4 with the same five-column pattern.
            _TIDEL_VALUEColumn = New ModelColumn(Of String, String)("TIDEL_VALUE", t4.VALUEColumn)
            Me.Columns.Add(_TIDEL_VALUEColumn)

            _TIDEL_VALUEFICColumn = New ModelColumn(Of String, String)("TIDEL_VALUEFIC", t4.VALUEFICColumn)
            Me.Columns.Add(_TIDEL_VALUEFICColumn)

            _TIDEL_VALUEQMODEColumn = New ModelColumn(Of String, String)("TIDEL_VALUEQMODE", t4.VALUEQMODEColumn)
            Me.Columns.Add(_TIDEL_VALUEQMODEColumn)

            _TIDEL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("TIDEL_VALUEINFOCONDPARAM", t4.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_TIDEL_VALUEINFOCONDPARAMColumn)

            _TIDEL_VALUEDBColumn = New ModelColumn(Of String, String)("TIDEL_VALUEDB", t4.VALUEDBColumn)
            Me.Columns.Add(_TIDEL_VALUEDBColumn)

            ' SIDEL columns over t5.
            _SIDEL_VALUEColumn = New ModelColumn(Of String, String)("SIDEL_VALUE", t5.VALUEColumn)
            Me.Columns.Add(_SIDEL_VALUEColumn)

            _SIDEL_VALUEFICColumn = New ModelColumn(Of String, String)("SIDEL_VALUEFIC", t5.VALUEFICColumn)
            Me.Columns.Add(_SIDEL_VALUEFICColumn)

            _SIDEL_VALUEQMODEColumn = New ModelColumn(Of String, String)("SIDEL_VALUEQMODE", t5.VALUEQMODEColumn)
            Me.Columns.Add(_SIDEL_VALUEQMODEColumn)

            _SIDEL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("SIDEL_VALUEINFOCONDPARAM", t5.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_SIDEL_VALUEINFOCONDPARAMColumn)

            _SIDEL_VALUEDBColumn = New ModelColumn(Of String, String)("SIDEL_VALUEDB", t5.VALUEDBColumn)
            Me.Columns.Add(_SIDEL_VALUEDBColumn)

            ' ETIDEL columns over t6.
            _ETIDEL_VALUEColumn = New ModelColumn(Of String, String)("ETIDEL_VALUE", t6.VALUEColumn)
            Me.Columns.Add(_ETIDEL_VALUEColumn)

            _ETIDEL_VALUEFICColumn = New ModelColumn(Of String, String)("ETIDEL_VALUEFIC", t6.VALUEFICColumn)
            Me.Columns.Add(_ETIDEL_VALUEFICColumn)

            _ETIDEL_VALUEQMODEColumn = New ModelColumn(Of String, String)("ETIDEL_VALUEQMODE", t6.VALUEQMODEColumn)
            Me.Columns.Add(_ETIDEL_VALUEQMODEColumn)

            _ETIDEL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ETIDEL_VALUEINFOCONDPARAM", t6.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_ETIDEL_VALUEINFOCONDPARAMColumn)

            _ETIDEL_VALUEDBColumn = New ModelColumn(Of String, String)("ETIDEL_VALUEDB", t6.VALUEDBColumn)
            Me.Columns.Add(_ETIDEL_VALUEDBColumn)

            ' DIDEL columns over t7.
            _DIDEL_VALUEColumn = New ModelColumn(Of String, String)("DIDEL_VALUE", t7.VALUEColumn)
            Me.Columns.Add(_DIDEL_VALUEColumn)

            _DIDEL_VALUEFICColumn = New ModelColumn(Of String, String)("DIDEL_VALUEFIC", t7.VALUEFICColumn)
            Me.Columns.Add(_DIDEL_VALUEFICColumn)

            _DIDEL_VALUEQMODEColumn = New ModelColumn(Of String, String)("DIDEL_VALUEQMODE", t7.VALUEQMODEColumn)
            Me.Columns.Add(_DIDEL_VALUEQMODEColumn)

            _DIDEL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("DIDEL_VALUEINFOCONDPARAM", t7.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_DIDEL_VALUEINFOCONDPARAMColumn)

            _DIDEL_VALUEDBColumn = New ModelColumn(Of String, String)("DIDEL_VALUEDB", t7.VALUEDBColumn)
            Me.Columns.Add(_DIDEL_VALUEDBColumn)

            ' IIDEL columns over t8.
            _IIDEL_VALUEColumn = New ModelColumn(Of String, String)("IIDEL_VALUE", t8.VALUEColumn)
            Me.Columns.Add(_IIDEL_VALUEColumn)

            _IIDEL_VALUEFICColumn = New ModelColumn(Of String, String)("IIDEL_VALUEFIC", t8.VALUEFICColumn)
            Me.Columns.Add(_IIDEL_VALUEFICColumn)

            _IIDEL_VALUEQMODEColumn = New ModelColumn(Of String, String)("IIDEL_VALUEQMODE", t8.VALUEQMODEColumn)
            Me.Columns.Add(_IIDEL_VALUEQMODEColumn)

            _IIDEL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("IIDEL_VALUEINFOCONDPARAM", t8.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_IIDEL_VALUEINFOCONDPARAMColumn)

            _IIDEL_VALUEDBColumn = New ModelColumn(Of String, String)("IIDEL_VALUEDB", t8.VALUEDBColumn)
            Me.Columns.Add(_IIDEL_VALUEDBColumn)

            ' RNDEL columns over t9.
            _RNDEL_VALUEColumn = New ModelColumn(Of String, String)("RNDEL_VALUE", t9.VALUEColumn)
            Me.Columns.Add(_RNDEL_VALUEColumn)

            _RNDEL_VALUEFICColumn = New ModelColumn(Of String, String)("RNDEL_VALUEFIC", t9.VALUEFICColumn)
            Me.Columns.Add(_RNDEL_VALUEFICColumn)

            _RNDEL_VALUEQMODEColumn = New ModelColumn(Of String, String)("RNDEL_VALUEQMODE", t9.VALUEQMODEColumn)
            Me.Columns.Add(_RNDEL_VALUEQMODEColumn)

            _RNDEL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RNDEL_VALUEINFOCONDPARAM", t9.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_RNDEL_VALUEINFOCONDPARAMColumn)

            _RNDEL_VALUEDBColumn = New ModelColumn(Of String, String)("RNDEL_VALUEDB", t9.VALUEDBColumn)
            Me.Columns.Add(_RNDEL_VALUEDBColumn)

            ' ZDIFFEL columns over t10; after these the view holds 50 columns, 5 from the parent
            ' and 5 from each of the nine children.
            _ZDIFFEL_VALUEColumn = New ModelColumn(Of String, String)("ZDIFFEL_VALUE", t10.VALUEColumn)
            Me.Columns.Add(_ZDIFFEL_VALUEColumn)

            _ZDIFFEL_VALUEFICColumn = New ModelColumn(Of String, String)("ZDIFFEL_VALUEFIC", t10.VALUEFICColumn)
            Me.Columns.Add(_ZDIFFEL_VALUEFICColumn)

            _ZDIFFEL_VALUEQMODEColumn = New ModelColumn(Of String, String)("ZDIFFEL_VALUEQMODE", t10.VALUEQMODEColumn)
            Me.Columns.Add(_ZDIFFEL_VALUEQMODEColumn)

            _ZDIFFEL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ZDIFFEL_VALUEINFOCONDPARAM", t10.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_ZDIFFEL_VALUEINFOCONDPARAMColumn)

            _ZDIFFEL_VALUEDBColumn = New ModelColumn(Of String, String)("ZDIFFEL_VALUEDB", t10.VALUEDBColumn)
            Me.Columns.Add(_ZDIFFEL_VALUEDBColumn)

        End Sub


        ''' <summary>
        ''' The column properties just return the fields, so each yields Nothing until CreateColumns
        ''' has run; BV_TTYPELRowView calls them on every get and set.
        ''' </summary>
        Public ReadOnly Property BV_TTYPEL_IDColumn As ModelColumn(Of String, String)
            Get
                Return _BV_TTYPEL_IDColumn
            End Get
        End Property

        ''' <summary>
        ''' Backs BV_TTYPELRowView.BV_TTYPEL_IDFIC, which is captioned IDFIC.
        ''' </summary>
        Public ReadOnly Property BV_TTYPEL_IDFICColumn As ModelColumn(Of String, String)
            Get
                Return _BV_TTYPEL_IDFICColumn
            End Get
        End Property

        Public ReadOnly Property BV_TTYPEL_IDQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _BV_TTYPEL_IDQMODEColumn
            End Get
        End Property

        Public ReadOnly Property BV_TTYPEL_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _BV_TTYPEL_IDINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property BV_TTYPEL_IDDBColumn As ModelColumn(Of String, String)
            Get
                Return _BV_TTYPEL_IDDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps TTYPELTable.VALUEColumn; BV_TTYPELRowView.TTYPEL_VALUE, captioned TTYPEL_DESC,
        ''' uses it.
        ''' </summary>
        Public ReadOnly Property TTYPEL_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _TTYPEL_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property TTYPEL_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _TTYPEL_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property TTYPEL_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _TTYPEL_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property TTYPEL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _TTYPEL_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps TTYPELTable.VALUEDBColumn, the column BV_TTYPELRow.TTYPEL reads and writes.
        ''' </summary>
        Public ReadOnly Property TTYPEL_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _TTYPEL_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' The ANLAKTEL group; like every child group, its five properties follow the order in
        ''' which CreateColumns builds the columns.
        ''' </summary>
        Public ReadOnly Property ANLAKTEL_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _ANLAKTEL_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ANLAKTEL_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _ANLAKTEL_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ANLAKTEL_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _ANLAKTEL_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property ANLAKTEL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _ANLAKTEL_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps ANLAKTEL's VALUEDB, which BV_TTYPELRow.ANLAKTEL compares before writing.
        ''' </summary>
        Public ReadOnly Property ANLAKTEL_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _ANLAKTEL_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Backs the property captioned TIDEL_DESC in BV_TTYPELRowView.
        ''' </summary>
        Public ReadOnly Property TIDEL_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _TIDEL_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property TIDEL_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _TIDEL_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property TIDEL_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _TIDEL_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property TIDEL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _TIDEL_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property TIDEL_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _TIDEL_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property SIDEL_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _SIDEL_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property SIDEL_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _SIDEL_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property SIDEL_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _SIDEL_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property SIDEL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _SIDEL_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps SIDEL's VALUEDB.
        ''' </summary>
        Public ReadOnly Property SIDEL_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _SIDEL_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property ETIDEL_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _ETIDEL_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ETIDEL_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _ETIDEL_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ETIDEL_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _ETIDEL_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property ETIDEL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _ETIDEL_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps ETIDEL's VALUEDB.
        ''' </summary>
        Public ReadOnly Property ETIDEL_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _ETIDEL_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property DIDEL_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _DIDEL_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property DIDEL_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _DIDEL_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property DIDEL_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _DIDEL_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property DIDEL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _DIDEL_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps DIDEL's VALUEDB.
        ''' </summary>
        Public ReadOnly Property DIDEL_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _DIDEL_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property IIDEL_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _IIDEL_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property IIDEL_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _IIDEL_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property IIDEL_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _IIDEL_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property IIDEL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _IIDEL_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps IIDEL's VALUEDB.
        ''' </summary>
        Public ReadOnly Property IIDEL_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _IIDEL_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property RNDEL_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _RNDEL_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property RNDEL_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _RNDEL_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property RNDEL_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _RNDEL_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property RNDEL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _RNDEL_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps RNDEL's VALUEDB.
        ''' </summary>
        Public ReadOnly Property RNDEL_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _RNDEL_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property ZDIFFEL_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _ZDIFFEL_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ZDIFFEL_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _ZDIFFEL_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ZDIFFEL_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _ZDIFFEL_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property ZDIFFEL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _ZDIFFEL_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        ''' <summary>
        ''' Last column property, over ZDIFFEL's VALUEDB.
        ''' </summary>
        Public ReadOnly Property ZDIFFEL_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _ZDIFFEL_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps a table row in a BV_TTYPELRowView bound to this view; innerRow must be a
        ''' BV_TTYPELRow or the CType throws InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New BV_TTYPELView.BV_TTYPELRowView(Me, CType(innerRow, BV_TTYPELView.BV_TTYPELTable.BV_TTYPELRow))
        End Function

        ' Row type
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                ' Reports the row view type, the counterpart of BV_TTYPELTable.RowType, which
                ' reports BV_TTYPELRow.
                Return GetType(BV_TTYPELView.BV_TTYPELRowView)
            End Get
        End Property

    End Class


End Namespace
