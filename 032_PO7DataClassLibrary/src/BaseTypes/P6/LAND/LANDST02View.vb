' Builds a flattened view over the LANDST02 table and its two side tables, AMTAZID and PRUEFALGO,
' together with the typed tables and rows behind it. LANDST02Table, built under a LANDTable
' parent, creates both side tables and links each one to LANDST02 through its REFPKEY column and
' the LANDST02 PKEY. LANDST02View.CreateColumns picks seventeen columns from the three tables and
' exposes them under prefixed names. NewRow wraps each LANDST02Row in a LANDST02RowView that reads
' and writes through those columns. On the typed row, AMTAZID and PRUEFALGO are get-or-create
' lookups, so reading either one adds a side row if the parent has none yet.
Namespace BaseTypes.P6.LAND
''' <summary>
''' Every constructor registers the view under the name "LAND_LANDST02". Only the table-based
''' constructor starts a root view; the others start from a parent row plus the relation that leads
''' to this view.
''' </summary>
Public Class LANDST02View
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Common"

    ''' <summary>
    ''' Each field holds a view column built in CreateColumns. The fields stay Nothing until that
    ''' override has run, so the properties in the Prop region return Nothing before then.
    ''' </summary>
    Protected _LANDST02_ZEITSTARTColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
    Protected _LANDST02_ZEITENDEColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
    Protected _LANDST02_MASKEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _LANDST02_FNMASKEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _LANDST02_WARNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
    Protected _LANDST02_HERKUNFTColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
    Protected _LANDST02_RT_K070Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' The AMTAZID_ and PRUEFALGO_ fields wrap columns of the side tables, not of LANDST02. A view
    ''' row therefore shows the side-row values next to the LANDST02 fields.
    ''' </summary>
    Protected _AMTAZID_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _AMTAZID_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _AMTAZID_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _AMTAZID_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _AMTAZID_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _PRUEFALGO_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _PRUEFALGO_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _PRUEFALGO_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _PRUEFALGO_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _PRUEFALGO_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

    ''' <summary>
    ''' Root view over the given table, not scoped to any parent row. LANDST02Table.CreateView uses
    ''' this constructor when it gets no parent row.
    ''' </summary>
    Public Sub New(ByVal mt As LANDST02Table)
        MyBase.New("LAND_LANDST02", mt)
    End Sub

    ''' <summary>
    ''' The four row-based constructors differ only in the type of the parent row. Each one matches
    ''' one branch of LANDST02Table.CreateView, so a new parent type needs both a constructor here
    ''' and a branch there.
    ''' </summary>
    Public Sub New(parentRow As LANDView.LANDRowView, relation As ObroFen.Data.ModelRelation)
        MyBase.New("LAND_LANDST02", parentRow, relation)
    End Sub

    Public Sub New(parentRow As LANDView.LANDTable.LANDRow, relation As ObroFen.Data.ModelRelation)
        MyBase.New("LAND_LANDST02", parentRow, relation)
    End Sub
    ''' <summary>
    ''' A LANDST02 row can itself be the parent, which gives a LANDST02 view beneath a LANDST02 row.
    ''' </summary>
    Public Sub New(parentRow As LANDST02View.LANDST02RowView, relation As ObroFen.Data.ModelRelation)
        MyBase.New("LAND_LANDST02", parentRow, relation)
    End Sub

    Public Sub New(parentRow As LANDST02View.LANDST02Table.LANDST02Row, relation As ObroFen.Data.ModelRelation)
        MyBase.New("LAND_LANDST02", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Builds the column list from three tables found by name in _tables. The keys "LANDST02",
    ''' "AMTAZID" and "PRUEFALGO" must match the names passed to the base in the table constructors
    ''' further down.
    ''' </summary>
    Protected Overrides Sub CreateColumns()

        ' Each lookup result is converted to its concrete table type on assignment. An entry of
        ' another type fails that conversion at run time.
        Dim ST02 As LANDST02Table = _tables("LANDST02")
        Dim AMTAZID As AMTAZIDTable = _tables("AMTAZID")
        Dim PRUEFALGO As PRUEFALGOTable = _tables("PRUEFALGO")
        ' Each view column takes a prefixed name and the source table column it reads. The prefix
        ' keeps the side tables apart, since AMTAZID and PRUEFALGO use identical column names.
        _LANDST02_ZEITSTARTColumn = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("LANDST02_ZEITSTART", ST02.ZEITSTARTColumn)
        ' Columns are added in a fixed order: seven from LANDST02, then five from AMTAZID, then
        ' five from PRUEFALGO, seventeen in all. PKEY, REFPKEY, REFPKEYMAIN and IDX are not taken
        ' from any of the three tables.
        MyBase.Columns.Add(_LANDST02_ZEITSTARTColumn)
        _LANDST02_ZEITENDEColumn = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("LANDST02_ZEITENDE", ST02.ZEITENDEColumn)
        MyBase.Columns.Add(_LANDST02_ZEITENDEColumn)
        _LANDST02_MASKEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LANDST02_MASKE", ST02.MASKEColumn)
        MyBase.Columns.Add(_LANDST02_MASKEColumn)
        _LANDST02_FNMASKEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LANDST02_FNMASKE", ST02.FNMASKEColumn)
        MyBase.Columns.Add(_LANDST02_FNMASKEColumn)
        _LANDST02_WARNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("LANDST02_WARNUNG", ST02.WARNUNGColumn)
        MyBase.Columns.Add(_LANDST02_WARNUNGColumn)
        _LANDST02_HERKUNFTColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("LANDST02_HERKUNFT", ST02.HERKUNFTColumn)
        MyBase.Columns.Add(_LANDST02_HERKUNFTColumn)
        _LANDST02_RT_K070Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LANDST02_RT_K070", ST02.RT_K070Column)
        MyBase.Columns.Add(_LANDST02_RT_K070Column)
        ' From here on the columns come from the AMTAZID side table. LANDST02RowView labels
        ' AMTAZID_VALUE as AMTAZID_DESC and AMTAZID_VALUEDB as AMTAZID, matching the typed row's
        ' AMTAZID_DESC and AMTAZID properties.
        _AMTAZID_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AMTAZID_VALUE", AMTAZID.VALUEColumn)
        MyBase.Columns.Add(_AMTAZID_VALUEColumn)
        _AMTAZID_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AMTAZID_VALUEFIC", AMTAZID.VALUEFICColumn)
        MyBase.Columns.Add(_AMTAZID_VALUEFICColumn)
        _AMTAZID_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AMTAZID_VALUEQMODE", AMTAZID.VALUEQMODEColumn)
        MyBase.Columns.Add(_AMTAZID_VALUEQMODEColumn)
        _AMTAZID_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AMTAZID_VALUEINFOCONDPARAM", AMTAZID.VALUEINFOCONDPARAMColumn)
        MyBase.Columns.Add(_AMTAZID_VALUEINFOCONDPARAMColumn)
        _AMTAZID_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AMTAZID_VALUEDB", AMTAZID.VALUEDBColumn)
        MyBase.Columns.Add(_AMTAZID_VALUEDBColumn)
        ' The PRUEFALGO block mirrors the AMTAZID block column for column, with the same five
        ' source columns.
        _PRUEFALGO_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("PRUEFALGO_VALUE", PRUEFALGO.VALUEColumn)
        MyBase.Columns.Add(_PRUEFALGO_VALUEColumn)
        _PRUEFALGO_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("PRUEFALGO_VALUEFIC", PRUEFALGO.VALUEFICColumn)
        MyBase.Columns.Add(_PRUEFALGO_VALUEFICColumn)
        _PRUEFALGO_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("PRUEFALGO_VALUEQMODE", PRUEFALGO.VALUEQMODEColumn)
        MyBase.Columns.Add(_PRUEFALGO_VALUEQMODEColumn)
        _PRUEFALGO_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("PRUEFALGO_VALUEINFOCONDPARAM", PRUEFALGO.VALUEINFOCONDPARAMColumn)
        MyBase.Columns.Add(_PRUEFALGO_VALUEINFOCONDPARAMColumn)
        _PRUEFALGO_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("PRUEFALGO_VALUEDB", PRUEFALGO.VALUEDBColumn)
        MyBase.Columns.Add(_PRUEFALGO_VALUEDBColumn)
    End Sub

