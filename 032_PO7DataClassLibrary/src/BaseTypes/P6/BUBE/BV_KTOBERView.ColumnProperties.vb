' Defines the BV_KTOBER view's column accessors and row wrapper, together with its nested table
' and row classes. The table constructor that takes a BUBETable parent adds three columns of its
' own (PKEY, REFPKEY, IDX) and builds ten child tables. It then links each child's REFPKEY to this
' table's PKEY through a named relation, and calls InitClass last. Rows reach their child values
' through lazy *_Row getters: each finds the child row whose REFPKEY equals the row's PKEY, and
' creates, keys and adds one if none exists. The string properties read that child's VALUEDB and
' write both VALUEDB and VALUE, so even a read can add a child row.
#Region "Imports"

Imports PatConstants
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

#End Region

Namespace BaseTypes.P6.BUBE
Partial Public Class BV_KTOBERView
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Column Properties"

    ''' <summary>
    ''' Each accessor only returns its backing field and does no lookup or creation. The names join
    ''' a child table name (here KTOSOLLBER) with a column suffix, all typed ModelColumn(Of String,
    ''' String).
    ''' </summary>
    Public ReadOnly Property KTOSOLLBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _KTOSOLLBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property KTOSOLLBER_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _KTOSOLLBER_VALUEDBColumn
        End Get
    End Property
    ''' <summary>
    ''' KTOHABENBER group: the same pattern with the suffixes VALUE, VALUEFIC, VALUEQMODE,
    ''' VALUEINFOCONDPARAM and VALUEDB, which repeat for every child table name below.
    ''' </summary>
    Public ReadOnly Property KTOHABENBER_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _KTOHABENBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property KTOHABENBER_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _KTOHABENBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property KTOHABENBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _KTOHABENBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property KTOHABENBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _KTOHABENBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    ''' <summary>
    ''' The VALUEDB suffix matches the VALUEDB field that BV_KTOBERRow.KTOHABEN reads and writes on
    ''' the KTOHABENBER child row.
    ''' </summary>
    Public ReadOnly Property KTOHABENBER_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _KTOHABENBER_VALUEDBColumn
        End Get
    End Property
    ''' <summary>
    ''' BUBRUTTOBER group; its child table is created in CreateChildTables and linked by the
    ''' BV_KTOBER_BUBRUTTOBER relation.
    ''' </summary>
    Public ReadOnly Property BUBRUTTOBER_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _BUBRUTTOBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property BUBRUTTOBER_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _BUBRUTTOBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property BUBRUTTOBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _BUBRUTTOBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property BUBRUTTOBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _BUBRUTTOBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property BUBRUTTOBER_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _BUBRUTTOBER_VALUEDBColumn
        End Get
    End Property
    ''' <summary>
    ''' USTSLBER group, following the same five-suffix layout.
    ''' </summary>
    Public ReadOnly Property USTSLBER_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _USTSLBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property USTSLBER_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _USTSLBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property USTSLBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _USTSLBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property USTSLBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _USTSLBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property USTSLBER_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _USTSLBER_VALUEDBColumn
        End Get
    End Property
    ''' <summary>
    ''' USTBETRAGBER group; plain field reads, so it is cheap to call repeatedly.
    ''' </summary>
    Public ReadOnly Property USTBETRAGBER_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _USTBETRAGBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property USTBETRAGBER_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _USTBETRAGBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property USTBETRAGBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _USTBETRAGBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property USTBETRAGBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _USTBETRAGBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property USTBETRAGBER_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _USTBETRAGBER_VALUEDBColumn
        End Get
    End Property
    ''' <summary>
    ''' USTKENSHBER group.
    ''' </summary>
    Public ReadOnly Property USTKENSHBER_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _USTKENSHBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property USTKENSHBER_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _USTKENSHBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property USTKENSHBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _USTKENSHBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property USTKENSHBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _USTKENSHBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property USTKENSHBER_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _USTKENSHBER_VALUEDBColumn
        End Get
    End Property
    ''' <summary>
    ''' USTKTONRBER group.
    ''' </summary>
    Public ReadOnly Property USTKTONRBER_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _USTKTONRBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property USTKTONRBER_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _USTKTONRBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property USTKTONRBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _USTKTONRBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property USTKTONRBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _USTKTONRBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property USTKTONRBER_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _USTKTONRBER_VALUEDBColumn
        End Get
    End Property
    ''' <summary>
    ''' KSTSOLLBER group; BV_KTOBERRow has no typed property for this child, though the relation
    ''' BV_KTOBER_KSTSOLLBER is created for it.
    ''' </summary>
    Public ReadOnly Property KSTSOLLBER_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _KSTSOLLBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property KSTSOLLBER_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _KSTSOLLBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property KSTSOLLBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _KSTSOLLBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property KSTSOLLBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _KSTSOLLBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property KSTSOLLBER_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _KSTSOLLBER_VALUEDBColumn
        End Get
    End Property
    ''' <summary>
    ''' KSTHABENBER group; like KSTSOLLBER, it is reached only through the table relation and these
    ''' view columns.
    ''' </summary>
    Public ReadOnly Property KSTHABENBER_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _KSTHABENBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property KSTHABENBER_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _KSTHABENBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property KSTHABENBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _KSTHABENBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property KSTHABENBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _KSTHABENBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property KSTHABENBER_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _KSTHABENBER_VALUEDBColumn
        End Get
    End Property
    ''' <summary>
    ''' BUNETTOBER group, the last child table name in the relation list.
    ''' </summary>
    Public ReadOnly Property BUNETTOBER_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _BUNETTOBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property BUNETTOBER_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _BUNETTOBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property BUNETTOBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _BUNETTOBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property BUNETTOBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _BUNETTOBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property BUNETTOBER_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _BUNETTOBER_VALUEDBColumn
        End Get
    End Property
