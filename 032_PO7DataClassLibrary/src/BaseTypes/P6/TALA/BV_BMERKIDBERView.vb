' Defines a flattened model view that joins one base table to two child tables and shows each base
' row, together with its two linked child values, as a single row view. The base table's public
' constructor registers its columns, builds the child tables with itself as parent, and relates
' its PKEY to each child's REFPKEY. CreateColumns then fetches all three tables by name and maps
' fifteen view columns onto their table columns. NewRow wraps a base-table row in
' BV_BMERKIDBERRowView, whose properties read and write through those view columns. On the table
' row itself, the child-row getters find a linked row through an index on REFPKEY, and create and
' add one when none exists, so reading BMERK or BMERKOP can grow a child table.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports ObroFen.Common.CommonFunctions
Imports PatConstants

Namespace BaseTypes.P6.TALA

Partial Public Class BV_BMERKIDBERView
    Inherits ObroFen.Data.Specialized.ModelView

    'Table: BV_BMERKIDBER
    Protected _BV_BMERKIDBER_IDColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' These view-column fields are assigned only in CreateColumns. Until that override has run
    ''' they hold Nothing, and the public accessors further down simply return whatever is stored.
    ''' </summary>
    Protected _BV_BMERKIDBER_IDFICColumn As ModelColumn(Of String, String)
    Protected _BV_BMERKIDBER_IDQMODEColumn As ModelColumn(Of String, String)
    Protected _BV_BMERKIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _BV_BMERKIDBER_IDDBColumn As ModelColumn(Of String, String)

    'Table: BMERKIDBER via relation: BV_BMERKIDBER_BMERKIDBER
    Protected _BMERKIDBER_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' These columns come from the first child table, whose rows point back to a base row by
    ''' REFPKEY = PKEY. The view shows them beside the base row's own ID columns.
    ''' </summary>
    Protected _BMERKIDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _BMERKIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _BMERKIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _BMERKIDBER_VALUEDBColumn As ModelColumn(Of String, String)

    'Table: BMERKOPBER via relation: BV_BMERKIDBER_BMERKOPBER
    Protected _BMERKOPBER_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' This second child table has exactly the same VALUE column names as the first. Only the
    ''' BMERKOPBER_ prefix on these fields and view-column names keeps the two sets apart.
    ''' </summary>
    Protected _BMERKOPBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _BMERKOPBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _BMERKOPBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _BMERKOPBER_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds a root view over a whole base table with no parent row. All five constructors pass
    ''' the same view name, so every variant is registered under one name.
    ''' </summary>
    Public Sub New(ByVal mt As BV_BMERKIDBERTable)
        MyBase.New("TALA_BV_BMERKIDBER", mt)
    End Sub

    ''' <summary>
    ''' This scoped form hands the parent row and relation to ModelView. CreateView chooses among
    ''' these overloads by testing the runtime type of the parent row.
    ''' </summary>
    Public Sub New(ByVal parentRow As TALAView.TALARowView, ByVal relation As ModelRelation)
        MyBase.New("TALA_BV_BMERKIDBER", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Same as the previous overload, but it accepts the raw table row instead of its row view.
    ''' </summary>
    Public Sub New(ByVal parentRow As TALAView.TALATable.TALARow, ByVal relation As ModelRelation)
        MyBase.New("TALA_BV_BMERKIDBER", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Lets a view of this kind sit under a row view of its own type.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_BMERKIDBERRowView, ByVal relation As ModelRelation)
        MyBase.New("TALA_BV_BMERKIDBER", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Same as the previous overload, but it takes the raw BV_BMERKIDBERRow instead of its row
    ''' view.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_BMERKIDBERTable.BV_BMERKIDBERRow, ByVal relation As ModelRelation)
        MyBase.New("TALA_BV_BMERKIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Builds every view column from a display name and the table column it reads, then adds them
    ''' base table first, then the first child, then the second. DirectCast throws if a looked-up
    ''' entry is not the expected table type.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' These lookup keys match the names the three table constructors pass to their base class.
        ' If a table is renamed in one place, it must be renamed in the other.
        Dim _BV_BMERKIDBER As BV_BMERKIDBERTable = DirectCast(_tables.Value("BV_BMERKIDBER"), BV_BMERKIDBERTable)
        Dim _BMERKIDBER As BMERKIDBERTable = DirectCast(_tables.Value("BMERKIDBER"), BMERKIDBERTable)
        Dim _BMERKOPBER As BMERKOPBERTable = DirectCast(_tables.Value("BMERKOPBER"), BMERKOPBERTable)

        'Table: BV_BMERKIDBER
        _BV_BMERKIDBER_IDColumn = New ModelColumn(Of String, String)(
            "BV_BMERKIDBER_ID", _BV_BMERKIDBER.IDColumn, Nothing, Nothing
        )
        ' Each column is added right after it is created, so the protected field and the Columns
        ' collection hold the same object.
        Columns.Add(_BV_BMERKIDBER_IDColumn)

        _BV_BMERKIDBER_IDFICColumn = New ModelColumn(Of String, String)(
            "BV_BMERKIDBER_IDFIC", _BV_BMERKIDBER.IDFICColumn, Nothing, Nothing
        )
        Columns.Add(_BV_BMERKIDBER_IDFICColumn)

        _BV_BMERKIDBER_IDQMODEColumn = New ModelColumn(Of String, String)(
            "BV_BMERKIDBER_IDQMODE", _BV_BMERKIDBER.IDQMODEColumn, Nothing, Nothing
        )
        Columns.Add(_BV_BMERKIDBER_IDQMODEColumn)

        _BV_BMERKIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)(
            "BV_BMERKIDBER_IDINFOCONDPARAM", _BV_BMERKIDBER.IDINFOCONDPARAMColumn, Nothing, Nothing
        )
        Columns.Add(_BV_BMERKIDBER_IDINFOCONDPARAMColumn)

        _BV_BMERKIDBER_IDDBColumn = New ModelColumn(Of String, String)(
            "BV_BMERKIDBER_IDDB", _BV_BMERKIDBER.IDDBColumn, Nothing, Nothing
        )
        Columns.Add(_BV_BMERKIDBER_IDDBColumn)

        'Table: BMERKIDBER via relation: BV_BMERKIDBER_BMERKIDBER
        _BMERKIDBER_VALUEColumn = New ModelColumn(Of String, String)(
            "BMERKIDBER_VALUE", _BMERKIDBER.VALUEColumn, Nothing, Nothing
        )
        ' The view column names carry the child table name as a prefix because both child tables
        ' use identical VALUE column names. Without the prefix, the two sets of view columns would
        ' collide.
        Columns.Add(_BMERKIDBER_VALUEColumn)

        _BMERKIDBER_VALUEFICColumn = New ModelColumn(Of String, String)(
            "BMERKIDBER_VALUEFIC", _BMERKIDBER.VALUEFICColumn, Nothing, Nothing
        )
        Columns.Add(_BMERKIDBER_VALUEFICColumn)

        _BMERKIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)(
            "BMERKIDBER_VALUEQMODE", _BMERKIDBER.VALUEQMODEColumn, Nothing, Nothing
        )
        Columns.Add(_BMERKIDBER_VALUEQMODEColumn)

        _BMERKIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)(
            "BMERKIDBER_VALUEINFOCONDPARAM", _BMERKIDBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing
        )
        Columns.Add(_BMERKIDBER_VALUEINFOCONDPARAMColumn)

        _BMERKIDBER_VALUEDBColumn = New ModelColumn(Of String, String)(
            "BMERKIDBER_VALUEDB", _BMERKIDBER.VALUEDBColumn, Nothing, Nothing
        )
        Columns.Add(_BMERKIDBER_VALUEDBColumn)

        'Table: BMERKOPBER via relation: BV_BMERKIDBER_BMERKOPBER
        _BMERKOPBER_VALUEColumn = New ModelColumn(Of String, String)(
            "BMERKOPBER_VALUE", _BMERKOPBER.VALUEColumn, Nothing, Nothing
        )
        ' These are the same five VALUE columns as the block above, but read from the second child
        ' table's column objects.
        Columns.Add(_BMERKOPBER_VALUEColumn)

        _BMERKOPBER_VALUEFICColumn = New ModelColumn(Of String, String)(
            "BMERKOPBER_VALUEFIC", _BMERKOPBER.VALUEFICColumn, Nothing, Nothing
        )
        Columns.Add(_BMERKOPBER_VALUEFICColumn)

        _BMERKOPBER_VALUEQMODEColumn = New ModelColumn(Of String, String)(
            "BMERKOPBER_VALUEQMODE", _BMERKOPBER.VALUEQMODEColumn, Nothing, Nothing
        )
        Columns.Add(_BMERKOPBER_VALUEQMODEColumn)

        _BMERKOPBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)(
            "BMERKOPBER_VALUEINFOCONDPARAM", _BMERKOPBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing
        )
        Columns.Add(_BMERKOPBER_VALUEINFOCONDPARAMColumn)

        _BMERKOPBER_VALUEDBColumn = New ModelColumn(Of String, String)(
            "BMERKOPBER_VALUEDB", _BMERKOPBER.VALUEDBColumn, Nothing, Nothing
        )
        Columns.Add(_BMERKOPBER_VALUEDBColumn)

    End Sub


    ''' <summary>
    ''' The row view reaches its columns through these read-only accessors by casting _container to
    ''' this view. They return Nothing if read before CreateColumns has run.
    ''' </summary>
    Public ReadOnly Property BV_BMERKIDBER_IDColumn As ModelColumn(Of String, String)
        Get
            Return _BV_BMERKIDBER_IDColumn
        End Get
    End Property

    Public ReadOnly Property BV_BMERKIDBER_IDFICColumn As ModelColumn(Of String, String)
        Get
            Return _BV_BMERKIDBER_IDFICColumn
        End Get
    End Property

    Public ReadOnly Property BV_BMERKIDBER_IDQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _BV_BMERKIDBER_IDQMODEColumn
        End Get
    End Property

    Public ReadOnly Property BV_BMERKIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _BV_BMERKIDBER_IDINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property BV_BMERKIDBER_IDDBColumn As ModelColumn(Of String, String)
        Get
            Return _BV_BMERKIDBER_IDDBColumn
        End Get
    End Property

    ''' <summary>
    ''' This accessor exposes a first-child column to the row view, whose BMERKIDBER_VALUE property
    ''' is labelled as the description.
    ''' </summary>
    Public ReadOnly Property BMERKIDBER_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _BMERKIDBER_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property BMERKIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _BMERKIDBER_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property BMERKIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _BMERKIDBER_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property BMERKIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _BMERKIDBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property BMERKIDBER_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _BMERKIDBER_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' This accessor exposes a second-child column, used the same way as the first-child group.
    ''' </summary>
    Public ReadOnly Property BMERKOPBER_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _BMERKOPBER_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property BMERKOPBER_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _BMERKOPBER_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property BMERKOPBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _BMERKOPBER_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property BMERKOPBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _BMERKOPBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property BMERKOPBER_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _BMERKOPBER_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' Wraps an inner table row in a row view bound to this view. CType throws if the inner row is
    ''' not a BV_BMERKIDBERRow, so this view only wraps rows of the base table.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New BV_BMERKIDBERRowView(Me, CType(innerRow, BV_BMERKIDBERTable.BV_BMERKIDBERRow))
    End Function

    ''' <summary>
    ''' Reports the wrapper type, which matches what NewRow builds.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(BV_BMERKIDBERRowView)
        End Get
    End Property

    ''' <summary>
    ''' Base table holding one row per entry: key, parent key, an integer index and five ID string
    ''' columns. Its public constructor also builds the two child tables and relates its PKEY to
    ''' their REFPKEY columns.
    ''' </summary>
    Public Class BV_BMERKIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' The columns are ReadOnly fields assigned in the constructors, so each table instance
        ''' owns its own column objects.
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
        ''' Parameterless form used by Clone. It registers the columns but, unlike the public
        ''' constructor, creates no child tables and no relations.
        ''' </summary>
        Protected Sub New()
            MyBase.New("BV_BMERKIDBER")

            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
            ' PKEY is the only column marked as primary key. InitRow fills it with the row
            ' identifier whenever a row is created.
            PKEYColumn.IsPKey = True
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            ' IDX is the only non-string column and defaults to 0. The string columns all default
            ' to Nothing.
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            IDColumn = New ModelColumn(Of String)("ID", Nothing)
            IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
            IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
            IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
            ' AddColumns adds the field values, so it must run after every field is assigned.
            ' Called earlier, it would add Nothing entries.
            AddColumns()

            ' In both constructors, InitClass is called last, after the columns are registered.
            InitClass()
        End Sub

        ''' <summary>
        ''' Builds the base table under a parent TALATable and sets up the full parent-child
        ''' structure.
        ''' </summary>
        Public Sub New(ByVal parentTable As TALAView.TALATable)
            MyBase.New("BV_BMERKIDBER", parentTable)

            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
            PKEYColumn.IsPKey = True
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            IDColumn = New ModelColumn(Of String)("ID", Nothing)
            IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
            IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
            IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
            AddColumns()
            ' The child tables are built before the relations because each relation names a
            ' REFPKEY column of a child table created here.
            CreateChildTables()
            ' Each relation links parent PKEY to child REFPKEY, the same key pair the child-row
            ' getters use to find or create a linked row. Both relations pass the same final True
            ' flag.
            CreateRelation("BV_BMERKIDBER_BMERKIDBER", Columns.Column("PKEY"), Column("BMERKIDBER", "REFPKEY"), True)
            CreateRelation("BV_BMERKIDBER_BMERKOPBER", Columns.Column("PKEY"), Column("BMERKOPBER", "REFPKEY"), True)

            InitClass()
        End Sub


        ''' <summary>
        ''' Uses the protected constructor, so the fresh table has columns but no child tables or
        ''' relations of its own. Any further copying is left to InitClone.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New BV_BMERKIDBERTable)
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
        End Sub

        ''' <summary>
        ''' The locals are not used afterwards; constructing each child table with Me as its parent
        ''' is the whole step. The method is Overridable, so a subclass can replace how the children
        ''' are built.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim _BMERKIDBER As New BMERKIDBERTable(Me)
            Dim _BMERKOPBER As New BMERKOPBERTable(Me)
        End Sub

        ''' <summary>
        ''' The checks run in order. Nothing gives a root view on this table, and otherwise the
        ''' first matching parent-row type picks the constructor. For example, a TALARowView parent
        ''' yields a view built from that row and parentRelation. Any other row type falls through
        ''' to the base class.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then Return New BV_BMERKIDBERView(Me)
            If TypeOf parentRow Is TALAView.TALARowView Then Return New BV_BMERKIDBERView(CType(parentRow, TALAView.TALARowView), parentRelation)
            If TypeOf parentRow Is TALAView.TALATable.TALARow Then Return New BV_BMERKIDBERView(CType(parentRow, TALAView.TALATable.TALARow), parentRelation)
            If TypeOf parentRow Is BV_BMERKIDBERRowView Then Return New BV_BMERKIDBERView(CType(parentRow, BV_BMERKIDBERRowView), parentRelation)
            If TypeOf parentRow Is BV_BMERKIDBERTable.BV_BMERKIDBERRow Then Return New BV_BMERKIDBERView(CType(parentRow, BV_BMERKIDBERTable.BV_BMERKIDBERRow), parentRelation)
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        ''' <summary>
        ''' Copies the row's RowIdentifier into the primary key column, so a new row is keyed before
        ''' any property is set.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Every row made here passes through InitRow. Rows created for the child tables by the
        ''' getters below keep that initial key only until PKEY is overwritten with a GUID.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New BV_BMERKIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BV_BMERKIDBERRow)
            End Get
        End Property

        ''' <summary>
        ''' The base table reports BaseView, while both child tables report BaseData.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.BaseView
            End Get
        End Property

        ''' <summary>
        ''' Typed row of the base table. Besides its own columns, it gives direct access to the
        ''' single linked row in each child table.
        ''' </summary>
        Public Class BV_BMERKIDBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As BV_BMERKIDBERTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Shadows hides any same-named member of ModelRow. Each typed property casts
            ''' _container to BV_BMERKIDBERTable, so the row must belong to that table or the cast
            ''' throws.
            ''' </summary>
            Public Shadows Property PKEY As String
                Get
                    Return [Get](CType(_container, BV_BMERKIDBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_BMERKIDBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Shadows Property REFPKEY As String
                Get
                    Return [Get](CType(_container, BV_BMERKIDBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_BMERKIDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' IDX is the one integer property; a new row reads 0 from the column default.
            ''' </summary>
            Public Shadows Property IDX As Integer
                Get
                    Return [Get](CType(_container, BV_BMERKIDBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](CType(_container, BV_BMERKIDBERTable).IDXColumn, value)
                End Set
            End Property

            Public Shadows Property ID As String
                Get
                    Return [Get](CType(_container, BV_BMERKIDBERTable).IDColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_BMERKIDBERTable).IDColumn, value)
                End Set
            End Property

            Public Shadows Property IDFIC As String
                Get
                    Return [Get](CType(_container, BV_BMERKIDBERTable).IDFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_BMERKIDBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Shadows Property IDQMODE As String
                Get
                    Return [Get](CType(_container, BV_BMERKIDBERTable).IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_BMERKIDBERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Shadows Property IDINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, BV_BMERKIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_BMERKIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Shadows Property IDDB As String
                Get
                    Return [Get](CType(_container, BV_BMERKIDBERTable).IDDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_BMERKIDBERTable).IDDBColumn, value)
                End Set
            End Property

            'Table: BMERKIDBER via relation: BV_BMERKIDBER_BMERKIDBER
            Public ReadOnly Property BMERKIDBER_Row As BMERKIDBERTable.BMERKIDBERRow
                Get
                    ' Fetches the child table by the same name BMERKIDBERTable gives its base
                    ' class, and casts it to the typed table.
                    Dim _BMERKIDBER = DirectCast(GetSafeChildTableProperties("BMERKIDBER"), BMERKIDBERTable)
                    ' Collects the child rows whose REFPKEY equals this row's PKEY, using an index
                    ' on the REFPKEY column.
                    Dim rows = _BMERKIDBER.IndexContainer.GetIndex(_BMERKIDBER.REFPKEYColumn).Rows(PKEY)
                    ' Only the first match is returned. If several child rows share this PKEY, the
                    ' rest are ignored.
                    If rows.Count <> 0 Then Return DirectCast(rows(0), BMERKIDBERTable.BMERKIDBERRow)
                    ' When no linked row exists, this getter creates one. Merely reading
                    ' BMERKIDBER_Row, BMERK or BMERK_DESC therefore adds a row to the child table.
                    Dim _result = DirectCast(_BMERKIDBER.NewRow(), BMERKIDBERTable.BMERKIDBERRow)
                    ' Overwrites the RowIdentifier key set by InitRow with a new GUID in "N"
                    ' format: 32 hex digits with no hyphens.
                    _result.PKEY = Guid.NewGuid.ToString("N")
                    ' REFPKEY is set before AddRow, so the row enters the table already linked to
                    ' this parent.
                    _result.REFPKEY = PKEY
                    _BMERKIDBER.AddRow(_result)
                    Return _result
                End Get
            End Property

            ''' <summary>
            ''' Returns VALUEDB of the linked child row, creating that row first if it is missing.
            ''' </summary>
            Public Property BMERK As String
                Get
                    Return BMERKIDBER_Row.VALUEDB
                End Get
                Set(value As String)
                    With BMERKIDBER_Row
                        ' Compare.String gates the write, so setting an equal value leaves the
                        ' child row untouched. When the value differs, VALUE is set to the same
                        ' string. For example, setting "A" while VALUEDB is "B" leaves both
                        ' VALUEDB and VALUE as "A", and BMERK_DESC then returns "A".
                        If Not Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Reads VALUE rather than VALUEDB from the linked child row, and can likewise create
            ''' that row on first access.
            ''' </summary>
            Public ReadOnly Property BMERK_DESC As String
                Get
                    Return BMERKIDBER_Row.VALUE
                End Get
            End Property

            'Table: BMERKOPBER via relation: BV_BMERKIDBER_BMERKOPBER
            Public ReadOnly Property BMERKOPBER_Row As BMERKOPBERTable.BMERKOPBERRow
                Get
                    ' Mirrors BMERKIDBER_Row for the second child table. It uses the same REFPKEY
                    ' index lookup and the same create-on-miss rule.
                    Dim _BMERKOPBER = DirectCast(GetSafeChildTableProperties("BMERKOPBER"), BMERKOPBERTable)
                    Dim rows = _BMERKOPBER.IndexContainer.GetIndex(_BMERKOPBER.REFPKEYColumn).Rows(PKEY)
                    ' As before, only the first linked row counts when several match.
                    If rows.Count <> 0 Then Return DirectCast(rows(0), BMERKOPBERTable.BMERKOPBERRow)
                    Dim _result = DirectCast(_BMERKOPBER.NewRow(), BMERKOPBERTable.BMERKOPBERRow)
                    ' A fresh GUID replaces the InitRow key, and REFPKEY ties the new row to this
                    ' parent before it is added.
                    _result.PKEY = Guid.NewGuid.ToString("N")
                    _result.REFPKEY = PKEY
                    _BMERKOPBER.AddRow(_result)
                    Return _result
                End Get
            End Property

            ''' <summary>
            ''' Reads VALUEDB of the second child's linked row, creating that row if none exists.
            ''' </summary>
            Public Property BMERKOP As String
                Get
                    Return BMERKOPBER_Row.VALUEDB
                End Get
                Set(value As String)
                    With BMERKOPBER_Row
                        ' VALUEDB and VALUE are written together only when Compare.String finds
                        ' the new value different.
                        If Not Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Returns VALUE of the second child's linked row, which the BMERKOP setter keeps equal
            ''' to VALUEDB.
            ''' </summary>
            Public ReadOnly Property BMERKOP_DESC As String
                Get
                    Return BMERKOPBER_Row.VALUE
                End Get
            End Property

        End Class

    End Class
    ''' <summary>
    ''' Child table linked to BV_BMERKIDBERTable through REFPKEY. It has the same layout as the base
    ''' table, with five VALUE columns in place of the ID columns.
    ''' </summary>
    Public Class BMERKIDBERTable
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
        ''' Parameterless form used by Clone; it registers the columns only.
        ''' </summary>
        Protected Sub New()
            MyBase.New("BMERKIDBER")

            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
            ' PKEY is the primary key here too; the parent's child-row getter replaces its initial
            ' value with a GUID.
            PKEYColumn.IsPKey = True
            ' REFPKEY holds the parent row's PKEY, and the parent's relation and index lookups key
            ' on it.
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
        ''' Registers this table under the given base table. Unlike the base table, it creates no
        ''' children and no relations.
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_BMERKIDBERTable)
            MyBase.New("BMERKIDBER", parentTable)

            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
            PKEYColumn.IsPKey = True
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            ' AddColumns runs after all fields are assigned, for the same reason as in the base
            ' table.
            AddColumns()

            InitClass()
        End Sub


        ''' <summary>
        ''' Clone goes through the parameterless constructor, so the copy is not attached to a
        ''' parent table by that constructor.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New BMERKIDBERTable)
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
        ''' Keys a new row by its RowIdentifier before it is returned.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Every row made here passes through InitRow; rows created by the parent's getter then get
        ''' a GUID PKEY.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New BMERKIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BMERKIDBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Marked BaseData, unlike the base table's BaseView.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.BaseData
            End Get
        End Property

        ''' <summary>
        ''' Typed row of the first child table. Each property casts _container to BMERKIDBERTable
        ''' and reads or writes through that table's column field.
        ''' </summary>
        Public Class BMERKIDBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As BMERKIDBERTable)
                MyBase.New(table)
            End Sub

            Public Shadows Property PKEY As String
                Get
                    Return [Get](CType(_container, BMERKIDBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BMERKIDBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Shadows Property REFPKEY As String
                Get
                    Return [Get](CType(_container, BMERKIDBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BMERKIDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Shadows Property IDX As Integer
                Get
                    Return [Get](CType(_container, BMERKIDBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](CType(_container, BMERKIDBERTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The parent row's BMERK setter writes this together with VALUEDB, and BMERK_DESC
            ''' reads it back.
            ''' </summary>
            Public Shadows Property VALUE As String
                Get
                    Return [Get](CType(_container, BMERKIDBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BMERKIDBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Shadows Property VALUEFIC As String
                Get
                    Return [Get](CType(_container, BMERKIDBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BMERKIDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Shadows Property VALUEQMODE As String
                Get
                    Return [Get](CType(_container, BMERKIDBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BMERKIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Shadows Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, BMERKIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BMERKIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' BMERK on the parent row reads this column and compares against it before writing.
            ''' </summary>
            Public Shadows Property VALUEDB As String
                Get
                    Return [Get](CType(_container, BMERKIDBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BMERKIDBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class
    ''' <summary>
    ''' Second child table, identical in layout to BMERKIDBERTable and linked to the base table by
    ''' REFPKEY in the same way.
    ''' </summary>
    Public Class BMERKOPBERTable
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
        ''' Parameterless form used by Clone; it registers the columns only.
        ''' </summary>
        Protected Sub New()
            MyBase.New("BMERKOPBER")

            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
            ' PKEY is the primary key; the parent's BMERKOPBER_Row getter overwrites its initial
            ' value with a GUID.
            PKEYColumn.IsPKey = True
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
        ''' Registers this table under the given base table, without child tables or relations.
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_BMERKIDBERTable)
            MyBase.New("BMERKOPBER", parentTable)

            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
            PKEYColumn.IsPKey = True
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            ' The columns must be assigned before AddColumns adds them.
            AddColumns()

            InitClass()
        End Sub


        ''' <summary>
        ''' Clone uses the parameterless constructor, as the other tables do.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New BMERKOPBERTable)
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
        ''' Keys a new row by its RowIdentifier before it is returned.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Every row made here passes through InitRow.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New BMERKOPBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BMERKOPBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Marked BaseData, like the first child table.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.BaseData
            End Get
        End Property

        ''' <summary>
        ''' Typed row of the second child table. Each property casts _container to BMERKOPBERTable.
        ''' </summary>
        Public Class BMERKOPBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As BMERKOPBERTable)
                MyBase.New(table)
            End Sub

            Public Shadows Property PKEY As String
                Get
                    Return [Get](CType(_container, BMERKOPBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BMERKOPBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Shadows Property REFPKEY As String
                Get
                    Return [Get](CType(_container, BMERKOPBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BMERKOPBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Shadows Property IDX As Integer
                Get
                    Return [Get](CType(_container, BMERKOPBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](CType(_container, BMERKOPBERTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The parent row's BMERKOP setter writes this together with VALUEDB, and BMERKOP_DESC
            ''' reads it.
            ''' </summary>
            Public Shadows Property VALUE As String
                Get
                    Return [Get](CType(_container, BMERKOPBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BMERKOPBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Shadows Property VALUEFIC As String
                Get
                    Return [Get](CType(_container, BMERKOPBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BMERKOPBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Shadows Property VALUEQMODE As String
                Get
                    Return [Get](CType(_container, BMERKOPBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BMERKOPBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Shadows Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, BMERKOPBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BMERKOPBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' BMERKOP on the parent row reads this column and compares against it before writing.
            ''' </summary>
            Public Shadows Property VALUEDB As String
                Get
                    Return [Get](CType(_container, BMERKOPBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BMERKOPBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class
    Partial Public Class BV_BMERKIDBERRowView
        Inherits ModelRowView

        ''' <summary>
        ''' DisplayName supplies the label that System.ComponentModel consumers show, here without
        ''' the BV_BMERKIDBER_ prefix. Each property casts _container to BV_BMERKIDBERView and uses
        ''' its column accessor, so the row view must belong to that view.
        ''' </summary>
        <DisplayName("ID")> _
        Public Property BV_BMERKIDBER_ID As String
            Get
                Return [Get](CType(_container, BV_BMERKIDBERView).BV_BMERKIDBER_IDColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, BV_BMERKIDBERView).BV_BMERKIDBER_IDColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' This property and the next three read and write the base table's ID columns through the
        ''' view, under the same prefix-less labels.
        ''' </summary>
        <DisplayName("IDFIC")> _
        Public Property BV_BMERKIDBER_IDFIC As String
            Get
                Return [Get](CType(_container, BV_BMERKIDBERView).BV_BMERKIDBER_IDFICColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, BV_BMERKIDBERView).BV_BMERKIDBER_IDFICColumn, value)
            End Set
        End Property

        <DisplayName("IDQMODE")> _
        Public Property BV_BMERKIDBER_IDQMODE As String
            Get
                Return [Get](CType(_container, BV_BMERKIDBERView).BV_BMERKIDBER_IDQMODEColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, BV_BMERKIDBERView).BV_BMERKIDBER_IDQMODEColumn, value)
            End Set
        End Property

        <DisplayName("IDINFOCONDPARAM")> _
        Public Property BV_BMERKIDBER_IDINFOCONDPARAM As String
            Get
                Return [Get](CType(_container, BV_BMERKIDBERView).BV_BMERKIDBER_IDINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, BV_BMERKIDBERView).BV_BMERKIDBER_IDINFOCONDPARAMColumn, value)
            End Set
        End Property

        <DisplayName("IDDB")> _
        Public Property BV_BMERKIDBER_IDDB As String
            Get
                Return [Get](CType(_container, BV_BMERKIDBERView).BV_BMERKIDBER_IDDBColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, BV_BMERKIDBERView).BV_BMERKIDBER_IDDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The labels here are swapped relative to the column names: VALUE is shown as
        ''' BMERKIDBER_DESC, while VALUEDB is labelled plain BMERKIDBER. This matches the BMERK and
        ''' BMERK_DESC pairing on the table row.
        ''' </summary>
        <DisplayName("BMERKIDBER_DESC")> _
        Public Property BMERKIDBER_VALUE As String
            Get
                Return [Get](CType(_container, BV_BMERKIDBERView).BMERKIDBER_VALUEColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, BV_BMERKIDBERView).BMERKIDBER_VALUEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' These first-child columns keep their full view-column name as their label.
        ''' </summary>
        <DisplayName("BMERKIDBER_VALUEFIC")> _
        Public Property BMERKIDBER_VALUEFIC As String
            Get
                Return [Get](CType(_container, BV_BMERKIDBERView).BMERKIDBER_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, BV_BMERKIDBERView).BMERKIDBER_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("BMERKIDBER_VALUEQMODE")> _
        Public Property BMERKIDBER_VALUEQMODE As String
            Get
                Return [Get](CType(_container, BV_BMERKIDBERView).BMERKIDBER_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, BV_BMERKIDBERView).BMERKIDBER_VALUEQMODEColumn, value)
            End Set
        End Property

        <DisplayName("BMERKIDBER_VALUEINFOCONDPARAM")> _
        Public Property BMERKIDBER_VALUEINFOCONDPARAM As String
            Get
                Return [Get](CType(_container, BV_BMERKIDBERView).BMERKIDBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, BV_BMERKIDBERView).BMERKIDBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' A write through this property sets only the VALUEDB view column. Unlike BMERK on the
        ''' table row, it does not also set VALUE.
        ''' </summary>
        <DisplayName("BMERKIDBER")> _
        Public Property BMERKIDBER_VALUEDB As String
            Get
                Return [Get](CType(_container, BV_BMERKIDBERView).BMERKIDBER_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, BV_BMERKIDBERView).BMERKIDBER_VALUEDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The same label swap applies to the second child table: VALUE is shown as
        ''' BMERKOPBER_DESC.
        ''' </summary>
        <DisplayName("BMERKOPBER_DESC")> _
        Public Property BMERKOPBER_VALUE As String
            Get
                Return [Get](CType(_container, BV_BMERKIDBERView).BMERKOPBER_VALUEColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, BV_BMERKIDBERView).BMERKOPBER_VALUEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' These second-child columns keep their full view-column name as their label.
        ''' </summary>
        <DisplayName("BMERKOPBER_VALUEFIC")> _
        Public Property BMERKOPBER_VALUEFIC As String
            Get
                Return [Get](CType(_container, BV_BMERKIDBERView).BMERKOPBER_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, BV_BMERKIDBERView).BMERKOPBER_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("BMERKOPBER_VALUEQMODE")> _
        Public Property BMERKOPBER_VALUEQMODE As String
            Get
                Return [Get](CType(_container, BV_BMERKIDBERView).BMERKOPBER_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, BV_BMERKIDBERView).BMERKOPBER_VALUEQMODEColumn, value)
            End Set
        End Property

        <DisplayName("BMERKOPBER_VALUEINFOCONDPARAM")> _
        Public Property BMERKOPBER_VALUEINFOCONDPARAM As String
            Get
                Return [Get](CType(_container, BV_BMERKIDBERView).BMERKOPBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, BV_BMERKIDBERView).BMERKOPBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' This sets only the VALUEDB view column, without the paired VALUE write that BMERKOP on
        ''' the table row performs.
        ''' </summary>
        <DisplayName("BMERKOPBER")> _
        Public Property BMERKOPBER_VALUEDB As String
            Get
                Return [Get](CType(_container, BV_BMERKIDBERView).BMERKOPBER_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, BV_BMERKIDBERView).BMERKOPBER_VALUEDBColumn, value)
            End Set
        End Property

    End Class

End Class

End Namespace