#End Region

#Region "Prop"

    ''' <summary>
    ''' Read-only accessors over the fields set in CreateColumns. LANDST02RowView reaches every one
    ''' of its values through these properties.
    ''' </summary>
    Public ReadOnly Property LANDST02_ZEITSTARTColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Get
            Return _LANDST02_ZEITSTARTColumn
        End Get
    End Property
    Public ReadOnly Property LANDST02_ZEITENDEColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Get
            Return _LANDST02_ZEITENDEColumn
        End Get
    End Property
    Public ReadOnly Property LANDST02_MASKEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _LANDST02_MASKEColumn
        End Get
    End Property
    Public ReadOnly Property LANDST02_FNMASKEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _LANDST02_FNMASKEColumn
        End Get
    End Property
    Public ReadOnly Property LANDST02_WARNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
        Get
            Return _LANDST02_WARNUNGColumn
        End Get
    End Property
    Public ReadOnly Property LANDST02_HERKUNFTColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
        Get
            Return _LANDST02_HERKUNFTColumn
        End Get
    End Property
    Public ReadOnly Property LANDST02_RT_K070Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _LANDST02_RT_K070Column
        End Get
    End Property
    Public ReadOnly Property AMTAZID_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _AMTAZID_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property AMTAZID_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _AMTAZID_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property AMTAZID_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _AMTAZID_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property AMTAZID_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _AMTAZID_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property AMTAZID_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _AMTAZID_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property PRUEFALGO_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _PRUEFALGO_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property PRUEFALGO_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _PRUEFALGO_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property PRUEFALGO_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _PRUEFALGO_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property PRUEFALGO_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _PRUEFALGO_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property PRUEFALGO_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _PRUEFALGO_VALUEDBColumn
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Wraps a row of the underlying table in this view's row type. innerRow must be a LANDST02Row;
    ''' any other ModelRowBase makes the CType throw InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New LANDST02RowView(Me, CType(innerRow, LANDST02Table.LANDST02Row))
    End Function

    ''' <summary>
    ''' Kept in step with NewRow: both name LANDST02RowView, so replacing the row view class means
    ''' changing both.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(LANDST02RowView)
        End Get
    End Property