#End Region


#Region "Constructur Methods"

    ''' <summary>
    ''' Wraps a table row in its row view. DirectCast throws InvalidCastException when InnerRow is
    ''' not a BV_KTOBERRow, so only rows of BV_KTOBERTable may be passed in.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal InnerRow As ModelRowBase) As ModelRowBase
        Return New BV_KTOBERRowView(Me, DirectCast(InnerRow, BV_KTOBERTable.BV_KTOBERRow))
    End Function

    ''' <summary>
    ''' Reports the wrapper type BV_KTOBERRowView, not the inner BV_KTOBERRow that the table's
    ''' RowType returns.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(BV_KTOBERRowView)
        End Get
    End Property
#End Region

#Region "BV_KTOBERTable"

    Partial Public Class BV_KTOBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column Properties"

        ''' <summary>
        ''' In VB, field initializers run right after MyBase.New and before the rest of a
        ''' constructor body. That order makes these three columns non-null by the time AddColumns
        ''' adds them in either constructor. IsPKey marks PKEY as the key column.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        ''' <summary>
        ''' On this table REFPKEY is not used by the relations created below; those run from this
        ''' table's PKEY to each child's REFPKEY column.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
        ''' <summary>
        ''' IDX is the only non-string column; its constructor receives 0 where the string columns
        ''' receive Nothing.
        ''' </summary>
        Public ReadOnly IDXColumn As ModelColumn(Of Int32) = New ModelColumn(Of Int32)("IDX", 0)
#End Region

#Region "Constructor Methods"

        ''' <summary>
        ''' Used by Clone. It adds columns and calls InitClass, but creates no child tables and no
        ''' relations, unlike the public constructor.
        ''' </summary>
        Protected Sub New()
            MyBase.New("BV_KTOBER")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The order is required. AddColumns must come first so Columns.Column("PKEY") resolves,
        ''' and CreateChildTables must precede the relations because each relation names a child
        ''' table, as in Column("KTOSOLLBER", "REFPKEY"). InitClass runs after everything is wired.
        ''' </summary>
        Public Sub New(ByVal ParentTable As BUBEView.BUBETable)
            MyBase.New("BV_KTOBER", ParentTable)
            AddColumns()
            CreateChildTables()
            ' Each relation is named "BV_KTOBER_" plus the child table name and joins this PKEY to
            ' that child's REFPKEY. The child row getters later filter on exactly this key pair.
            CreateRelation("BV_KTOBER_KTOSOLLBER", Columns.Column("PKEY"), Column("KTOSOLLBER", "REFPKEY"), True)
            CreateRelation("BV_KTOBER_KTOHABENBER", Columns.Column("PKEY"), Column("KTOHABENBER", "REFPKEY"), True)
            CreateRelation("BV_KTOBER_BUBRUTTOBER", Columns.Column("PKEY"), Column("BUBRUTTOBER", "REFPKEY"), True)
            CreateRelation("BV_KTOBER_USTSLBER", Columns.Column("PKEY"), Column("USTSLBER", "REFPKEY"), True)
            CreateRelation("BV_KTOBER_USTBETRAGBER", Columns.Column("PKEY"), Column("USTBETRAGBER", "REFPKEY"), True)
            CreateRelation("BV_KTOBER_USTKENSHBER", Columns.Column("PKEY"), Column("USTKENSHBER", "REFPKEY"), True)
            CreateRelation("BV_KTOBER_USTKTONRBER", Columns.Column("PKEY"), Column("USTKTONRBER", "REFPKEY"), True)
            CreateRelation("BV_KTOBER_KSTSOLLBER", Columns.Column("PKEY"), Column("KSTSOLLBER", "REFPKEY"), True)
            CreateRelation("BV_KTOBER_KSTHABENBER", Columns.Column("PKEY"), Column("KSTHABENBER", "REFPKEY"), True)
            ' The tenth relation; the list matches the ten tables built in CreateChildTables one
            ' for one, so adding a child needs an entry in both places.
            CreateRelation("BV_KTOBER_BUNETTOBER", Columns.Column("PKEY"), Column("BUNETTOBER", "REFPKEY"), True)
            InitClass()
        End Sub

        ''' <summary>
        ''' The new instance comes from the protected constructor, so it starts without child tables
        ''' or relations when InitClone receives it.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New BV_KTOBERTable())
        End Function

        ''' <summary>
        ''' Both constructors call this before anything resolves a column by name.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(IDXColumn)
        End Sub

        ''' <summary>
        ''' Each child table is constructed with this table as its argument. TBLOBJ only ever holds
        ''' the last one. An override must still yield tables under the ten names the public
        ''' constructor passes to CreateRelation, or those Column lookups have nothing to find.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim TBLOBJ As ObroFen.Data.Specialized.ModelTable

            TBLOBJ = New KTOSOLLBERTable(Me)
            TBLOBJ = New KTOHABENBERTable(Me)
            TBLOBJ = New BUBRUTTOBERTable(Me)
            TBLOBJ = New USTSLBERTable(Me)
            TBLOBJ = New USTBETRAGBERTable(Me)
            TBLOBJ = New USTKENSHBERTable(Me)
            TBLOBJ = New USTKTONRBERTable(Me)
            TBLOBJ = New KSTSOLLBERTable(Me)
            TBLOBJ = New KSTHABENBERTable(Me)
            TBLOBJ = New BUNETTOBERTable(Me)

        End Sub

        ''' <summary>
        ''' Picks the view constructor from the runtime type of ParentRow. Example: a
        ''' BUBEView.BUBERowView parent takes the second branch, and a plain BUBERow takes the
        ''' third. Nothing gives an unparented view, and any other type falls back to the base
        ''' implementation. The last two branches accept this view's own row and row view as
        ''' parents.
        ''' </summary>
        Public Overrides Function CreateView(ByVal ParentRelation As ModelRelation, ByVal ParentRow As ModelRowBase) As ObroFen.Data.ModelView
            Dim Result As ObroFen.Data.ModelView
            If ParentRow Is Nothing Then        'Without ParentRow
                Result = New BV_KTOBERView(Me)
            ElseIf TypeOf ParentRow Is BUBEView.BUBERowView Then     'called by RowView
                Result = New BV_KTOBERView(CType(ParentRow, BUBEView.BUBERowView), ParentRelation)
            ElseIf TypeOf ParentRow Is BUBEView.BUBETable.BUBERow Then  'called by Row
                Result = New BV_KTOBERView(CType(ParentRow, BUBEView.BUBETable.BUBERow), ParentRelation)
            ElseIf TypeOf ParentRow Is BV_KTOBERView.BV_KTOBERRowView Then     'called by RowView
                Result = New BV_KTOBERView(CType(ParentRow, BV_KTOBERView.BV_KTOBERRowView), ParentRelation)
            ElseIf TypeOf ParentRow Is BV_KTOBERView.BV_KTOBERTable.BV_KTOBERRow Then  'called by Row
                Result = New BV_KTOBERView(CType(ParentRow, BV_KTOBERView.BV_KTOBERTable.BV_KTOBERRow), ParentRelation)
            Else
                Result = MyBase.CreateView(ParentRelation, ParentRow)
            End If
            Return Result
        End Function

        ''' <summary>
        ''' Copies the row's RowIdentifier into the primary key column. New rows therefore carry a
        ''' PKEY before any child row getter filters children on it.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal Result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            Result.Item(Me.PrimaryKeyColumn) = Result.RowIdentifier
            Return Result
        End Function

        ''' <summary>
        ''' Returns an initialized row without adding it to the table. The child getters show the
        ''' expected sequence: NewRow, set the keys, then AddRow.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New BV_KTOBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(BV_KTOBERRow)
            End Get
        End Property

        ''' <summary>
        ''' ChildTable matches the public constructor, which requires a BUBETable parent.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return enumTableKind.ChildTable
            End Get
        End Property
