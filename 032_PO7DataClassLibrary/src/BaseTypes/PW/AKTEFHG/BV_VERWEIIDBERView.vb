' Flattens three child tables (VERWEIIDBER, VERWEIBEMIDBER and VERWEIIPCIDBER), linked to one base
' row, into a single view row of thirty string columns. BV_VERWEIIDBERTable holds IDX, PKEY and
' REFPKEY. Its parent-table constructor builds the three child tables and relates their REFPKEY to
' its PKEY. On the base row, one accessor per child finds the child row whose REFPKEY equals the
' base PKEY and creates it on first use. A pair of string properties per child writes one value
' into both VALUEDB and VALUE. BV_VERWEIIDBERView maps ten columns of each child table into its
' own column list, BV_VERWEIIDBERRowView reads and writes them through those column fields, and
' CreateView picks a view constructor from the runtime type of the parent row.
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Collections
Imports ObroFen.Common.CommonFunctions
Imports PatConstants

Namespace BaseTypes.PW.AKTEFHG

    Partial Public Class BV_VERWEIIDBERView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "ctors"

        ''' <summary>
        ''' Builds the view straight over a base table, with no parent row. CreateView takes this
        ''' path when it is given no parent row. Every constructor passes the same view name,
        ''' P5AKTE_BV_VERWEIIDBER, so a view built by any route carries that name.
        ''' </summary>
        Public Sub New(ByVal mt As BV_VERWEIIDBERTable)
            MyBase.New("P5AKTE_BV_VERWEIIDBER", mt)
        End Sub


        ''' <summary>
        ''' Builds the view below a P5AKTE row view, following the given relation. This overload and
        ''' the next three differ only in the static type of parentRow. CreateView casts the parent
        ''' row to whichever of these four types it matches and calls that overload.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
            MyBase.New("P5AKTE_BV_VERWEIIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Counterpart of the overload above for the table-row form of a P5AKTE row rather than its
        ''' row view.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
            MyBase.New("P5AKTE_BV_VERWEIIDBER", parentRow, relation)
        End Sub


        ''' <summary>
        ''' Takes a row view of this same view type as the parent, so a BV_VERWEIIDBERView can sit
        ''' below one of its own rows through the relation passed in.
        ''' </summary>
        Public Sub New(ByVal parentRow As BV_VERWEIIDBERRowView, ByVal relation As ModelRelation)
            MyBase.New("P5AKTE_BV_VERWEIIDBER", parentRow, relation)
        End Sub


        ''' <summary>
        ''' Table-row counterpart of the previous overload: the parent is a BV_VERWEIIDBERRow of the
        ''' base table instead of a row view.
        ''' </summary>
        Public Sub New(ByVal parentRow As BV_VERWEIIDBERTable.BV_VERWEIIDBERRow, ByVal relation As ModelRelation)
            MyBase.New("P5AKTE_BV_VERWEIIDBER", parentRow, relation)
        End Sub