#Region "Table"

    ''' <summary>
    ''' Typed table for LANDST02 rows. Its columns are public read-only fields that are assigned
    ''' once in a constructor and then registered by AddColumns.
    ''' </summary>
    Public Class LANDST02Table
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Common"

        ''' <summary>
        ''' PKEY is the only column flagged IsPKey. InitRow fills it for each new row, and both
        ''' relations created in the public constructor use it as their parent side.
        ''' </summary>
        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYMAINColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
        Public ReadOnly ZEITSTARTColumn As ObroFen.Data.Generic.ModelColumn(Of Date)
        Public ReadOnly ZEITENDEColumn As ObroFen.Data.Generic.ModelColumn(Of Date)
        Public ReadOnly MASKEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly FNMASKEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly WARNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
        Public ReadOnly HERKUNFTColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
        Public ReadOnly RT_K070Column As ObroFen.Data.Generic.ModelColumn(Of String)

        ''' <summary>
        ''' Used by Clone. It builds and registers the columns, but unlike the public constructor it
        ''' creates no side tables and no relations, and it passes no parent table to the base.
        ''' </summary>
        Protected Sub New()
            MyBase.New("LANDST02")
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
            REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN")
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
            ZEITSTARTColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("ZEITSTART")
            ZEITENDEColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("ZEITENDE")
            MASKEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("MASKE")
            FNMASKEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("FNMASKE")
            WARNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("WARNUNG")
            HERKUNFTColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("HERKUNFT")
            RT_K070Column = New ObroFen.Data.Generic.ModelColumn(Of String)("RT_K070")
            ' AddColumns must come after the assignments above because it adds these fields.
            ' Called earlier, it would add Nothing entries.
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Normal construction under a LANDTable parent, and the order of steps matters. The
        ''' columns must be registered before Columns.Column("PKEY") can find PKEY. The side tables
        ''' must exist before Me.Column can resolve their REFPKEY columns for the relations.
        ''' </summary>
        Public Sub New(ByVal parentTable As LANDView.LANDTable)
            MyBase.New("LANDST02", parentTable)
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
            REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN")
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
            ZEITSTARTColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("ZEITSTART")
            ZEITENDEColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("ZEITENDE")
            MASKEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("MASKE")
            FNMASKEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("FNMASKE")
            WARNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("WARNUNG")
            HERKUNFTColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("HERKUNFT")
            RT_K070Column = New ObroFen.Data.Generic.ModelColumn(Of String)("RT_K070")
            AddColumns()
            CreateChildTables()
            ' Links LANDST02.PKEY to AMTAZID.REFPKEY. LANDST02Row.AMTAZID_Row follows the same
            ' link through an index lookup on REFPKEY.
            CreateRelation("LANDST02_AMTAZID", Columns.Column("PKEY"), Me.Column("AMTAZID", "REFPKEY"), True)
            CreateRelation("LANDST02_PRUEFALGO", Columns.Column("PKEY"), Me.Column("PRUEFALGO", "REFPKEY"), True)

            ' InitClass runs last in both constructors, after the columns are in place (and here
            ' also the side tables and relations).
            InitClass()
        End Sub

        ''' <summary>
        ''' The blank instance comes from the protected constructor, so the copy gets no side tables
        ''' or relations from its own construction. Anything beyond the columns has to come from
        ''' InitClone.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New LANDST02Table)
        End Function

        ''' <summary>
        ''' The registration order here fixes the column order in the base Columns collection. Both
        ''' constructors call this, so a new column needs a field, an assignment in each constructor
        ''' and a line here.
        ''' </summary>
        Protected Sub AddColumns()
            MyBase.Columns.Add(PKEYColumn)
            MyBase.Columns.Add(REFPKEYColumn)
            MyBase.Columns.Add(REFPKEYMAINColumn)
            MyBase.Columns.Add(IDXColumn)
            MyBase.Columns.Add(ZEITSTARTColumn)
            MyBase.Columns.Add(ZEITENDEColumn)
            MyBase.Columns.Add(MASKEColumn)
            MyBase.Columns.Add(FNMASKEColumn)
            MyBase.Columns.Add(WARNUNGColumn)
            MyBase.Columns.Add(HERKUNFTColumn)
            MyBase.Columns.Add(RT_K070Column)
        End Sub

        ''' <summary>
        ''' The new tables are not stored in fields. CreateRelation and the row accessors later
        ''' reach them only by the names "AMTAZID" and "PRUEFALGO", which their constructors pass to
        ''' the base together with Me as the parent.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim amtazidTable As New AMTAZIDTable(Me)
            Dim pruefalgoTable As New PRUEFALGOTable(Me)
        End Sub

        ''' <summary>
        ''' Chooses the view constructor from the runtime type of parentRow. Nothing gives a root
        ''' view over this table. Each of the four known row types gets its matching constructor
        ''' with parentRelation, and any other type is left to the base class.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New LANDST02View(Me)
            ElseIf TypeOf parentRow Is LANDView.LANDRowView Then
                Return New LANDST02View(CType(parentRow, LANDView.LANDRowView), parentRelation)
            ElseIf TypeOf parentRow Is LANDView.LANDTable.LANDRow Then
                Return New LANDST02View(CType(parentRow, LANDView.LANDTable.LANDRow), parentRelation)
            ElseIf TypeOf parentRow Is LANDST02View.LANDST02RowView Then
                Return New LANDST02View(CType(parentRow, LANDST02View.LANDST02RowView), parentRelation)
            ElseIf TypeOf parentRow Is LANDST02View.LANDST02Table.LANDST02Row Then
                Return New LANDST02View(CType(parentRow, LANDST02View.LANDST02Table.LANDST02Row), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        ''' <summary>
        ''' Seeds the primary key of a new row with its RowIdentifier, so a row from NewRow has a
        ''' key before any caller sets one.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Every new row passes through InitRow. Callers such as AMTAZID_Row may still replace the
        ''' PKEY afterwards.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New LANDST02Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(LANDST02Row)
            End Get
        End Property

        ''' <summary>
        ''' LANDST02 reports ADAlone, while both of its side tables report SubTable.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.ADAlone
            End Get
        End Property
#End Region

#Region "Row"

        ''' <summary>
        ''' Typed row over LANDST02Table. Each plain property casts _container to LANDST02Table to
        ''' reach its column, so the row must belong to a LANDST02Table or the cast throws.
        ''' </summary>
        Public Class LANDST02Row
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As LANDST02Table)
                MyBase.New(table)
            End Sub