#End Region

#Region "BV_KTOBERRow"

        Partial Public Class BV_KTOBERRow
            Inherits ObroFen.Data.ModelRow

#Region "Constructor Methods"

            Public Sub New(ByVal Table As BV_KTOBERTable)
                MyBase.New(Table)
            End Sub
#End Region

#Region "Properties"
            ''' <summary>
            ''' Every access casts _container to BV_KTOBERTable to reach the typed column. A
            ''' different container type would make DirectCast throw. Changing PKEY after children
            ''' exist makes the getters look under the new value: the old children, whose REFPKEY
            ''' still holds the old key, are no longer found, and a fresh child is created.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return [Get](DirectCast(_container, BV_KTOBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, BV_KTOBERTable).PKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Holds the key of this row's parent, as the children's REFPKEY holds this row's PKEY.
            ''' </summary>
            Public Property REFPKEY() As String
                Get
                    Return [Get](DirectCast(_container, BV_KTOBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, BV_KTOBERTable).REFPKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Typed wrapper over IDXColumn; the value passes straight through [Get] and [Set].
            ''' </summary>
            Public Property IDX() As Int32
                Get
                    Return [Get](DirectCast(_container, BV_KTOBERTable).IDXColumn)
                End Get
                Set(ByVal value As Int32)
                    [Set](DirectCast(_container, BV_KTOBERTable).IDXColumn, value)
                End Set
            End Property
#End Region

            ''' <summary>
            ''' Lookup-or-create. The REFPKEY index of the KTOSOLLBER table is asked for rows keyed
            ''' by this row's PKEY. Example: PKEY "A1" with no match creates a child with a new GUID
            ''' PKEY and REFPKEY "A1" and adds it. A second call then finds that child and returns
            ''' it. With several matches, only the first is returned.
            ''' </summary>
            Public ReadOnly Property KTOSOLLBER_Row() As KTOSOLLBERTable.KTOSOLLBERRow
                Get
                    Dim CHILDTBL As KTOSOLLBERTable = CType(GetSafeChildTableProperties("KTOSOLLBER"), KTOSOLLBERTable)
                    Dim SELECTEDROWS As ModelRowCollection = CHILDTBL.IndexContainer.GetIndex(New ModelColumn() {CHILDTBL.REFPKEYColumn}).Rows(PKEY)
                    Dim RESULT As KTOSOLLBERTable.KTOSOLLBERRow
                    If SELECTEDROWS.Count = 0 Then
                        RESULT = CType(CHILDTBL.NewRow, KTOSOLLBERTable.KTOSOLLBERRow)
                        ' The "N" format gives 32 hex digits without hyphens. This replaces
                        ' whatever PKEY the child's NewRow assigned.
                        RESULT.PKEY = Guid.NewGuid().ToString("N")
                        RESULT.REFPKEY = PKEY
                        ' The keys are set before AddRow, so the child enters its table already
                        ' linked to this row.
                        CHILDTBL.AddRow(RESULT)
                    Else
                        RESULT = CType(SELECTEDROWS(0), KTOSOLLBERTable.KTOSOLLBERRow)
                    End If
                    Return RESULT
                End Get
            End Property
            ''' <summary>
            ''' Even the getter goes through KTOSOLLBER_Row, so reading KTOSOLL on a row without a
            ''' child adds one. The setter writes only when Compare.[String] reports a difference.
            ''' Example: VALUEDB "X" and assigning "Y" sets both VALUEDB and VALUE to "Y", while
            ''' assigning "Y" again writes nothing.
            ''' </summary>
            Public Property KTOSOLL() As String
                Get
                    Return KTOSOLLBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With KTOSOLLBER_Row
                        If Compare.[String](.VALUEDB, value) = False Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' Returns VALUE, which the KTOSOLL setter sets equal to VALUEDB whenever it writes.
            ''' Like the other accessors, it may create the child row.
            ''' </summary>
            Public ReadOnly Property KTOSOLL_DESC() As String
                Get
                    Return KTOSOLLBER_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' The same lookup-or-create as KTOSOLLBER_Row, against the KTOHABENBER child table. It
            ''' shares the PKEY edge cases noted on PKEY.
            ''' </summary>
            Public ReadOnly Property KTOHABENBER_Row() As KTOHABENBERTable.KTOHABENBERRow
                Get
                    Dim CHILDTBL As KTOHABENBERTable = CType(GetSafeChildTableProperties("KTOHABENBER"), KTOHABENBERTable)
                    Dim SELECTEDROWS As ModelRowCollection = CHILDTBL.IndexContainer.GetIndex(New ModelColumn() {CHILDTBL.REFPKEYColumn}).Rows(PKEY)
                    Dim RESULT As KTOHABENBERTable.KTOHABENBERRow
                    If SELECTEDROWS.Count = 0 Then
                        RESULT = CType(CHILDTBL.NewRow, KTOHABENBERTable.KTOHABENBERRow)
                        RESULT.PKEY = Guid.NewGuid().ToString("N")
                        RESULT.REFPKEY = PKEY
                        CHILDTBL.AddRow(RESULT)
                    Else
                        RESULT = CType(SELECTEDROWS(0), KTOHABENBERTable.KTOHABENBERRow)
                    End If
                    Return RESULT
                End Get
            End Property
            ''' <summary>
            ''' Reads VALUEDB of the KTOHABENBER child. An assignment that differs updates VALUEDB
            ''' and VALUE together, and an equal one is skipped.
            ''' </summary>
            Public Property KTOHABEN() As String
                Get
                    Return KTOHABENBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With KTOHABENBER_Row
                        If Compare.[String](.VALUEDB, value) = False Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' Reads VALUE of the same child row; it may add the child if none exists yet.
            ''' </summary>
            Public ReadOnly Property KTOHABEN_DESC() As String
                Get
                    Return KTOHABENBER_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' Lookup-or-create for the BUBRUTTOBER child. The new child gets a GUID PKEY and
            ''' REFPKEY equal to this row's PKEY.
            ''' </summary>
            Public ReadOnly Property BUBRUTTOBER_Row() As BUBRUTTOBERTable.BUBRUTTOBERRow
                Get
                    Dim CHILDTBL As BUBRUTTOBERTable = CType(GetSafeChildTableProperties("BUBRUTTOBER"), BUBRUTTOBERTable)
                    Dim SELECTEDROWS As ModelRowCollection = CHILDTBL.IndexContainer.GetIndex(New ModelColumn() {CHILDTBL.REFPKEYColumn}).Rows(PKEY)
                    Dim RESULT As BUBRUTTOBERTable.BUBRUTTOBERRow
                    If SELECTEDROWS.Count = 0 Then
                        RESULT = CType(CHILDTBL.NewRow, BUBRUTTOBERTable.BUBRUTTOBERRow)
                        RESULT.PKEY = Guid.NewGuid().ToString("N")
                        RESULT.REFPKEY = PKEY
                        CHILDTBL.AddRow(RESULT)
                    Else
                        RESULT = CType(SELECTEDROWS(0), BUBRUTTOBERTable.BUBRUTTOBERRow)
                    End If
                    Return RESULT
                End Get
            End Property
            ''' <summary>
            ''' The string value lives in the BUBRUTTOBER child's VALUEDB; the setter mirrors it
            ''' into VALUE only when it changes.
            ''' </summary>
            Public Property BUBRUTTO() As String
                Get
                    Return BUBRUTTOBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With BUBRUTTOBER_Row
                        If Compare.[String](.VALUEDB, value) = False Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' VALUE of the BUBRUTTOBER child; this equals BUBRUTTO right after a changing
            ''' assignment.
            ''' </summary>
            Public ReadOnly Property BUBRUTTO_DESC() As String
                Get
                    Return BUBRUTTOBER_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' Lookup-or-create for the USTSLBER child; with duplicate children under one PKEY, the
            ''' first in the index result wins.
            ''' </summary>
            Public ReadOnly Property USTSLBER_Row() As USTSLBERTable.USTSLBERRow
                Get
                    Dim CHILDTBL As USTSLBERTable = CType(GetSafeChildTableProperties("USTSLBER"), USTSLBERTable)
                    Dim SELECTEDROWS As ModelRowCollection = CHILDTBL.IndexContainer.GetIndex(New ModelColumn() {CHILDTBL.REFPKEYColumn}).Rows(PKEY)
                    Dim RESULT As USTSLBERTable.USTSLBERRow
                    If SELECTEDROWS.Count = 0 Then
                        RESULT = CType(CHILDTBL.NewRow, USTSLBERTable.USTSLBERRow)
                        RESULT.PKEY = Guid.NewGuid().ToString("N")
                        RESULT.REFPKEY = PKEY
                        CHILDTBL.AddRow(RESULT)
                    Else
                        RESULT = CType(SELECTEDROWS(0), USTSLBERTable.USTSLBERRow)
                    End If
                    Return RESULT
                End Get
            End Property
            ''' <summary>
            ''' Reading or writing USTSL both pass through USTSLBER_Row, so either can insert a
            ''' USTSLBER row.
            ''' </summary>
            Public Property USTSL() As String
                Get
                    Return USTSLBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With USTSLBER_Row
                        If Compare.[String](.VALUEDB, value) = False Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' VALUE of the USTSLBER child row.
            ''' </summary>
            Public ReadOnly Property USTSL_DESC() As String
                Get
                    Return USTSLBER_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' Lookup-or-create for the USTBETRAGBER child. The value is a string column, so no
            ''' numeric parsing happens here.
            ''' </summary>
            Public ReadOnly Property USTBETRAGBER_Row() As USTBETRAGBERTable.USTBETRAGBERRow
                Get
                    Dim CHILDTBL As USTBETRAGBERTable = CType(GetSafeChildTableProperties("USTBETRAGBER"), USTBETRAGBERTable)
                    Dim SELECTEDROWS As ModelRowCollection = CHILDTBL.IndexContainer.GetIndex(New ModelColumn() {CHILDTBL.REFPKEYColumn}).Rows(PKEY)
                    Dim RESULT As USTBETRAGBERTable.USTBETRAGBERRow
                    If SELECTEDROWS.Count = 0 Then
                        RESULT = CType(CHILDTBL.NewRow, USTBETRAGBERTable.USTBETRAGBERRow)
                        RESULT.PKEY = Guid.NewGuid().ToString("N")
                        RESULT.REFPKEY = PKEY
                        CHILDTBL.AddRow(RESULT)
                    Else
                        RESULT = CType(SELECTEDROWS(0), USTBETRAGBERTable.USTBETRAGBERRow)
                    End If
                    Return RESULT
                End Get
            End Property
            ''' <summary>
            ''' Compare-before-write keeps an unchanged assignment from touching VALUEDB or VALUE of
            ''' the USTBETRAGBER child.
            ''' </summary>
            Public Property USTBETRAG() As String
                Get
                    Return USTBETRAGBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With USTBETRAGBER_Row
                        If Compare.[String](.VALUEDB, value) = False Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' VALUE of the USTBETRAGBER child row.
            ''' </summary>
            Public ReadOnly Property USTBETRAG_DESC() As String
                Get
                    Return USTBETRAGBER_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' Lookup-or-create for the USTKENSHBER child, keyed through that table's REFPKEY
            ''' index.
            ''' </summary>
            Public ReadOnly Property USTKENSHBER_Row() As USTKENSHBERTable.USTKENSHBERRow
                Get
                    Dim CHILDTBL As USTKENSHBERTable = CType(GetSafeChildTableProperties("USTKENSHBER"), USTKENSHBERTable)
                    Dim SELECTEDROWS As ModelRowCollection = CHILDTBL.IndexContainer.GetIndex(New ModelColumn() {CHILDTBL.REFPKEYColumn}).Rows(PKEY)
                    Dim RESULT As USTKENSHBERTable.USTKENSHBERRow
                    If SELECTEDROWS.Count = 0 Then
                        RESULT = CType(CHILDTBL.NewRow, USTKENSHBERTable.USTKENSHBERRow)
                        RESULT.PKEY = Guid.NewGuid().ToString("N")
                        RESULT.REFPKEY = PKEY
                        CHILDTBL.AddRow(RESULT)
                    Else
                        RESULT = CType(SELECTEDROWS(0), USTKENSHBERTable.USTKENSHBERRow)
                    End If
                    Return RESULT
                End Get
            End Property
            ''' <summary>
            ''' Stores into the USTKENSHBER child's VALUEDB and VALUE; it is read back from VALUEDB.
            ''' </summary>
            Public Property USTKENSH() As String
                Get
                    Return USTKENSHBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With USTKENSHBER_Row
                        If Compare.[String](.VALUEDB, value) = False Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' VALUE of the USTKENSHBER child row.
            ''' </summary>
            Public ReadOnly Property USTKENSH_DESC() As String
                Get
                    Return USTKENSHBER_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' Lookup-or-create for the USTKTONRBER child, the last child that has a typed row
            ''' property here.
            ''' </summary>
            Public ReadOnly Property USTKTONRBER_Row() As USTKTONRBERTable.USTKTONRBERRow
                Get
                    Dim CHILDTBL As USTKTONRBERTable = CType(GetSafeChildTableProperties("USTKTONRBER"), USTKTONRBERTable)
                    Dim SELECTEDROWS As ModelRowCollection = CHILDTBL.IndexContainer.GetIndex(New ModelColumn() {CHILDTBL.REFPKEYColumn}).Rows(PKEY)
                    Dim RESULT As USTKTONRBERTable.USTKTONRBERRow
                    If SELECTEDROWS.Count = 0 Then
                        RESULT = CType(CHILDTBL.NewRow, USTKTONRBERTable.USTKTONRBERRow)
                        RESULT.PKEY = Guid.NewGuid().ToString("N")
                        RESULT.REFPKEY = PKEY
                        CHILDTBL.AddRow(RESULT)
                    Else
                        RESULT = CType(SELECTEDROWS(0), USTKTONRBERTable.USTKTONRBERRow)
                    End If
                    Return RESULT
                End Get
            End Property
            ''' <summary>
            ''' Reads and writes the USTKTONRBER child's VALUEDB. A differing assignment updates
            ''' VALUE too, so USTKTONR_DESC then returns the same string.
            ''' </summary>
            Public Property USTKTONR() As String
                Get
                    Return USTKTONRBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With USTKTONRBER_Row
                        If Compare.[String](.VALUEDB, value) = False Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' VALUE of the USTKTONRBER child row; it creates the child on first access like the
            ''' other accessors.
            ''' </summary>
            Public ReadOnly Property USTKTONR_DESC() As String
                Get
                    Return USTKTONRBER_Row.VALUE
                End Get
            End Property
        End Class
#End Region

    End Class
#End Region
End Class
End Namespace