#End Region

        ''' <summary>
        ''' Builds thirty view columns, ten per child table, each wrapping the column of the same
        ''' name in that child table. The children's PKEY, REFPKEY and IDX are not exposed here.
        ''' Columns are added in a fixed order: VERWEIIDBER, then VERWEIBEMIDBER, then
        ''' VERWEIIPCIDBER, with the ID group before the VALUE group in each. The protected fields
        ''' assigned here are what the public column properties return, so those properties give
        ''' Nothing until this method has run.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' The child tables are fetched from _tables by the names their constructors pass to
            ' the base class. DirectCast throws InvalidCastException if an entry has a different
            ' type. If an entry is Nothing, the first column built from it below throws
            ' NullReferenceException.
            Dim baseVERWEIIDBERTables = DirectCast(_tables.Value("VERWEIIDBER"), VERWEIIDBERTable)
            Dim baseVERWEIBEMIDBERTables = DirectCast(_tables.Value("VERWEIBEMIDBER"), VERWEIBEMIDBERTable)
            Dim baseVERWEIIPCIDBERTables = DirectCast(_tables.Value("VERWEIIPCIDBER"), VERWEIIPCIDBERTable)
            ' Each view column is named child-table name, underscore, child column name; for
            ' example, VERWEIIDBER with IDColumn gives VERWEIIDBER_ID. The row view's property
            ' names repeat these names. The two Nothing arguments are passed the same way for all
            ' thirty columns.
            _VERWEIIDBER_IDColumn = New ModelColumn(Of String, String)("VERWEIIDBER_ID", baseVERWEIIDBERTables.IDColumn, Nothing, Nothing)
            ' Each column is both stored in its field and added to Columns. A column that is only
            ' assigned to its field is reachable through the typed property but is not part of the
            ' view's column list.
            Columns.Add(_VERWEIIDBER_IDColumn)
            _VERWEIIDBER_IDFICColumn = New ModelColumn(Of String, String)("VERWEIIDBER_IDFIC", baseVERWEIIDBERTables.IDFICColumn, Nothing, Nothing)
            Columns.Add(_VERWEIIDBER_IDFICColumn)
            _VERWEIIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("VERWEIIDBER_IDQMODE", baseVERWEIIDBERTables.IDQMODEColumn, Nothing, Nothing)
            Columns.Add(_VERWEIIDBER_IDQMODEColumn)
            _VERWEIIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VERWEIIDBER_IDINFOCONDPARAM", baseVERWEIIDBERTables.IDINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_VERWEIIDBER_IDINFOCONDPARAMColumn)
            _VERWEIIDBER_IDDBColumn = New ModelColumn(Of String, String)("VERWEIIDBER_IDDB", baseVERWEIIDBERTables.IDDBColumn, Nothing, Nothing)
            Columns.Add(_VERWEIIDBER_IDDBColumn)
            ' VALUE and VALUEDB are separate view columns, even though the base row's VERWEI
            ' setter writes the same string into both of them in the child row.
            _VERWEIIDBER_VALUEColumn = New ModelColumn(Of String, String)("VERWEIIDBER_VALUE", baseVERWEIIDBERTables.VALUEColumn, Nothing, Nothing)
            Columns.Add(_VERWEIIDBER_VALUEColumn)
            _VERWEIIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("VERWEIIDBER_VALUEFIC", baseVERWEIIDBERTables.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_VERWEIIDBER_VALUEFICColumn)
            _VERWEIIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("VERWEIIDBER_VALUEQMODE", baseVERWEIIDBERTables.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_VERWEIIDBER_VALUEQMODEColumn)
            _VERWEIIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VERWEIIDBER_VALUEINFOCONDPARAM", baseVERWEIIDBERTables.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_VERWEIIDBER_VALUEINFOCONDPARAMColumn)
            _VERWEIIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("VERWEIIDBER_VALUEDB", baseVERWEIIDBERTables.VALUEDBColumn, Nothing, Nothing)
            ' Last column of the VERWEIIDBER block: ten columns from that child table have now
            ' been added.
            Columns.Add(_VERWEIIDBER_VALUEDBColumn)

            ' Second block: the same ten-column pattern applied to VERWEIBEMIDBER through
            ' baseVERWEIBEMIDBERTables. The three blocks are independent, so adding or removing a
            ' column in one leaves the other two unchanged.
            _VERWEIBEMIDBER_IDColumn = New ModelColumn(Of String, String)("VERWEIBEMIDBER_ID", baseVERWEIBEMIDBERTables.IDColumn, Nothing, Nothing)
            Columns.Add(_VERWEIBEMIDBER_IDColumn)
            _VERWEIBEMIDBER_IDFICColumn = New ModelColumn(Of String, String)("VERWEIBEMIDBER_IDFIC", baseVERWEIBEMIDBERTables.IDFICColumn, Nothing, Nothing)
            Columns.Add(_VERWEIBEMIDBER_IDFICColumn)
            _VERWEIBEMIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("VERWEIBEMIDBER_IDQMODE", baseVERWEIBEMIDBERTables.IDQMODEColumn, Nothing, Nothing)
            Columns.Add(_VERWEIBEMIDBER_IDQMODEColumn)
            _VERWEIBEMIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VERWEIBEMIDBER_IDINFOCONDPARAM", baseVERWEIBEMIDBERTables.IDINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_VERWEIBEMIDBER_IDINFOCONDPARAMColumn)
            _VERWEIBEMIDBER_IDDBColumn = New ModelColumn(Of String, String)("VERWEIBEMIDBER_IDDB", baseVERWEIBEMIDBERTables.IDDBColumn, Nothing, Nothing)
            Columns.Add(_VERWEIBEMIDBER_IDDBColumn)
            ' VALUE column of VERWEIBEMIDBER; the row view shows it under the display name
            ' VERWEIBEMIDBER_DESC.
            _VERWEIBEMIDBER_VALUEColumn = New ModelColumn(Of String, String)("VERWEIBEMIDBER_VALUE", baseVERWEIBEMIDBERTables.VALUEColumn, Nothing, Nothing)
            Columns.Add(_VERWEIBEMIDBER_VALUEColumn)
            _VERWEIBEMIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("VERWEIBEMIDBER_VALUEFIC", baseVERWEIBEMIDBERTables.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_VERWEIBEMIDBER_VALUEFICColumn)
            _VERWEIBEMIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("VERWEIBEMIDBER_VALUEQMODE", baseVERWEIBEMIDBERTables.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_VERWEIBEMIDBER_VALUEQMODEColumn)
            _VERWEIBEMIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VERWEIBEMIDBER_VALUEINFOCONDPARAM", baseVERWEIBEMIDBERTables.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_VERWEIBEMIDBER_VALUEINFOCONDPARAMColumn)
            _VERWEIBEMIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("VERWEIBEMIDBER_VALUEDB", baseVERWEIBEMIDBERTables.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_VERWEIBEMIDBER_VALUEDBColumn)

            ' Third block, for VERWEIIPCIDBER. When this block ends, the method has added thirty
            ' columns, with VERWEIIPCIDBER_VALUEDB added last.
            _VERWEIIPCIDBER_IDColumn = New ModelColumn(Of String, String)("VERWEIIPCIDBER_ID", baseVERWEIIPCIDBERTables.IDColumn, Nothing, Nothing)
            Columns.Add(_VERWEIIPCIDBER_IDColumn)
            _VERWEIIPCIDBER_IDFICColumn = New ModelColumn(Of String, String)("VERWEIIPCIDBER_IDFIC", baseVERWEIIPCIDBERTables.IDFICColumn, Nothing, Nothing)
            Columns.Add(_VERWEIIPCIDBER_IDFICColumn)
            _VERWEIIPCIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("VERWEIIPCIDBER_IDQMODE", baseVERWEIIPCIDBERTables.IDQMODEColumn, Nothing, Nothing)
            Columns.Add(_VERWEIIPCIDBER_IDQMODEColumn)
            _VERWEIIPCIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VERWEIIPCIDBER_IDINFOCONDPARAM", baseVERWEIIPCIDBERTables.IDINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_VERWEIIPCIDBER_IDINFOCONDPARAMColumn)
            _VERWEIIPCIDBER_IDDBColumn = New ModelColumn(Of String, String)("VERWEIIPCIDBER_IDDB", baseVERWEIIPCIDBERTables.IDDBColumn, Nothing, Nothing)
            Columns.Add(_VERWEIIPCIDBER_IDDBColumn)
            _VERWEIIPCIDBER_VALUEColumn = New ModelColumn(Of String, String)("VERWEIIPCIDBER_VALUE", baseVERWEIIPCIDBERTables.VALUEColumn, Nothing, Nothing)
            Columns.Add(_VERWEIIPCIDBER_VALUEColumn)
            _VERWEIIPCIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("VERWEIIPCIDBER_VALUEFIC", baseVERWEIIPCIDBERTables.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_VERWEIIPCIDBER_VALUEFICColumn)
            _VERWEIIPCIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("VERWEIIPCIDBER_VALUEQMODE", baseVERWEIIPCIDBERTables.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_VERWEIIPCIDBER_VALUEQMODEColumn)
            _VERWEIIPCIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VERWEIIPCIDBER_VALUEINFOCONDPARAM", baseVERWEIIPCIDBERTables.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_VERWEIIPCIDBER_VALUEINFOCONDPARAMColumn)
            _VERWEIIPCIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("VERWEIIPCIDBER_VALUEDB", baseVERWEIIPCIDBERTables.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_VERWEIIPCIDBER_VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Backing field for the view column over VERWEIIDBER.ID. It is Protected, so derived
        ''' classes can also assign it, and it holds Nothing until CreateColumns runs.
        ''' </summary>
        Protected _VERWEIIDBER_IDColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Read-only accessor used by BV_VERWEIIDBERRowView.VERWEIIDBER_ID. It hands out the column
        ''' object itself, not a cell value.
        ''' </summary>
        Public ReadOnly Property VERWEIIDBER_IDColumn As ModelColumn(Of String, String)
            Get
                Return _VERWEIIDBER_IDColumn
            End Get
        End Property

        Protected _VERWEIIDBER_IDFICColumn As ModelColumn(Of String, String)
        Public ReadOnly Property VERWEIIDBER_IDFICColumn As ModelColumn(Of String, String)
            Get
                Return _VERWEIIDBER_IDFICColumn
            End Get
        End Property

        Protected _VERWEIIDBER_IDQMODEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property VERWEIIDBER_IDQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _VERWEIIDBER_IDQMODEColumn
            End Get
        End Property

        Protected _VERWEIIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Public ReadOnly Property VERWEIIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _VERWEIIDBER_IDINFOCONDPARAMColumn
            End Get
        End Property

        Protected _VERWEIIDBER_IDDBColumn As ModelColumn(Of String, String)
        Public ReadOnly Property VERWEIIDBER_IDDBColumn As ModelColumn(Of String, String)
            Get
                Return _VERWEIIDBER_IDDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Column over the child's VALUE. Through the row view it appears as VERWEIIDBER_DESC.
        ''' </summary>
        Protected _VERWEIIDBER_VALUEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property VERWEIIDBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _VERWEIIDBER_VALUEColumn
            End Get
        End Property

        Protected _VERWEIIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Public ReadOnly Property VERWEIIDBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _VERWEIIDBER_VALUEFICColumn
            End Get
        End Property

        Protected _VERWEIIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property VERWEIIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _VERWEIIDBER_VALUEQMODEColumn
            End Get
        End Property

        Protected _VERWEIIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Public ReadOnly Property VERWEIIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _VERWEIIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        ''' <summary>
        ''' Column over the child's VALUEDB. Through the row view it appears under the bare name
        ''' VERWEIIDBER.
        ''' </summary>
        Protected _VERWEIIDBER_VALUEDBColumn As ModelColumn(Of String, String)
        Public ReadOnly Property VERWEIIDBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _VERWEIIDBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' First of the ten VERWEIBEMIDBER column fields. Like the VERWEIIDBER fields, it is set
        ''' only by CreateColumns in this class.
        ''' </summary>
        Protected _VERWEIBEMIDBER_IDColumn As ModelColumn(Of String, String)
        Public ReadOnly Property VERWEIBEMIDBER_IDColumn As ModelColumn(Of String, String)
            Get
                Return _VERWEIBEMIDBER_IDColumn
            End Get
        End Property

        Protected _VERWEIBEMIDBER_IDFICColumn As ModelColumn(Of String, String)
        Public ReadOnly Property VERWEIBEMIDBER_IDFICColumn As ModelColumn(Of String, String)
            Get
                Return _VERWEIBEMIDBER_IDFICColumn
            End Get
        End Property

        Protected _VERWEIBEMIDBER_IDQMODEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property VERWEIBEMIDBER_IDQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _VERWEIBEMIDBER_IDQMODEColumn
            End Get
        End Property

        Protected _VERWEIBEMIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Public ReadOnly Property VERWEIBEMIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _VERWEIBEMIDBER_IDINFOCONDPARAMColumn
            End Get
        End Property

        Protected _VERWEIBEMIDBER_IDDBColumn As ModelColumn(Of String, String)
        Public ReadOnly Property VERWEIBEMIDBER_IDDBColumn As ModelColumn(Of String, String)
            Get
                Return _VERWEIBEMIDBER_IDDBColumn
            End Get
        End Property

        Protected _VERWEIBEMIDBER_VALUEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property VERWEIBEMIDBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _VERWEIBEMIDBER_VALUEColumn
            End Get
        End Property

        Protected _VERWEIBEMIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Public ReadOnly Property VERWEIBEMIDBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _VERWEIBEMIDBER_VALUEFICColumn
            End Get
        End Property

        Protected _VERWEIBEMIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property VERWEIBEMIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _VERWEIBEMIDBER_VALUEQMODEColumn
            End Get
        End Property

        Protected _VERWEIBEMIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Public ReadOnly Property VERWEIBEMIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _VERWEIBEMIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Protected _VERWEIBEMIDBER_VALUEDBColumn As ModelColumn(Of String, String)
        Public ReadOnly Property VERWEIBEMIDBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _VERWEIBEMIDBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' First of the ten VERWEIIPCIDBER column fields. Its property follows the same pattern as
        ''' the two groups above.
        ''' </summary>
        Protected _VERWEIIPCIDBER_IDColumn As ModelColumn(Of String, String)
        Public ReadOnly Property VERWEIIPCIDBER_IDColumn As ModelColumn(Of String, String)
            Get
                Return _VERWEIIPCIDBER_IDColumn
            End Get
        End Property

        Protected _VERWEIIPCIDBER_IDFICColumn As ModelColumn(Of String, String)
        Public ReadOnly Property VERWEIIPCIDBER_IDFICColumn As ModelColumn(Of String, String)
            Get
                Return _VERWEIIPCIDBER_IDFICColumn
            End Get
        End Property

        Protected _VERWEIIPCIDBER_IDQMODEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property VERWEIIPCIDBER_IDQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _VERWEIIPCIDBER_IDQMODEColumn
            End Get
        End Property

        Protected _VERWEIIPCIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Public ReadOnly Property VERWEIIPCIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _VERWEIIPCIDBER_IDINFOCONDPARAMColumn
            End Get
        End Property

        Protected _VERWEIIPCIDBER_IDDBColumn As ModelColumn(Of String, String)
        Public ReadOnly Property VERWEIIPCIDBER_IDDBColumn As ModelColumn(Of String, String)
            Get
                Return _VERWEIIPCIDBER_IDDBColumn
            End Get
        End Property

        Protected _VERWEIIPCIDBER_VALUEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property VERWEIIPCIDBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _VERWEIIPCIDBER_VALUEColumn
            End Get
        End Property

        Protected _VERWEIIPCIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Public ReadOnly Property VERWEIIPCIDBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _VERWEIIPCIDBER_VALUEFICColumn
            End Get
        End Property

        Protected _VERWEIIPCIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property VERWEIIPCIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _VERWEIIPCIDBER_VALUEQMODEColumn
            End Get
        End Property

        Protected _VERWEIIPCIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Public ReadOnly Property VERWEIIPCIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _VERWEIIPCIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        ''' <summary>
        ''' Last column field. Its property serves BV_VERWEIIDBERRowView.VERWEIIPCIDBER_VALUEDB.
        ''' </summary>
        Protected _VERWEIIPCIDBER_VALUEDBColumn As ModelColumn(Of String, String)
        Public ReadOnly Property VERWEIIPCIDBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _VERWEIIPCIDBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps each inner row the base view supplies in a BV_VERWEIIDBERRowView built with this
        ''' view. The row view's properties cast _container to BV_VERWEIIDBERView and reach this
        ''' view's column fields through it.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New BV_VERWEIIDBERRowView(Me, innerRow)
        End Function

        ''' <summary>
        ''' Reports the same row type that NewRow constructs. Keep the two in step if the row class
        ''' is replaced.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(BV_VERWEIIDBERRowView)
            End Get
        End Property
    End Class

    Partial Public Class BV_VERWEIIDBERView