#Region "Common"

            ''' <summary>
            ''' Reads and writes go straight to the base Get and Set with the typed column; this
            ''' class adds no checks of its own.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return Me.Get(CType(Me._container, LANDST02Table).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(Me._container, LANDST02Table).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY As String
                Get
                    Return Me.Get(CType(Me._container, LANDST02Table).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(Me._container, LANDST02Table).REFPKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEYMAIN As String
                Get
                    Return Me.Get(CType(Me._container, LANDST02Table).REFPKEYMAINColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(Me._container, LANDST02Table).REFPKEYMAINColumn, value)
                End Set
            End Property
            Public Property IDX As Integer
                Get
                    Return Me.Get(CType(Me._container, LANDST02Table).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(CType(Me._container, LANDST02Table).IDXColumn, value)
                End Set
            End Property
            Public Property ZEITSTART As Date
                Get
                    Return Me.Get(CType(Me._container, LANDST02Table).ZEITSTARTColumn)
                End Get
                Set(ByVal value As Date)
                    Me.Set(CType(Me._container, LANDST02Table).ZEITSTARTColumn, value)
                End Set
            End Property
            Public Property ZEITENDE As Date
                Get
                    Return Me.Get(CType(Me._container, LANDST02Table).ZEITENDEColumn)
                End Get
                Set(ByVal value As Date)
                    Me.Set(CType(Me._container, LANDST02Table).ZEITENDEColumn, value)
                End Set
            End Property
            Public Property MASKE As String
                Get
                    Return Me.Get(CType(Me._container, LANDST02Table).MASKEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(Me._container, LANDST02Table).MASKEColumn, value)
                End Set
            End Property
            Public Property FNMASKE As String
                Get
                    Return Me.Get(CType(Me._container, LANDST02Table).FNMASKEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(Me._container, LANDST02Table).FNMASKEColumn, value)
                End Set
            End Property
            Public Property WARNUNG As Integer
                Get
                    Return Me.Get(CType(Me._container, LANDST02Table).WARNUNGColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(CType(Me._container, LANDST02Table).WARNUNGColumn, value)
                End Set
            End Property
            Public Property HERKUNFT As Integer
                Get
                    Return Me.Get(CType(Me._container, LANDST02Table).HERKUNFTColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(CType(Me._container, LANDST02Table).HERKUNFTColumn, value)
                End Set
            End Property
            Public Property RT_K070 As String
                Get
                    Return Me.Get(CType(Me._container, LANDST02Table).RT_K070Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(Me._container, LANDST02Table).RT_K070Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Get-or-create accessor for this row's AMTAZID row. It asks the AMTAZID table's index
            ''' on REFPKEY for rows whose REFPKEY equals this row's PKEY. If there is at least one
            ''' match it returns the first; otherwise it builds a new side row, links it and adds
            ''' it. Reading this property, or AMTAZID or AMTAZID_DESC, which use it, can therefore
            ''' add a row to the side table.
            ''' </summary>
            Public ReadOnly Property AMTAZID_Row As AMTAZIDTable.AMTAZIDRow
                Get
                    Dim isMatch As ObroFen.Data.Collections.ModelRowCollection
                    ' GetSafeChildTableProperties finds the side table by name. The result is cast
                    ' to AMTAZIDTable, so the name must lead to a table of that type.
                    Dim AMTAZID_Table = CType(GetSafeChildTableProperties("AMTAZID"), AMTAZIDTable)
                    isMatch = AMTAZID_Table.IndexContainer.GetIndex(AMTAZID_Table.REFPKEYColumn).Rows(PKEY)
                    ' Count is an Integer used as a condition, so any nonzero count counts as
                    ' True. If several rows share this REFPKEY, only the one at index 0 is ever
                    ' used.
                    If isMatch.Count Then
                        Return isMatch(0)
                    Else
                        ' NewRow has already given the row a key through InitRow. That key is
                        ' replaced by a fresh GUID in the "N" format: 32 hex digits without
                        ' hyphens.
                        Dim row As AMTAZIDTable.AMTAZIDRow = AMTAZID_Table.NewRow()
                        row.PKEY = Guid.NewGuid.ToString("N")
                        ' REFPKEY carries this row's PKEY, which is the value the index lookup
                        ' above matches on. Example: a parent with PKEY "P1" and no side row gets
                        ' a new row with REFPKEY "P1". If AddRow adds that row to the index, the
                        ' next read finds it instead of creating another.
                        row.REFPKEY = PKEY
                        AMTAZID_Table.AddRow(row)
                        Return row
                    End If
                End Get
            End Property
            ''' <summary>
            ''' Exposes the side row's VALUEDB as the code value. Reading it creates the side row if
            ''' none exists.
            ''' </summary>
            Public Property AMTAZID As String
                Get
                    Return AMTAZID_Row.VALUEDB
                End Get
                Set(value As String)
                    With AMTAZID_Row
                        ' Writes only when Compare.String reports a difference, and then sets
                        ' VALUE as well, so VALUE mirrors the code after each change. Example:
                        ' with VALUEDB "A" and VALUE "Alpha", assigning "A" leaves VALUE as
                        ' "Alpha", while assigning "B" sets both to "B".
                        If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' Returns VALUE rather than VALUEDB. Right after a change through AMTAZID it equals
            ''' the code, and it differs only if VALUE has been written some other way.
            ''' </summary>
            Public ReadOnly Property AMTAZID_DESC As String
                Get
                    Return AMTAZID_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' Same get-or-create lookup as AMTAZID_Row, but against the PRUEFALGO table, with a
            ''' new GUID key and REFPKEY set to this PKEY.
            ''' </summary>
            Public ReadOnly Property PRUEFALGO_Row As PRUEFALGOTable.PRUEFALGORow
                Get
                    Dim isMatch As ObroFen.Data.Collections.ModelRowCollection
                    Dim PRUEFALGO_Table = CType(GetSafeChildTableProperties("PRUEFALGO"), PRUEFALGOTable)
                    isMatch = PRUEFALGO_Table.IndexContainer.GetIndex(PRUEFALGO_Table.REFPKEYColumn).Rows(PKEY)
                    If isMatch.Count Then
                        Return isMatch(0)
                    Else
                        Dim row As PRUEFALGOTable.PRUEFALGORow = PRUEFALGO_Table.NewRow()
                        row.PKEY = Guid.NewGuid.ToString("N")
                        row.REFPKEY = PKEY
                        PRUEFALGO_Table.AddRow(row)
                        Return row
                    End If
                End Get
            End Property
            ''' <summary>
            ''' Follows the same rules as AMTAZID: VALUEDB is the code, and a changed value is
            ''' copied into VALUE as well.
            ''' </summary>
            Public Property PRUEFALGO As String
                Get
                    Return PRUEFALGO_Row.VALUEDB
                End Get
                Set(value As String)
                    With PRUEFALGO_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' Shows VALUE, the text that PRUEFALGO copies in on each change. Reading it also
            ''' creates the side row if none exists.
            ''' </summary>
            Public ReadOnly Property PRUEFALGO_DESC As String
                Get
                    Return PRUEFALGO_Row.VALUE
                End Get
            End Property
