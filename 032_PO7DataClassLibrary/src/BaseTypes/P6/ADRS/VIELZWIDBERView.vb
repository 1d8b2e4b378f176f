' Defines a typed table named VIELZWIDBER with sixteen columns and a typed row, plus a model view
' named ADRS_VIELZWIDBER that republishes thirteen of those columns under a VIELZWIDBER_ prefix
' through a typed row view. The table's CreateView picks a view constructor from the parent row's
' runtime type: none, an ADRS row or row view, or a row or row view of this table. The view
' fetches its inner table from _tables by the key VIELZWIDBER, wraps the inner columns, and wraps
' inner rows as VIELZWIDBERRowView. Rows from the table's NewRow get their primary key from the
' row identifier.
Namespace BaseTypes.P6.ADRS
Partial Public Class VIELZWIDBERView
    Inherits ObroFen.Data.Specialized.ModelView


    ''' <summary>
    ''' Each field pairs a view-level column name with one inner table column; the fields stay
    ''' Nothing until CreateColumns assigns them, so the property getters below return Nothing
    ''' before that.
    ''' </summary>
    Protected _VIELZWIDBER_IDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _VIELZWIDBER_IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _VIELZWIDBER_IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _VIELZWIDBER_IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _VIELZWIDBER_IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _VIELZWIDBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _VIELZWIDBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _VIELZWIDBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _VIELZWIDBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _VIELZWIDBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _VIELZWIDBER_ID1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' ID2 is the one Double-typed view column, mirroring the inner ID2Column's Double type; the
    ''' other twelve view columns are String.
    ''' </summary>
    Protected _VIELZWIDBER_ID2Column As ObroFen.Data.Generic.ModelColumn(Of Double, Double)
    Protected _VIELZWIDBER_ID3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)

    ''' <summary>
    ''' Root view directly over a VIELZWIDBERTable with no parent row or relation; CreateView uses
    ''' it when the parent row is Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As VIELZWIDBERTable)
        ' Every constructor passes the same view name ADRS_VIELZWIDBER, so the name does not tell
        ' a root view from a child view.
        MyBase.New("ADRS_VIELZWIDBER", mt)
    End Sub

    ''' <summary>
    ''' Child view under an ADRS row view, following the given relation; CreateView chooses it for
    ''' an ADRSRowView parent.
    ''' </summary>
    Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("ADRS_VIELZWIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Child view under a raw ADRS table row rather than its row view; the base constructor
    ''' receives the same name and relation as in the row-view overload.
    ''' </summary>
    Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("ADRS_VIELZWIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Child view whose parent is a row view of this same view type, so the relation links
    ''' VIELZWIDBER rows to other VIELZWIDBER rows.
    ''' </summary>
    Public Sub New(ByVal parentRow As VIELZWIDBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("ADRS_VIELZWIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same self-referencing case as the overload above, but starting from an underlying
    ''' VIELZWIDBERRow instead of its row view.
    ''' </summary>
    Public Sub New(ByVal parentRow As VIELZWIDBERTable.VIELZWIDBERRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("ADRS_VIELZWIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Builds the thirteen view columns from the inner table; the table's PKEY, REFPKEY and IDX are
    ''' not wrapped, so VIELZWIDBERRowView offers no properties for them.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' The inner table is looked up in _tables under VIELZWIDBER, the name the table passes to
        ' its base constructor; DirectCast throws InvalidCastException if the stored object is not
        ' a VIELZWIDBERTable.
        Dim innerTable = DirectCast(_tables.Value("VIELZWIDBER"), VIELZWIDBERTable)
        ' Each view column takes a prefixed name over an unprefixed inner column, for example
        ' VIELZWIDBER_ID over ID, so column lookups by name on the view need the prefixed form.
        _VIELZWIDBER_IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VIELZWIDBER_ID", innerTable.IDColumn)
        ' Columns are added in the same relative order as in the table's AddColumns minus the
        ' three leading key columns, so view position n matches table position n+3.
        Columns.Add(_VIELZWIDBER_IDColumn)
        _VIELZWIDBER_IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VIELZWIDBER_IDFIC", innerTable.IDFICColumn)
        Columns.Add(_VIELZWIDBER_IDFICColumn)
        _VIELZWIDBER_IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VIELZWIDBER_IDQMODE", innerTable.IDQMODEColumn)
        Columns.Add(_VIELZWIDBER_IDQMODEColumn)
        _VIELZWIDBER_IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VIELZWIDBER_IDINFOCONDPARAM", innerTable.IDINFOCONDPARAMColumn)
        Columns.Add(_VIELZWIDBER_IDINFOCONDPARAMColumn)
        _VIELZWIDBER_IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VIELZWIDBER_IDDB", innerTable.IDDBColumn)
        Columns.Add(_VIELZWIDBER_IDDBColumn)
        _VIELZWIDBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VIELZWIDBER_VALUE", innerTable.VALUEColumn)
        Columns.Add(_VIELZWIDBER_VALUEColumn)
        _VIELZWIDBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VIELZWIDBER_VALUEFIC", innerTable.VALUEFICColumn)
        Columns.Add(_VIELZWIDBER_VALUEFICColumn)
        _VIELZWIDBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VIELZWIDBER_VALUEQMODE", innerTable.VALUEQMODEColumn)
        Columns.Add(_VIELZWIDBER_VALUEQMODEColumn)
        _VIELZWIDBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VIELZWIDBER_VALUEINFOCONDPARAM", innerTable.VALUEINFOCONDPARAMColumn)
        Columns.Add(_VIELZWIDBER_VALUEINFOCONDPARAMColumn)
        _VIELZWIDBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VIELZWIDBER_VALUEDB", innerTable.VALUEDBColumn)
        Columns.Add(_VIELZWIDBER_VALUEDBColumn)
        _VIELZWIDBER_ID1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VIELZWIDBER_ID1", innerTable.ID1Column)
        Columns.Add(_VIELZWIDBER_ID1Column)
        ' ID2 is wrapped with Double type arguments; the table column, this field, its property
        ' and the row view accessor all name Double, so a type change has to touch every one of
        ' them.
        _VIELZWIDBER_ID2Column = New ObroFen.Data.Generic.ModelColumn(Of Double, Double)("VIELZWIDBER_ID2", innerTable.ID2Column)
        Columns.Add(_VIELZWIDBER_ID2Column)
        _VIELZWIDBER_ID3Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VIELZWIDBER_ID3", innerTable.ID3Column)
        Columns.Add(_VIELZWIDBER_ID3Column)
    End Sub

    ''' <summary>
    ''' These read-only accessors hand out the columns created in CreateColumns; VIELZWIDBERRowView
    ''' reads and writes through them, so they must be populated before any row view property is
    ''' used.
    ''' </summary>
    Public ReadOnly Property VIELZWIDBER_IDColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _VIELZWIDBER_IDColumn
        End Get
    End Property

    Public ReadOnly Property VIELZWIDBER_IDFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _VIELZWIDBER_IDFICColumn
        End Get
    End Property

    Public ReadOnly Property VIELZWIDBER_IDQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _VIELZWIDBER_IDQMODEColumn
        End Get
    End Property

    Public ReadOnly Property VIELZWIDBER_IDINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _VIELZWIDBER_IDINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property VIELZWIDBER_IDDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _VIELZWIDBER_IDDBColumn
        End Get
    End Property

    Public ReadOnly Property VIELZWIDBER_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _VIELZWIDBER_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property VIELZWIDBER_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _VIELZWIDBER_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property VIELZWIDBER_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _VIELZWIDBER_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property VIELZWIDBER_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _VIELZWIDBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property VIELZWIDBER_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _VIELZWIDBER_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property VIELZWIDBER_ID1Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _VIELZWIDBER_ID1Column
        End Get
    End Property

    ''' <summary>
    ''' Typed as Double like the table's ID2Column; the row view's VIELZWIDBER_ID2 calls Get(Of
    ''' Double) and Set(Of Double) with this column.
    ''' </summary>
    Public ReadOnly Property VIELZWIDBER_ID2Column() As ObroFen.Data.Generic.ModelColumn(Of Double, Double)
        Get
            Return _VIELZWIDBER_ID2Column
        End Get
    End Property

    Public ReadOnly Property VIELZWIDBER_ID3Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _VIELZWIDBER_ID3Column
        End Get
    End Property

    ''' <summary>
    ''' Wraps an inner table row in a row view bound to this view; an inner row that is not a
    ''' VIELZWIDBERRow makes DirectCast throw InvalidCastException, while Nothing passes through the
    ''' cast as Nothing.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New VIELZWIDBERRowView(Me, DirectCast(innerRow, VIELZWIDBERTable.VIELZWIDBERRow))
    End Function

    ''' <summary>
    ''' Reports VIELZWIDBERRowView, the same type NewRow constructs.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(VIELZWIDBERRowView)
        End Get
    End Property


End Class

Partial Public Class VIELZWIDBERView
    ''' <summary>
    ''' Typed table named VIELZWIDBER that holds the raw columns, creates its own rows with a preset
    ''' primary key, and builds VIELZWIDBERView instances for the parent row types it recognises.
    ''' </summary>
    Public Class VIELZWIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' PKEY is the one column flagged IsPKey; InitRow writes the row identifier into the
        ''' table's primary key column when NewRow creates a row.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        ''' <summary>
        ''' REFPKEY and IDX are stored on the table row but not exposed through the view; IDX is the
        ''' only Integer column here.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
        Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
        ''' <summary>
        ''' A column added to this list also needs an entry in AddColumns and, to be visible through
        ''' the view, a field, a wrapper in CreateColumns, a view property and a row view property.
        ''' </summary>
        Public ReadOnly IDColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("ID")
        Public ReadOnly IDFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC")
        Public ReadOnly IDQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE")
        Public ReadOnly IDINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
        Public ReadOnly IDDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB")
        Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
        Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
        Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
        Public ReadOnly ID1Column As New ObroFen.Data.Generic.ModelColumn(Of String)("ID1")
        ''' <summary>
        ''' ID2 holds a Double, unlike its String neighbours ID1 and ID3.
        ''' </summary>
        Public ReadOnly ID2Column As New ObroFen.Data.Generic.ModelColumn(Of Double)("ID2")
        Public ReadOnly ID3Column As New ObroFen.Data.Generic.ModelColumn(Of String)("ID3")

        ''' <summary>
        ''' Parameterless constructor with no parent table; Clone uses it to make a fresh instance.
        ''' </summary>
        Protected Sub New()
            MyBase.New("VIELZWIDBER")
            ' Both constructors register the columns before calling InitClass, so InitClass runs
            ' with the full column set in place; a new constructor should keep that order.
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Public constructor that attaches the table to an ADRS parent table; otherwise it does
        ''' the same two setup steps as the protected one.
        ''' </summary>
        Public Sub New(parentTable As ADRSView.ADRSTable)
            MyBase.New("VIELZWIDBER", parentTable)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The new instance starts from the protected constructor, without a parent table, and the
        ''' base InitClone then copies state into it; what gets copied is decided by InitClone.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New VIELZWIDBERTable())
        End Function

        ''' <summary>
        ''' Adds the sixteen columns in a fixed order: the three key columns, the ID group, the
        ''' VALUE group, then ID1 to ID3; CreateColumns in the view follows the same order for the
        ''' columns it wraps.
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
            Columns.Add(ID1Column)
            ' ID1 is the only column given the "ColFunction" extended property. The property is
            ' set right after the column is added, and the value "GALBETO" is read elsewhere by that
            ' key, so neither the key nor the value may be renamed here alone.
            ID1Column.ExtendedProperties("ColFunction") = "GALBETO"
            Columns.Add(ID2Column)
            Columns.Add(ID3Column)
        End Sub

        ''' <summary>
        ''' Picks the view constructor from the parent row's runtime type, and the first matching
        ''' check wins; a Nothing parent gives a root view and an unrecognised parent goes to the
        ''' base CreateView.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                ' A Nothing parent yields a root view over this table, and parentRelation is
                ' ignored in this case.
                Return New VIELZWIDBERView(Me)
            ElseIf TypeOf parentRow Is ADRSView.ADRSRowView Then
                ' Row views are tested before raw rows for both the ADRS rows and this table's own
                ' rows; reordering the checks changes the result only if one of these types
                ' derives from another.
                Return New VIELZWIDBERView(DirectCast(parentRow, ADRSView.ADRSRowView), parentRelation)
            ElseIf TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then
                Return New VIELZWIDBERView(DirectCast(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
            ElseIf TypeOf parentRow Is VIELZWIDBERRowView Then
                Return New VIELZWIDBERView(DirectCast(parentRow, VIELZWIDBERRowView), parentRelation)
            ElseIf TypeOf parentRow Is VIELZWIDBERTable.VIELZWIDBERRow Then
                Return New VIELZWIDBERView(DirectCast(parentRow, VIELZWIDBERTable.VIELZWIDBERRow), parentRelation)
            Else
                ' Parent rows of any other type are handed to the base implementation, which
                ' decides what view, if any, comes back.
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        ''' <summary>
        ''' Initialisiert eine Row
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Row vorinitialisieren, hier vor allem eigene PKEY erzeugen
            result(PrimaryKeyColumn) = result.RowIdentifier
            ' The row is returned after its key is set, so a row from NewRow has a primary key
            ' equal to its RowIdentifier.
            Return result
        End Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            ' Creates a typed VIELZWIDBERRow and runs it through InitRow before returning it; a
            ' VIELZWIDBERRow built directly with its constructor skips InitRow and gets no key
            ' from it.
            Return InitRow(New VIELZWIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                ' Names VIELZWIDBERRow, the type NewRow actually creates.
                Return GetType(VIELZWIDBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                ' Reports the kind OneOne from PatConstants.enumTableKind; what that kind changes
                ' is decided by the code that reads TableKind.
                Return PatConstants.enumTableKind.OneOne
            End Get
        End Property


        ''' <summary>
        ''' Typed row over VIELZWIDBERTable; every property casts _container to VIELZWIDBERTable to
        ''' find its column, so the row must belong to such a table or the cast throws.
        ''' </summary>
        Public Class VIELZWIDBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As VIELZWIDBERTable)
                MyBase.New(DirectCast(table, VIELZWIDBERTable))
            End Sub

            Public Property PKEY() As String
                Get
                    ' Reads through the base Get(Of String) with the table's PKEY column; the
                    ' properties below repeat this pattern with their own column and type.
                    Return MyBase.Get(Of String)(DirectCast(_container, VIELZWIDBERTable).PKEYColumn)
                End Get
                Set(Value As String)
                    ' Writing PKEY replaces the value InitRow derived from RowIdentifier.
                    MyBase.Set(Of String)(DirectCast(_container, VIELZWIDBERTable).PKEYColumn, Value)
                End Set
            End Property
            Public Property REFPKEY() As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(_container, VIELZWIDBERTable).REFPKEYColumn)
                End Get
                Set(Value As String)
                    MyBase.Set(Of String)(DirectCast(_container, VIELZWIDBERTable).REFPKEYColumn, Value)
                End Set
            End Property
            Public Property IDX() As Integer
                Get
                    ' Read as Integer, matching the type of IDXColumn.
                    Return MyBase.Get(Of Integer)(DirectCast(_container, VIELZWIDBERTable).IDXColumn)
                End Get
                Set(Value As Integer)
                    MyBase.Set(Of Integer)(DirectCast(_container, VIELZWIDBERTable).IDXColumn, Value)
                End Set
            End Property
            Public Property ID() As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(_container, VIELZWIDBERTable).IDColumn)
                End Get
                Set(Value As String)
                    MyBase.Set(Of String)(DirectCast(_container, VIELZWIDBERTable).IDColumn, Value)
                End Set
            End Property
            Public Property IDFIC() As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(_container, VIELZWIDBERTable).IDFICColumn)
                End Get
                Set(Value As String)
                    MyBase.Set(Of String)(DirectCast(_container, VIELZWIDBERTable).IDFICColumn, Value)
                End Set
            End Property
            Public Property IDQMODE() As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(_container, VIELZWIDBERTable).IDQMODEColumn)
                End Get
                Set(Value As String)
                    MyBase.Set(Of String)(DirectCast(_container, VIELZWIDBERTable).IDQMODEColumn, Value)
                End Set
            End Property
            Public Property IDINFOCONDPARAM() As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(_container, VIELZWIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(Value As String)
                    MyBase.Set(Of String)(DirectCast(_container, VIELZWIDBERTable).IDINFOCONDPARAMColumn, Value)
                End Set
            End Property
            Public Property IDDB() As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(_container, VIELZWIDBERTable).IDDBColumn)
                End Get
                Set(Value As String)
                    MyBase.Set(Of String)(DirectCast(_container, VIELZWIDBERTable).IDDBColumn, Value)
                End Set
            End Property
            Public Property VALUE() As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(_container, VIELZWIDBERTable).VALUEColumn)
                End Get
                Set(Value As String)
                    MyBase.Set(Of String)(DirectCast(_container, VIELZWIDBERTable).VALUEColumn, Value)
                End Set
            End Property
            Public Property VALUEFIC() As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(_container, VIELZWIDBERTable).VALUEFICColumn)
                End Get
                Set(Value As String)
                    MyBase.Set(Of String)(DirectCast(_container, VIELZWIDBERTable).VALUEFICColumn, Value)
                End Set
            End Property
            Public Property VALUEQMODE() As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(_container, VIELZWIDBERTable).VALUEQMODEColumn)
                End Get
                Set(Value As String)
                    MyBase.Set(Of String)(DirectCast(_container, VIELZWIDBERTable).VALUEQMODEColumn, Value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(_container, VIELZWIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(Value As String)
                    MyBase.Set(Of String)(DirectCast(_container, VIELZWIDBERTable).VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property
            Public Property VALUEDB() As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(_container, VIELZWIDBERTable).VALUEDBColumn)
                End Get
                Set(Value As String)
                    MyBase.Set(Of String)(DirectCast(_container, VIELZWIDBERTable).VALUEDBColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' ID1 carries the ColFunction extended property set in AddColumns; this accessor still
            ''' treats it as a plain String column.
            ''' </summary>
            Public Property ID1() As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(_container, VIELZWIDBERTable).ID1Column)
                End Get
                Set(Value As String)
                    MyBase.Set(Of String)(DirectCast(_container, VIELZWIDBERTable).ID1Column, Value)
                End Set
            End Property
            Public Property ID2() As Double
                Get
                    ' Get(Of Double) and Set(Of Double) match the Double type of ID2Column.
                    Return MyBase.Get(Of Double)(DirectCast(_container, VIELZWIDBERTable).ID2Column)
                End Get
                Set(Value As Double)
                    MyBase.Set(Of Double)(DirectCast(_container, VIELZWIDBERTable).ID2Column, Value)
                End Set
            End Property
            Public Property ID3() As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(_container, VIELZWIDBERTable).ID3Column)
                End Get
                Set(Value As String)
                    MyBase.Set(Of String)(DirectCast(_container, VIELZWIDBERTable).ID3Column, Value)
                End Set
            End Property

        End Class
    End Class

    Partial Public Class VIELZWIDBERRowView
        Inherits ObroFen.Data.ModelRowView
        ''' <summary>
        ''' Row view properties go through the view columns by casting _container to
        ''' VIELZWIDBERView, so a row view must belong to such a view; DisplayName sets the caption
        ''' ComponentModel binding shows, here the bare suffix ID.
        ''' </summary>
        <ComponentModel.DisplayName("ID")> _
        Public Property VIELZWIDBER_ID() As String
            Get
                ' If CreateColumns has not run yet, the column passed to Get is Nothing.
                Return MyBase.Get(Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDColumn)
            End Get
            Set(Value As String)
                MyBase.Set(Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDColumn, Value)
            End Set
        End Property
        <ComponentModel.DisplayName("IDFIC")> _
        Public Property VIELZWIDBER_IDFIC() As String
            Get
                Return MyBase.Get(Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDFICColumn)
            End Get
            Set(Value As String)
                MyBase.Set(Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDFICColumn, Value)
            End Set
        End Property
        <ComponentModel.DisplayName("IDQMODE")> _
        Public Property VIELZWIDBER_IDQMODE() As String
            Get
                Return MyBase.Get(Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDQMODEColumn)
            End Get
            Set(Value As String)
                MyBase.Set(Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDQMODEColumn, Value)
            End Set
        End Property
        <ComponentModel.DisplayName("IDINFOCONDPARAM")> _
        Public Property VIELZWIDBER_IDINFOCONDPARAM() As String
            Get
                Return MyBase.Get(Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDINFOCONDPARAMColumn)
            End Get
            Set(Value As String)
                MyBase.Set(Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDINFOCONDPARAMColumn, Value)
            End Set
        End Property
        <ComponentModel.DisplayName("IDDB")> _
        Public Property VIELZWIDBER_IDDB() As String
            Get
                Return MyBase.Get(Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDDBColumn)
            End Get
            Set(Value As String)
                MyBase.Set(Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDDBColumn, Value)
            End Set
        End Property
        ''' <summary>
        ''' The caption here is VIELZWIDBER_DESC rather than the suffix VALUE, so a grid bound to
        ''' this row view labels VIELZWIDBER_VALUE with that caption.
        ''' </summary>
        <ComponentModel.DisplayName("VIELZWIDBER_DESC")> _
        Public Property VIELZWIDBER_VALUE() As String
            Get
                Return MyBase.Get(Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEColumn)
            End Get
            Set(Value As String)
                MyBase.Set(Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEColumn, Value)
            End Set
        End Property
        <ComponentModel.DisplayName("VALUEFIC")> _
        Public Property VIELZWIDBER_VALUEFIC() As String
            Get
                Return MyBase.Get(Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEFICColumn)
            End Get
            Set(Value As String)
                MyBase.Set(Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEFICColumn, Value)
            End Set
        End Property
        <ComponentModel.DisplayName("VALUEQMODE")> _
        Public Property VIELZWIDBER_VALUEQMODE() As String
            Get
                Return MyBase.Get(Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEQMODEColumn)
            End Get
            Set(Value As String)
                MyBase.Set(Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEQMODEColumn, Value)
            End Set
        End Property
        <ComponentModel.DisplayName("VALUEINFOCONDPARAM")> _
        Public Property VIELZWIDBER_VALUEINFOCONDPARAM() As String
            Get
                Return MyBase.Get(Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(Value As String)
                MyBase.Set(Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEINFOCONDPARAMColumn, Value)
            End Set
        End Property
        ''' <summary>
        ''' VIELZWIDBER_VALUEDB is captioned VIELZWIDBER, breaking the suffix pattern; code that
        ''' finds a property by its display name has to use that caption, not VALUEDB.
        ''' </summary>
        <ComponentModel.DisplayName("VIELZWIDBER")> _
        Public Property VIELZWIDBER_VALUEDB() As String
            Get
                Return MyBase.Get(Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEDBColumn)
            End Get
            Set(Value As String)
                MyBase.Set(Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEDBColumn, Value)
            End Set
        End Property
        <ComponentModel.DisplayName("ID1")> _
        Public Property VIELZWIDBER_ID1() As String
            Get
                Return MyBase.Get(Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_ID1Column)
            End Get
            Set(Value As String)
                MyBase.Set(Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_ID1Column, Value)
            End Set
        End Property
        ''' <summary>
        ''' The one Double property on the row view, read and written through the Double-typed
        ''' VIELZWIDBER_ID2Column.
        ''' </summary>
        <ComponentModel.DisplayName("ID2")> _
        Public Property VIELZWIDBER_ID2() As Double
            Get
                Return MyBase.Get(Of Double)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_ID2Column)
            End Get
            Set(Value As Double)
                MyBase.Set(Of Double)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_ID2Column, Value)
            End Set
        End Property
        ''' <summary>
        ''' ID3 ends the shared column order; a column added after it needs matching entries in the
        ''' table, in CreateColumns and here to keep the three in step.
        ''' </summary>
        <ComponentModel.DisplayName("ID3")> _
        Public Property VIELZWIDBER_ID3() As String
            Get
                Return MyBase.Get(Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_ID3Column)
            End Get
            Set(Value As String)
                MyBase.Set(Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_ID3Column, Value)
            End Set
        End Property

    End Class


End Class


End Namespace