#Region "Base Table BV_VERWEIIDBER"

        Partial Public Class BV_VERWEIIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Ordinal column with default 0. With PKEY and REFPKEY, it makes up the base table's
            ''' own data; everything else lives in the three child tables.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            ''' <summary>
            ''' Primary key, flagged IsPKey. The _Row accessors on the typed row use its value as
            ''' the REFPKEY they search for in each child table.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' Key of another row. Nothing in this class assigns it, so it stays Nothing unless a
            ''' caller sets it.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)

            ''' <summary>
            ''' Parameterless constructor used by Clone. It adds the three own columns and runs
            ''' InitClass, but unlike the parent-table constructor it runs neither CreateChildTables
            ''' nor CreateRelation.
            ''' </summary>
            Protected Sub New()
                MyBase.New("BV_VERWEIIDBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Main constructor: attaches to a P5AKTE table and builds the full structure.
            ''' AddColumns must run first so that Columns.Column("PKEY") resolves. CreateChildTables
            ''' must run before the relations, because Column("VERWEIIDBER", "REFPKEY") looks the
            ''' child tables up by name. InitClass runs last, after columns, children and relations
            ''' exist.
            ''' </summary>
            Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
                MyBase.New("BV_VERWEIIDBER", parentTable)
                AddColumns()
                ' Builds the three child tables with this table as their parent. Their names are
                ' the ones used right after by Column, and later by GetSafeChildTableProperties
                ' and the view's _tables lookups.
                CreateChildTables()
                ' Relates this table's PKEY to each child's REFPKEY. Each relation name is
                ' BV_VERWEIIDBER_ followed by the child name, and the final True is passed the
                ' same way for all three.
                CreateRelation("BV_VERWEIIDBER_VERWEIIDBER", Columns.Column("PKEY"), Column("VERWEIIDBER", "REFPKEY"), True)
                CreateRelation("BV_VERWEIIDBER_VERWEIBEMIDBER", Columns.Column("PKEY"), Column("VERWEIBEMIDBER", "REFPKEY"), True)
                CreateRelation("BV_VERWEIIDBER_VERWEIIPCIDBER", Columns.Column("PKEY"), Column("VERWEIIPCIDBER", "REFPKEY"), True)
                InitClass()
            End Sub

            ''' <summary>
            ''' Creates a fresh table through the protected constructor and copies only Expressions
            ''' and ExtendedProperties into it. This method does not copy rows, the parent link,
            ''' child tables or relations.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim cln As ObroFen.Data.ModelTable = New BV_VERWEIIDBERTable
                Expressions.CopyTo(cln.Expressions)
                ExtendedProperties.CopyTo(cln.ExtendedProperties)
                Return cln
            End Function

            ''' <summary>
            ''' Adds IDX, PKEY and REFPKEY in that order. Both constructors call it before anything
            ''' else touches Columns, and the main constructor's Columns.Column("PKEY") depends on
            ''' it.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(IDXColumn)
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
            End Sub

            ''' <summary>
            ''' Overridable. Each child is created with Me as its parent, and the local variables
            ''' are dropped as soon as the method ends. An override must still create tables named
            ''' VERWEIIDBER, VERWEIBEMIDBER and VERWEIIPCIDBER, because the constructor's
            ''' CreateRelation calls name them right after.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim tVERWEIIDBER = New VERWEIIDBERTable(Me)
                Dim tVERWEIBEMIDBER = New VERWEIBEMIDBERTable(Me)
                Dim tVERWEIIPCIDBER = New VERWEIIPCIDBERTable(Me)
            End Sub

            ''' <summary>
            ''' Picks a view constructor by the runtime type of parentRow, testing top to bottom;
            ''' the first match wins. With no row, it builds a top-level view over this table and
            ''' ignores parentRelation. Each of the four known row types goes to its typed overload,
            ''' and any other type goes to MyBase.CreateView. For example, a P5AKTETable.P5AKTERow
            ''' fails the Nothing and P5AKTERowView tests and reaches the third branch.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New BV_VERWEIIDBERView(Me)
                ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
                    Return New BV_VERWEIIDBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
                ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
                    Return New BV_VERWEIIDBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
                ElseIf TypeOf parentRow Is BV_VERWEIIDBERRowView Then
                    Return New BV_VERWEIIDBERView(CType(parentRow, BV_VERWEIIDBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is BV_VERWEIIDBERTable.BV_VERWEIIDBERRow Then
                    Return New BV_VERWEIIDBERView(CType(parentRow, BV_VERWEIIDBERTable.BV_VERWEIIDBERRow), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Writes the row's RowIdentifier into PrimaryKeyColumn and returns the same row
            ''' object, so NewRow hands out a row that already carries that value.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates the typed row and passes it through InitRow. It does not call AddRow; the
            ''' find-or-create accessors on the child tables add their rows themselves.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New BV_VERWEIIDBERRow(Me))

            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(BV_VERWEIIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Reports VIRTUAL for the base table; the three child tables report VIRTUALCHILD.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.VIRTUAL
                End Get
            End Property

            ''' <summary>
            ''' Typed row of the base table. Besides IDX, PKEY and REFPKEY, it offers one _Row
            ''' accessor per child table that finds or creates the matching child row. It also
            ''' offers a pair of string properties per child over that row's VALUEDB and VALUE.
            ''' </summary>
            Public Class BV_VERWEIIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As BV_VERWEIIDBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Each typed property casts _container to BV_VERWEIIDBERTable to reach its column
                ''' field, so CType throws InvalidCastException if the row's container is another
                ''' table type.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, BV_VERWEIIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](CType(_container, BV_VERWEIIDBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' PKEY is the link value for all three child tables. If it changes after child
                ''' rows exist, the _Row accessors no longer find those rows and create new ones
                ''' under the new key.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, BV_VERWEIIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, BV_VERWEIIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, BV_VERWEIIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, BV_VERWEIIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' Returns the VERWEIIDBER child row for this row and creates it if none exists, so
                ''' merely reading this property can add a row. It asks the REFPKEY index for rows
                ''' equal to this PKEY and returns the first hit, ignoring any others. Example: with
                ''' PKEY "k1" and no child rows, a new row with a fresh key and REFPKEY "k1" is
                ''' added and returned; a second read finds it through the index.
                ''' </summary>
                Public ReadOnly Property VERWEIIDBER_Row As VERWEIIDBERTable.VERWEIIDBERRow
                    Get
                        ' The child table is fetched by the same name CreateChildTables gave it.
                        Dim BVVERWEIIDBER As VERWEIIDBERTable = GetSafeChildTableProperties("VERWEIIDBER")
                        Dim rows = BVVERWEIIDBER.IndexContainer.GetIndex(BVVERWEIIDBER.REFPKEYColumn).Rows(PKEY)
                        ' rows.Count is used as a Boolean here: any nonzero count counts as found,
                        ' and zero falls through to creation.
                        If rows.Count Then
                            Return rows(0)
                        Else
                            Dim row As VERWEIIDBERTable.VERWEIIDBERRow = BVVERWEIIDBER.NewRow
                            ' Guid format "N" gives 32 hex digits without hyphens. The value set
                            ' here overwrites whatever InitRow left in PKEY.
                            row.PKEY = Guid.NewGuid.ToString("N")
                            ' REFPKEY is set before AddRow, so the row enters the table already
                            ' carrying the value the index lookup above searches for.
                            row.REFPKEY = PKEY
                            BVVERWEIIDBER.AddRow(row)
                            Return row
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Reads VALUEDB of the VERWEIIDBER child row. The setter writes the same string
                ''' into VALUEDB and VALUE, and VERWEI_DESC reads VALUE. Example: setting "A" while
                ''' VALUEDB holds "B" stores "A" in both columns; setting "A" again exits early and
                ''' writes nothing.
                ''' </summary>
                Public Property VERWEI As String
                    Get
                        Return VERWEIIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' The row is fetched once into a local so both writes land on the same row
                        ' without running the index lookup again.
                        Dim BVVERWEIIDBER = VERWEIIDBER_Row
                        ' Skips both writes when Compare.String reports the stored VALUEDB equal
                        ' to the new value. VALUE is not checked, so if VALUE was changed
                        ' separately it stays as it is.
                        If Compare.String(BVVERWEIIDBER.VALUEDB, value) Then Exit Property
                        BVVERWEIIDBER.VALUEDB = value
                        BVVERWEIIDBER.VALUE = value
                    End Set
                End Property
                ''' <summary>
                ''' Reads VALUE rather than VALUEDB, so it matches VERWEI until something writes
                ''' VALUE alone. Like the other _DESC properties, it has no setter.
                ''' </summary>
                Public ReadOnly Property VERWEI_DESC As String
                    Get
                        Return VERWEIIDBER_Row.Value
                    End Get
                End Property

                ''' <summary>
                ''' Same find-or-create logic as VERWEIIDBER_Row, against the VERWEIBEMIDBER table:
                ''' it returns the first row whose REFPKEY equals this PKEY, or else adds and
                ''' returns a new row with a fresh key.
                ''' </summary>
                Public ReadOnly Property VERWEIBEMIDBER_Row As VERWEIBEMIDBERTable.VERWEIBEMIDBERRow
                    Get
                        Dim BVVERWEIBEMIDBER As VERWEIBEMIDBERTable = GetSafeChildTableProperties("VERWEIBEMIDBER")
                        Dim rows = BVVERWEIBEMIDBER.IndexContainer.GetIndex(BVVERWEIBEMIDBER.REFPKEYColumn).Rows(PKEY)
                        If rows.Count Then
                            Return rows(0)
                        Else
                            Dim row As VERWEIBEMIDBERTable.VERWEIBEMIDBERRow = BVVERWEIBEMIDBER.NewRow
                            ' The child gets its own generated key; only REFPKEY ties it to this
                            ' base row.
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY
                            BVVERWEIBEMIDBER.AddRow(row)
                            Return row
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Mirrors VERWEI for VERWEIBEMIDBER: the getter returns VALUEDB, and the setter
                ''' writes VALUEDB and then VALUE unless Compare.String finds VALUEDB already equal.
                ''' Even a set that changes nothing can create the child row, because
                ''' VERWEIBEMIDBER_Row runs before the comparison.
                ''' </summary>
                Public Property VERWEIBEM As String
                    Get
                        Return VERWEIBEMIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim BVVERWEIBEMIDBER = VERWEIBEMIDBER_Row
                        If Compare.String(BVVERWEIBEMIDBER.VALUEDB, value) Then Exit Property
                        BVVERWEIBEMIDBER.VALUEDB = value
                        BVVERWEIBEMIDBER.VALUE = value
                    End Set
                End Property
                ''' <summary>
                ''' Returns the VALUE column of the VERWEIBEMIDBER child row, which the VERWEIBEM
                ''' setter keeps equal to VALUEDB.
                ''' </summary>
                Public ReadOnly Property VERWEIBEM_DESC As String
                    Get
                        Return VERWEIBEMIDBER_Row.Value
                    End Get
                End Property


                ''' <summary>
                ''' Find-or-create accessor for VERWEIIPCIDBER, built like the other two. All three
                ''' accessors search with this row's PKEY, so each child table holds the row these
                ''' accessors use for a given base row.
                ''' </summary>
                Public ReadOnly Property VERWEIIPCIDBER_Row As VERWEIIPCIDBERTable.VERWEIIPCIDBERRow
                    Get
                        Dim BVVERWEIIPCIDBER As VERWEIIPCIDBERTable = GetSafeChildTableProperties("VERWEIIPCIDBER")
                        Dim rows = BVVERWEIIPCIDBER.IndexContainer.GetIndex(BVVERWEIIPCIDBER.REFPKEYColumn).Rows(PKEY)
                        If rows.Count Then
                            Return rows(0)
                        Else
                            Dim row As VERWEIIPCIDBERTable.VERWEIIPCIDBERRow = BVVERWEIIPCIDBER.NewRow
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY
                            BVVERWEIIPCIDBER.AddRow(row)
                            Return row
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Paired accessor for VERWEIIPCIDBER: it reads VALUEDB, and its setter writes
                ''' VALUEDB and VALUE together after the same equality check as VERWEI.
                ''' </summary>
                Public Property VERWEIIPC As String
                    Get
                        Return VERWEIIPCIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim BVVERWEIIPCIDBER = VERWEIIPCIDBER_Row
                        If Compare.String(BVVERWEIIPCIDBER.VALUEDB, value) Then Exit Property
                        BVVERWEIIPCIDBER.VALUEDB = value
                        BVVERWEIIPCIDBER.VALUE = value
                    End Set
                End Property
                ''' <summary>
                ''' Reads VALUE of the VERWEIIPCIDBER child row, the counterpart of VERWEIIPC's
                ''' VALUEDB.
                ''' </summary>
                Public ReadOnly Property VERWEIIPC_DESC As String
                    Get
                        Return VERWEIIPCIDBER_Row.VALUE
                    End Get
                End Property

            End Class

        End Class

#End Region

#Region "Child Table VERWEIIDBER"

        Partial Public Class VERWEIIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Key of the child row itself. All three child tables declare the same thirteen
            ''' columns in the same order.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' Holds the base row's PKEY. It is the column the base table's relation and the base
            ''' row's index lookup use.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' Ordinal with default 0. Nothing in this class sets it, and the view does not map it.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            ''' <summary>
            ''' Start of the ID group: ID, IDFIC, IDQMODE, IDINFOCONDPARAM and IDDB. The VALUE group
            ''' below repeats the same suffixes. These ten string columns default to Nothing and are
            ''' the ones CreateColumns maps into the view.
            ''' </summary>
            Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)
            Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing)
            Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing)
            Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing)
            ''' <summary>
            ''' Written together with VALUEDB by the base row's VERWEI setter, and read by
            ''' VERWEI_DESC.
            ''' </summary>
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            ''' <summary>
            ''' Read by the base row's VERWEI getter and compared by its setter before any write.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Parameterless constructor used by Clone. A table built this way has no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("VERWEIIDBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Constructor that CreateChildTables calls. The name VERWEIIDBER passed here is the
            ''' name by which the base table, the view and the base row later find this table.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_VERWEIIDBERTable)
                MyBase.New("VERWEIIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Copies only Expressions and ExtendedProperties into a table made by the
            ''' parameterless constructor, so the clone has no parent link and no rows from this
            ''' method.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim cln As ObroFen.Data.ModelTable = New VERWEIIDBERTable
                Expressions.CopyTo(cln.Expressions)
                ExtendedProperties.CopyTo(cln.ExtendedProperties)
                Return cln
            End Function

            ''' <summary>
            ''' Sets the order of Columns: PKEY, REFPKEY and IDX first, then the ID group, then the
            ''' VALUE group.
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
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Stores RowIdentifier in PrimaryKeyColumn when the row is created. The base row's
            ''' accessor then assigns PKEY itself.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Called by BV_VERWEIIDBERRow.VERWEIIDBER_Row when no child row exists yet. That
            ''' caller then sets PKEY and REFPKEY and adds the row.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New VERWEIIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(VERWEIIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Marks this table as VIRTUALCHILD, unlike the base table's VIRTUAL.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.VIRTUALCHILD
                End Get
            End Property

            ''' <summary>
            ''' Typed row of the VERWEIIDBER child table. Each property casts _container to
            ''' VERWEIIDBERTable and reads or writes the matching column field.
            ''' </summary>
            Public Class VERWEIIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As VERWEIIDBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' The row's own key, assigned a fresh 32-digit hex string when the base row's
                ''' accessor creates the row.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, VERWEIIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, VERWEIIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Changing REFPKEY moves the row, as far as the find-or-create lookup is
                ''' concerned, to whichever base row has that PKEY.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, VERWEIIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, VERWEIIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, VERWEIIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](CType(_container, VERWEIIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return [Get](CType(_container, VERWEIIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, VERWEIIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return [Get](CType(_container, VERWEIIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, VERWEIIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return [Get](CType(_container, VERWEIIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, VERWEIIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, VERWEIIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, VERWEIIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return [Get](CType(_container, VERWEIIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, VERWEIIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE is kept equal to VALUEDB only by the base row's setters; writing it here
                ''' changes only this column.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](CType(_container, VERWEIIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, VERWEIIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](CType(_container, VERWEIIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, VERWEIIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](CType(_container, VERWEIIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, VERWEIIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, VERWEIIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, VERWEIIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is the column the base row's getter returns and its setter compares
                ''' against.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](CType(_container, VERWEIIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, VERWEIIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

#End Region

#Region "Child Table VERWEIBEMIDBER"

        Partial Public Class VERWEIBEMIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Same column layout as VERWEIIDBERTable. The view's CreateColumns depends on the ten
            ''' ID and VALUE fields existing under these names.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' Holds the PKEY of the base row this child belongs to, as set by VERWEIBEMIDBER_Row.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)
            Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing)
            Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing)
            Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

            Protected Sub New()
                MyBase.New("VERWEIBEMIDBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Constructor called from CreateChildTables. The name VERWEIBEMIDBER is what
            ''' CreateRelation, the view and GetSafeChildTableProperties use to reach this table.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_VERWEIIDBERTable)
                MyBase.New("VERWEIBEMIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Same Clone as the other child tables: a new table made by the parameterless
            ''' constructor with only Expressions and ExtendedProperties copied.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim cln As ObroFen.Data.ModelTable = New VERWEIBEMIDBERTable
                Expressions.CopyTo(cln.Expressions)
                ExtendedProperties.CopyTo(cln.ExtendedProperties)
                Return cln
            End Function

            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(IDColumn)
                Columns.Add(IDFICColumn)
                Columns.Add(IDQMODEColumn)
                Columns.Add(IDINFOCONDPARAMColumn)
                Columns.Add(IDDBColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Used by VERWEIBEMIDBER_Row to make a missing child row before it sets the keys and
            ''' adds it.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New VERWEIBEMIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(VERWEIBEMIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Reports VIRTUALCHILD, like the other two child tables.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.VIRTUALCHILD
                End Get
            End Property

            ''' <summary>
            ''' Typed row of the VERWEIBEMIDBER child table; its properties cast _container to
            ''' VERWEIBEMIDBERTable.
            ''' </summary>
            Public Class VERWEIBEMIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As VERWEIBEMIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, VERWEIBEMIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, VERWEIBEMIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' This value must equal the base row's PKEY for VERWEIBEMIDBER_Row to find the row
                ''' instead of creating another.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, VERWEIBEMIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, VERWEIBEMIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, VERWEIBEMIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](CType(_container, VERWEIBEMIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return [Get](CType(_container, VERWEIBEMIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, VERWEIBEMIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return [Get](CType(_container, VERWEIBEMIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, VERWEIBEMIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return [Get](CType(_container, VERWEIBEMIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, VERWEIBEMIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, VERWEIBEMIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, VERWEIBEMIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return [Get](CType(_container, VERWEIBEMIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, VERWEIBEMIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](CType(_container, VERWEIBEMIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, VERWEIBEMIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](CType(_container, VERWEIBEMIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, VERWEIBEMIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](CType(_container, VERWEIBEMIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, VERWEIBEMIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, VERWEIBEMIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, VERWEIBEMIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Returned by the base row's VERWEIBEM getter and written together with VALUE by
                ''' its setter.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](CType(_container, VERWEIBEMIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, VERWEIBEMIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

#End Region

#Region "Child Table VERWEIIPCIDBER"

        Partial Public Class VERWEIIPCIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Layout identical to the other two child tables. These fields are the ones the view's
            ''' third column block wraps.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' Filled from the base row's PKEY by VERWEIIPCIDBER_Row when it creates a row.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)
            Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing)
            Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing)
            Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

            Protected Sub New()
                MyBase.New("VERWEIIPCIDBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Constructor called from CreateChildTables with the base table as parent, under the
            ''' name VERWEIIPCIDBER.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_VERWEIIDBERTable)
                MyBase.New("VERWEIIPCIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Copies Expressions and ExtendedProperties into a new table built by the
            ''' parameterless constructor; nothing else is carried over here.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim cln As ObroFen.Data.ModelTable = New VERWEIIPCIDBERTable
                Expressions.CopyTo(cln.Expressions)
                ExtendedProperties.CopyTo(cln.ExtendedProperties)
                Return cln
            End Function

            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(IDColumn)
                Columns.Add(IDFICColumn)
                Columns.Add(IDQMODEColumn)
                Columns.Add(IDINFOCONDPARAMColumn)
                Columns.Add(IDDBColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Called by VERWEIIPCIDBER_Row when no row with the base row's PKEY in REFPKEY exists
            ''' yet.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New VERWEIIPCIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(VERWEIIPCIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Reports VIRTUALCHILD, like the other two child tables.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.VIRTUALCHILD
                End Get
            End Property

            ''' <summary>
            ''' Typed row of the VERWEIIPCIDBER child table; its properties cast _container to
            ''' VERWEIIPCIDBERTable.
            ''' </summary>
            Public Class VERWEIIPCIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As VERWEIIPCIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, VERWEIIPCIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, VERWEIIPCIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The find-or-create lookup matches this column against the base row's PKEY.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, VERWEIIPCIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, VERWEIIPCIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, VERWEIIPCIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](CType(_container, VERWEIIPCIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return [Get](CType(_container, VERWEIIPCIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, VERWEIIPCIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return [Get](CType(_container, VERWEIIPCIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, VERWEIIPCIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return [Get](CType(_container, VERWEIIPCIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, VERWEIIPCIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, VERWEIIPCIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, VERWEIIPCIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return [Get](CType(_container, VERWEIIPCIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, VERWEIIPCIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The base row's VERWEIIPC setter writes VALUE after VALUEDB, and VERWEIIPC_DESC
                ''' reads it.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](CType(_container, VERWEIIPCIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, VERWEIIPCIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](CType(_container, VERWEIIPCIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, VERWEIIPCIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](CType(_container, VERWEIIPCIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, VERWEIIPCIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, VERWEIIPCIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, VERWEIIPCIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Read by VERWEIIPC and compared by its setter before both columns are written.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](CType(_container, VERWEIIPCIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, VERWEIIPCIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

#End Region

    End Class

    Partial Public Class BV_VERWEIIDBERView

        Partial Public Class BV_VERWEIIDBERRowView
            Inherits ModelRowView

            ''' <summary>
            ''' Each row-view property casts _container to BV_VERWEIIDBERView and reads or writes
            ''' through that view's column field. If CreateColumns has not run yet, that field is
            ''' still Nothing.
            ''' </summary>
            <System.ComponentModel.DisplayName("VERWEIIDBER_ID")>
            Public Property VERWEIIDBER_ID As String
                Get
                    Return [Get](CType(_container, BV_VERWEIIDBERView).VERWEIIDBER_IDColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_VERWEIIDBERView).VERWEIIDBER_IDColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VERWEIIDBER_IDFIC")>
            Public Property VERWEIIDBER_IDFIC As String
                Get
                    Return [Get](CType(_container, BV_VERWEIIDBERView).VERWEIIDBER_IDFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_VERWEIIDBERView).VERWEIIDBER_IDFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VERWEIIDBER_IDQMODE")>
            Public Property VERWEIIDBER_IDQMODE As String
                Get
                    Return [Get](CType(_container, BV_VERWEIIDBERView).VERWEIIDBER_IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_VERWEIIDBERView).VERWEIIDBER_IDQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VERWEIIDBER_IDINFOCONDPARAM")>
            Public Property VERWEIIDBER_IDINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, BV_VERWEIIDBERView).VERWEIIDBER_IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_VERWEIIDBERView).VERWEIIDBER_IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VERWEIIDBER_IDDB")>
            Public Property VERWEIIDBER_IDDB As String
                Get
                    Return [Get](CType(_container, BV_VERWEIIDBERView).VERWEIIDBER_IDDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_VERWEIIDBERView).VERWEIIDBER_IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The VALUE column is displayed as VERWEIIDBER_DESC, in line with the base row, where
            ''' VERWEI_DESC reads VALUE.
            ''' </summary>
            <System.ComponentModel.DisplayName("VERWEIIDBER_DESC")>
            Public Property VERWEIIDBER_VALUE As String
                Get
                    Return [Get](CType(_container, BV_VERWEIIDBERView).VERWEIIDBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_VERWEIIDBERView).VERWEIIDBER_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VERWEIIDBER_VALUEFIC")>
            Public Property VERWEIIDBER_VALUEFIC As String
                Get
                    Return [Get](CType(_container, BV_VERWEIIDBERView).VERWEIIDBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_VERWEIIDBERView).VERWEIIDBER_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VERWEIIDBER_VALUEQMODE")>
            Public Property VERWEIIDBER_VALUEQMODE As String
                Get
                    Return [Get](CType(_container, BV_VERWEIIDBERView).VERWEIIDBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_VERWEIIDBERView).VERWEIIDBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VERWEIIDBER_VALUEINFOCONDPARAM")>
            Public Property VERWEIIDBER_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, BV_VERWEIIDBERView).VERWEIIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_VERWEIIDBERView).VERWEIIDBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB is displayed under the bare table name VERWEIIDBER, in line with the base
            ''' row, where VERWEI reads VALUEDB. The property name and the display name differ here.
            ''' </summary>
            <System.ComponentModel.DisplayName("VERWEIIDBER")>
            Public Property VERWEIIDBER_VALUEDB As String
                Get
                    Return [Get](CType(_container, BV_VERWEIIDBERView).VERWEIIDBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_VERWEIIDBERView).VERWEIIDBER_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Start of the VERWEIBEMIDBER properties. They follow the same pattern as the
            ''' VERWEIIDBER group, through the view's second column block.
            ''' </summary>
            <System.ComponentModel.DisplayName("VERWEIBEMIDBER_ID")>
            Public Property VERWEIBEMIDBER_ID As String
                Get
                    Return [Get](CType(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_IDColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_IDColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VERWEIBEMIDBER_IDFIC")>
            Public Property VERWEIBEMIDBER_IDFIC As String
                Get
                    Return [Get](CType(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_IDFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_IDFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VERWEIBEMIDBER_IDQMODE")>
            Public Property VERWEIBEMIDBER_IDQMODE As String
                Get
                    Return [Get](CType(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_IDQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VERWEIBEMIDBER_IDINFOCONDPARAM")>
            Public Property VERWEIBEMIDBER_IDINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VERWEIBEMIDBER_IDDB")>
            Public Property VERWEIBEMIDBER_IDDB As String
                Get
                    Return [Get](CType(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_IDDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Displayed as VERWEIBEMIDBER_DESC, matching VERWEIBEM_DESC on the base row, which
            ''' reads VALUE.
            ''' </summary>
            <System.ComponentModel.DisplayName("VERWEIBEMIDBER_DESC")>
            Public Property VERWEIBEMIDBER_VALUE As String
                Get
                    Return [Get](CType(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VERWEIBEMIDBER_VALUEFIC")>
            Public Property VERWEIBEMIDBER_VALUEFIC As String
                Get
                    Return [Get](CType(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VERWEIBEMIDBER_VALUEQMODE")>
            Public Property VERWEIBEMIDBER_VALUEQMODE As String
                Get
                    Return [Get](CType(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VERWEIBEMIDBER_VALUEINFOCONDPARAM")>
            Public Property VERWEIBEMIDBER_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB for VERWEIBEMIDBER, displayed under the bare table name.
            ''' </summary>
            <System.ComponentModel.DisplayName("VERWEIBEMIDBER")>
            Public Property VERWEIBEMIDBER_VALUEDB As String
                Get
                    Return [Get](CType(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Start of the VERWEIIPCIDBER properties, backed by the view's third column block.
            ''' </summary>
            <System.ComponentModel.DisplayName("VERWEIIPCIDBER_ID")>
            Public Property VERWEIIPCIDBER_ID As String
                Get
                    Return [Get](CType(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_IDColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_IDColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VERWEIIPCIDBER_IDFIC")>
            Public Property VERWEIIPCIDBER_IDFIC As String
                Get
                    Return [Get](CType(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_IDFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_IDFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VERWEIIPCIDBER_IDQMODE")>
            Public Property VERWEIIPCIDBER_IDQMODE As String
                Get
                    Return [Get](CType(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_IDQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VERWEIIPCIDBER_IDINFOCONDPARAM")>
            Public Property VERWEIIPCIDBER_IDINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VERWEIIPCIDBER_IDDB")>
            Public Property VERWEIIPCIDBER_IDDB As String
                Get
                    Return [Get](CType(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_IDDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Displayed as VERWEIIPCIDBER_DESC; on the base row, VERWEIIPC_DESC reads the same
            ''' child column, VALUE.
            ''' </summary>
            <System.ComponentModel.DisplayName("VERWEIIPCIDBER_DESC")>
            Public Property VERWEIIPCIDBER_VALUE As String
                Get
                    Return [Get](CType(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VERWEIIPCIDBER_VALUEFIC")>
            Public Property VERWEIIPCIDBER_VALUEFIC As String
                Get
                    Return [Get](CType(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VERWEIIPCIDBER_VALUEQMODE")>
            Public Property VERWEIIPCIDBER_VALUEQMODE As String
                Get
                    Return [Get](CType(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VERWEIIPCIDBER_VALUEINFOCONDPARAM")>
            Public Property VERWEIIPCIDBER_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Last property. It is displayed as VERWEIIPCIDBER and writes through the view's
            ''' VERWEIIPCIDBER_VALUEDB column.
            ''' </summary>
            <System.ComponentModel.DisplayName("VERWEIIPCIDBER")>
            Public Property VERWEIIPCIDBER_VALUEDB As String
                Get
                    Return [Get](CType(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

End Namespace