#End Region

        End Class

#End Region

    End Class

    ''' <summary>
    ''' Side table for AMTAZID values, with REFPKEY holding the PKEY of the owning LANDST02 row.
    ''' LANDST02Row.AMTAZID_Row only ever reads the first row for a given REFPKEY.
    ''' </summary>
    Public Class AMTAZIDTable
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Common"

        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

        ''' <summary>
        ''' Used by Clone. It registers the same columns but passes no parent table to the base.
        ''' </summary>
        Protected Sub New()
            MyBase.New("AMTAZID")
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Called from LANDST02Table.CreateChildTables. The name "AMTAZID" given to the base is the
        ''' one every later lookup relies on.
        ''' </summary>
        Public Sub New(ByVal parentTable As LANDST02Table)
            MyBase.New("AMTAZID", parentTable)
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
            AddColumns()

            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New AMTAZIDTable)
        End Function

        Protected Sub AddColumns()
            MyBase.Columns.Add(PKEYColumn)
            MyBase.Columns.Add(REFPKEYColumn)
            MyBase.Columns.Add(IDXColumn)
            MyBase.Columns.Add(VALUEColumn)
            MyBase.Columns.Add(VALUEFICColumn)
            MyBase.Columns.Add(VALUEQMODEColumn)
            MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
            MyBase.Columns.Add(VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Same key seeding as LANDST02Table.InitRow; LANDST02Row.AMTAZID_Row then overwrites the
        ''' key with a GUID.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New AMTAZIDRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(AMTAZIDRow)
            End Get
        End Property

        ''' <summary>
        ''' Reports SubTable, unlike the ADAlone kind of its LANDST02 parent.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.SubTable
            End Get
        End Property
#End Region

#Region "Row"

        ''' <summary>
        ''' Typed row over AMTAZIDTable. Its accessors cast _container to AMTAZIDTable, so the row
        ''' must belong to such a table.
        ''' </summary>
        Public Class AMTAZIDRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As AMTAZIDTable)
                MyBase.New(table)
            End Sub

#Region "Common"

            Public Property PKEY As String
                Get
                    Return Me.Get(CType(Me._container, AMTAZIDTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(Me._container, AMTAZIDTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY As String
                Get
                    Return Me.Get(CType(Me._container, AMTAZIDTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(Me._container, AMTAZIDTable).REFPKEYColumn, value)
                End Set
            End Property
            Public Property IDX As Integer
                Get
                    Return Me.Get(CType(Me._container, AMTAZIDTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(CType(Me._container, AMTAZIDTable).IDXColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' LANDST02Row.AMTAZID writes both VALUE and VALUEDB when the code changes. VALUE is
            ''' what AMTAZID_DESC and the AMTAZID_DESC view column show.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return Me.Get(CType(Me._container, AMTAZIDTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(Me._container, AMTAZIDTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC As String
                Get
                    Return Me.Get(CType(Me._container, AMTAZIDTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(Me._container, AMTAZIDTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(CType(Me._container, AMTAZIDTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(Me._container, AMTAZIDTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(CType(Me._container, AMTAZIDTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(Me._container, AMTAZIDTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEDB holds the code value that LANDST02Row.AMTAZID reads and compares against.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return Me.Get(CType(Me._container, AMTAZIDTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(Me._container, AMTAZIDTable).VALUEDBColumn, value)
                End Set
            End Property

#End Region

        End Class

#End Region

    End Class

    ''' <summary>
    ''' Side table built the same way as AMTAZIDTable, under the name "PRUEFALGO", and read through
    ''' LANDST02Row.PRUEFALGO_Row.
    ''' </summary>
    Public Class PRUEFALGOTable
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Common"

        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

        Protected Sub New()
            MyBase.New("PRUEFALGO")
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Called from LANDST02Table.CreateChildTables. The name "PRUEFALGO" must match the later
        ''' lookups by name.
        ''' </summary>
        Public Sub New(ByVal parentTable As LANDST02Table)
            MyBase.New("PRUEFALGO", parentTable)
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New PRUEFALGOTable)
        End Function

        Protected Sub AddColumns()
            MyBase.Columns.Add(PKEYColumn)
            MyBase.Columns.Add(REFPKEYColumn)
            MyBase.Columns.Add(IDXColumn)
            MyBase.Columns.Add(VALUEColumn)
            MyBase.Columns.Add(VALUEFICColumn)
            MyBase.Columns.Add(VALUEQMODEColumn)
            MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
            MyBase.Columns.Add(VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Same key seeding as the other two tables; PRUEFALGO_Row later replaces the key with a
        ''' GUID.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New PRUEFALGORow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(PRUEFALGORow)
            End Get
        End Property

        ''' <summary>
        ''' Reports SubTable, matching AMTAZIDTable.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.SubTable
            End Get
        End Property
#End Region

#Region "Row"

        ''' <summary>
        ''' Typed row over PRUEFALGOTable. Its accessors cast _container to PRUEFALGOTable.
        ''' </summary>
        Public Class PRUEFALGORow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As PRUEFALGOTable)
                MyBase.New(table)
            End Sub

#Region "Common"

            Public Property PKEY As String
                Get
                    Return Me.Get(CType(Me._container, PRUEFALGOTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(Me._container, PRUEFALGOTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY As String
                Get
                    Return Me.Get(CType(Me._container, PRUEFALGOTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(Me._container, PRUEFALGOTable).REFPKEYColumn, value)
                End Set
            End Property
            Public Property IDX As Integer
                Get
                    Return Me.Get(CType(Me._container, PRUEFALGOTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(CType(Me._container, PRUEFALGOTable).IDXColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE is mirrored from VALUEDB by LANDST02Row.PRUEFALGO when the code changes.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return Me.Get(CType(Me._container, PRUEFALGOTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(Me._container, PRUEFALGOTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC As String
                Get
                    Return Me.Get(CType(Me._container, PRUEFALGOTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(Me._container, PRUEFALGOTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(CType(Me._container, PRUEFALGOTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(Me._container, PRUEFALGOTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(CType(Me._container, PRUEFALGOTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(Me._container, PRUEFALGOTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEDB holds the code value that LANDST02Row.PRUEFALGO reads and compares against.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return Me.Get(CType(Me._container, PRUEFALGOTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(Me._container, PRUEFALGOTable).VALUEDBColumn, value)
                End Set
            End Property

#End Region

        End Class

#End Region

    End Class


#End Region

#Region "Row"

    Partial Public Class LANDST02RowView
        Inherits ObroFen.Data.ModelRowView

        ''' <summary>
        ''' Each property reads or writes one view column through the owning LANDST02View, so
        ''' _container must be that view. For the LANDST02 fields, DisplayName drops the table
        ''' prefix.
        ''' </summary>
        <System.ComponentModel.DisplayName("ZEITSTART")>
        Public Property LANDST02_ZEITSTART() As Date
            Get
                Return Me.Get(CType(Me._container, LANDST02View).LANDST02_ZEITSTARTColumn)
            End Get
            Set(ByVal value As Date)
                Me.Set(CType(Me._container, LANDST02View).LANDST02_ZEITSTARTColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("ZEITENDE")>
        Public Property LANDST02_ZEITENDE() As Date
            Get
                Return Me.Get(CType(Me._container, LANDST02View).LANDST02_ZEITENDEColumn)
            End Get
            Set(ByVal value As Date)
                Me.Set(CType(Me._container, LANDST02View).LANDST02_ZEITENDEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("MASKE")>
        Public Property LANDST02_MASKE() As String
            Get
                Return Me.Get(CType(Me._container, LANDST02View).LANDST02_MASKEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(Me._container, LANDST02View).LANDST02_MASKEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("FNMASKE")>
        Public Property LANDST02_FNMASKE() As String
            Get
                Return Me.Get(CType(Me._container, LANDST02View).LANDST02_FNMASKEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(Me._container, LANDST02View).LANDST02_FNMASKEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("WARNUNG")>
        Public Property LANDST02_WARNUNG() As Integer
            Get
                Return Me.Get(CType(Me._container, LANDST02View).LANDST02_WARNUNGColumn)
            End Get
            Set(ByVal value As Integer)
                Me.Set(CType(Me._container, LANDST02View).LANDST02_WARNUNGColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("HERKUNFT")>
        Public Property LANDST02_HERKUNFT() As Integer
            Get
                Return Me.Get(CType(Me._container, LANDST02View).LANDST02_HERKUNFTColumn)
            End Get
            Set(ByVal value As Integer)
                Me.Set(CType(Me._container, LANDST02View).LANDST02_HERKUNFTColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("RT_K070")>
        Public Property LANDST02_RT_K070() As String
            Get
                Return Me.Get(CType(Me._container, LANDST02View).LANDST02_RT_K070Column)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(Me._container, LANDST02View).LANDST02_RT_K070Column, value)
            End Set
        End Property


        ''' <summary>
        ''' Labelled AMTAZID_DESC because it holds VALUE, the same value that
        ''' LANDST02Row.AMTAZID_DESC returns.
        ''' </summary>
        <System.ComponentModel.DisplayName("AMTAZID_DESC")>
        Public Property AMTAZID_VALUE() As String
            Get
                Return Me.Get(CType(Me._container, LANDST02View).AMTAZID_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(Me._container, LANDST02View).AMTAZID_VALUEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("AMTAZID_VALUEFIC")>
        Public Property AMTAZID_VALUEFIC() As String
            Get
                Return Me.Get(CType(Me._container, LANDST02View).AMTAZID_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(Me._container, LANDST02View).AMTAZID_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("AMTAZID_VALUEQMODE")>
        Public Property AMTAZID_VALUEQMODE() As String
            Get
                Return Me.Get(CType(Me._container, LANDST02View).AMTAZID_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(Me._container, LANDST02View).AMTAZID_VALUEQMODEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("AMTAZID_VALUEINFOCONDPARAM")>
        Public Property AMTAZID_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(CType(Me._container, LANDST02View).AMTAZID_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(Me._container, LANDST02View).AMTAZID_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Labelled AMTAZID because it holds VALUEDB, the code. The setter writes this one view
        ''' column only; the copy into VALUE that LANDST02Row.AMTAZID performs is not part of this
        ''' property.
        ''' </summary>
        <System.ComponentModel.DisplayName("AMTAZID")>
        Public Property AMTAZID_VALUEDB() As String
            Get
                Return Me.Get(CType(Me._container, LANDST02View).AMTAZID_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(Me._container, LANDST02View).AMTAZID_VALUEDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Labelled PRUEFALGO_DESC because it holds the PRUEFALGO VALUE column.
        ''' </summary>
        <System.ComponentModel.DisplayName("PRUEFALGO_DESC")>
        Public Property PRUEFALGO_VALUE() As String
            Get
                Return Me.Get(CType(Me._container, LANDST02View).PRUEFALGO_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(Me._container, LANDST02View).PRUEFALGO_VALUEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("PRUEFALGO_VALUEFIC")>
        Public Property PRUEFALGO_VALUEFIC() As String
            Get
                Return Me.Get(CType(Me._container, LANDST02View).PRUEFALGO_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(Me._container, LANDST02View).PRUEFALGO_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("PRUEFALGO_VALUEQMODE")>
        Public Property PRUEFALGO_VALUEQMODE() As String
            Get
                Return Me.Get(CType(Me._container, LANDST02View).PRUEFALGO_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(Me._container, LANDST02View).PRUEFALGO_VALUEQMODEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("PRUEFALGO_VALUEINFOCONDPARAM")>
        Public Property PRUEFALGO_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(CType(Me._container, LANDST02View).PRUEFALGO_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(Me._container, LANDST02View).PRUEFALGO_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Labelled PRUEFALGO because it holds VALUEDB. As with AMTAZID_VALUEDB, the setter does
        ''' not copy the value into VALUE.
        ''' </summary>
        <System.ComponentModel.DisplayName("PRUEFALGO")>
        Public Property PRUEFALGO_VALUEDB() As String
            Get
                Return Me.Get(CType(Me._container, LANDST02View).PRUEFALGO_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(Me._container, LANDST02View).PRUEFALGO_VALUEDBColumn, value)
            End Set
        End Property


    End Class

#End Region

End Class
End Namespace
