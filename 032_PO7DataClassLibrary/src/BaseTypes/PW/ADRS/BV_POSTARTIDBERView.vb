' Builds a header table whose rows each reach, through their PKEY, one row in each of two child
' tables, POSTARTIDBER and ANSVORBER, matched on the child's REFPKEY, plus a view that lays twenty
' of those child columns side by side. BV_POSTARTIDBERTable creates its child tables and the two
' PKEY-to-REFPKEY relations in its parent-aware constructor, and CreateView picks a view
' constructor from the runtime type of the parent row. CreateColumns fetches both child tables by
' name from _tables and binds one view column to each child column; BV_POSTARTIDBERRowView then
' reads and writes through those bindings. On the header row, POSTARTIDBER_Row and ANSVORBER_Row
' look the child row up through the REFPKEY index and create and add one when none exists, so even
' plain reads can add rows. POSTART and ANSVOR copy a changed value into both VALUEDB and VALUE of
' that child row.
Imports ObroFen.Common.CommonFunctions
Imports System.ComponentModel

Namespace BaseTypes.PW.ADRS
Partial Public Class BV_POSTARTIDBERView
    Inherits ObroFen.Data.Specialized.ModelView
    ''' <summary>
    ''' View column fields that CreateColumns fills. Until it runs, each holds Nothing, and so does
    ''' the public property that returns it. The ten POSTARTIDBER fields come first, followed by the
    ''' ten ANSVORBER ones with the same suffixes in the same order.
    ''' </summary>
    Protected _POSTARTIDBER_IDColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _POSTARTIDBER_IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _POSTARTIDBER_IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _POSTARTIDBER_IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _POSTARTIDBER_IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _POSTARTIDBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _POSTARTIDBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _POSTARTIDBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _POSTARTIDBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _POSTARTIDBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    ''' <summary>
    ''' ANSVORBER counterparts of the fields above. CreateColumns binds them to atbl rather than
    ''' ptbl, but the suffix order is the same.
    ''' </summary>
    Protected _ANSVORBER_IDColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _ANSVORBER_IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _ANSVORBER_IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _ANSVORBER_IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _ANSVORBER_IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _ANSVORBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _ANSVORBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _ANSVORBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _ANSVORBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _ANSVORBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    ''' <summary>
    ''' Every view constructor passes the same view name to the base. This one builds an unparented
    ''' view directly over a header table, and CreateView returns it when no parent row is given.
    ''' </summary>
    Public Sub New(ByVal mt As BV_POSTARTIDBERTable)
        MyBase.New("P5ADRS_BV_POSTARTIDBER", mt)
    End Sub

    ''' <summary>
    ''' Parented by a P5ADRS row view. CreateView picks this constructor when the parent row is a
    ''' P5ADRSView.P5ADRSRowView, and the relation is passed on unchanged.
    ''' </summary>
    Public Sub New(ByVal parentRow As P5ADRSView.P5ADRSRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("P5ADRS_BV_POSTARTIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Parented by a raw P5ADRS table row instead of its row view. CreateView tests this case
    ''' second, after the row view case.
    ''' </summary>
    Public Sub New(ByVal parentRow As P5ADRSView.P5ADRSTable.P5ADRSRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("P5ADRS_BV_POSTARTIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Lets a row view of this same view act as parent, so a BV_POSTARTIDBER row can own a nested
    ''' view of the same shape through the relation passed in.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_POSTARTIDBERView.BV_POSTARTIDBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("P5ADRS_BV_POSTARTIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as above, but the parent is a raw BV_POSTARTIDBERRow. CreateView reaches it only after
    ''' the three earlier type tests have failed.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_POSTARTIDBERView.BV_POSTARTIDBERTable.BV_POSTARTIDBERRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("P5ADRS_BV_POSTARTIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Override that fills Me.Columns. Both child tables are fetched from _tables by name and cast.
    ''' A table of another type makes DirectCast throw InvalidCastException. If the lookup yields
    ''' Nothing, the cast passes it through, and the first ptbl or atbl member access throws
    ''' NullReferenceException.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' Only the ten ID and VALUE columns of each child are mirrored. The child tables' PKEY,
        ' REFPKEY and IDX columns are left out of the view.
        Dim ptbl As POSTARTIDBERTable = DirectCast(_tables.Value("POSTARTIDBER"), POSTARTIDBERTable)
        Dim atbl As ANSVORBERTable = DirectCast(_tables.Value("ANSVORBER"), ANSVORBERTable)
        ' Each view column is named from the child table name, an underscore and the child column
        ' name. For example, ptbl.IDFICColumn becomes POSTARTIDBER_IDFIC. The field is assigned
        ' before Add, so the properties below and the row view see the same object that sits in
        ' Columns.
        _POSTARTIDBER_IDColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("POSTARTIDBER_ID", ptbl.IDColumn)
        ' Columns are added in source order, so Me.Columns holds the ten POSTARTIDBER columns at
        ' positions 0 to 9 and the ten ANSVORBER columns at 10 to 19.
        Me.Columns.Add(_POSTARTIDBER_IDColumn)
        _POSTARTIDBER_IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("POSTARTIDBER_IDFIC", ptbl.IDFICColumn)
        Me.Columns.Add(_POSTARTIDBER_IDFICColumn)
        _POSTARTIDBER_IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("POSTARTIDBER_IDQMODE", ptbl.IDQMODEColumn)
        Me.Columns.Add(_POSTARTIDBER_IDQMODEColumn)
        _POSTARTIDBER_IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("POSTARTIDBER_IDINFOCONDPARAM", ptbl.IDINFOCONDPARAMColumn)
        Me.Columns.Add(_POSTARTIDBER_IDINFOCONDPARAMColumn)
        _POSTARTIDBER_IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("POSTARTIDBER_IDDB", ptbl.IDDBColumn)
        Me.Columns.Add(_POSTARTIDBER_IDDBColumn)
        ' VALUE is mirrored under POSTARTIDBER_VALUE, which the row view labels POSTARTIDBER_DESC.
        _POSTARTIDBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("POSTARTIDBER_VALUE", ptbl.VALUEColumn)
        Me.Columns.Add(_POSTARTIDBER_VALUEColumn)
        _POSTARTIDBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("POSTARTIDBER_VALUEFIC", ptbl.VALUEFICColumn)
        Me.Columns.Add(_POSTARTIDBER_VALUEFICColumn)
        _POSTARTIDBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("POSTARTIDBER_VALUEQMODE", ptbl.VALUEQMODEColumn)
        Me.Columns.Add(_POSTARTIDBER_VALUEQMODEColumn)
        _POSTARTIDBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("POSTARTIDBER_VALUEINFOCONDPARAM", ptbl.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(_POSTARTIDBER_VALUEINFOCONDPARAMColumn)
        ' VALUEDB is mirrored under POSTARTIDBER_VALUEDB, which the row view labels with the bare
        ' name POSTARTIDBER.
        _POSTARTIDBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("POSTARTIDBER_VALUEDB", ptbl.VALUEDBColumn)
        Me.Columns.Add(_POSTARTIDBER_VALUEDBColumn)
        ' Second half repeats the pattern for ANSVORBER. Each view column is bound to the matching
        ' atbl column.
        _ANSVORBER_IDColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("ANSVORBER_ID", atbl.IDColumn)
        Me.Columns.Add(_ANSVORBER_IDColumn)
        _ANSVORBER_IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("ANSVORBER_IDFIC", atbl.IDFICColumn)
        Me.Columns.Add(_ANSVORBER_IDFICColumn)
        _ANSVORBER_IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("ANSVORBER_IDQMODE", atbl.IDQMODEColumn)
        Me.Columns.Add(_ANSVORBER_IDQMODEColumn)
        _ANSVORBER_IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("ANSVORBER_IDINFOCONDPARAM", atbl.IDINFOCONDPARAMColumn)
        Me.Columns.Add(_ANSVORBER_IDINFOCONDPARAMColumn)
        _ANSVORBER_IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("ANSVORBER_IDDB", atbl.IDDBColumn)
        Me.Columns.Add(_ANSVORBER_IDDBColumn)
        _ANSVORBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("ANSVORBER_VALUE", atbl.VALUEColumn)
        Me.Columns.Add(_ANSVORBER_VALUEColumn)
        _ANSVORBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("ANSVORBER_VALUEFIC", atbl.VALUEFICColumn)
        Me.Columns.Add(_ANSVORBER_VALUEFICColumn)
        _ANSVORBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("ANSVORBER_VALUEQMODE", atbl.VALUEQMODEColumn)
        Me.Columns.Add(_ANSVORBER_VALUEQMODEColumn)
        _ANSVORBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("ANSVORBER_VALUEINFOCONDPARAM", atbl.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(_ANSVORBER_VALUEINFOCONDPARAMColumn)
        ' Last column added, at position 19. Anything inserted between these pairs shifts the
        ' positions of every column after it.
        _ANSVORBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("ANSVORBER_VALUEDB", atbl.VALUEDBColumn)
        Me.Columns.Add(_ANSVORBER_VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' Read-only accessors through which BV_POSTARTIDBERRowView reaches its columns. Each returns
    ''' whatever CreateColumns stored, so Nothing before that method has run.
    ''' </summary>
    Public ReadOnly Property POSTARTIDBER_IDColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _POSTARTIDBER_IDColumn
        End Get
    End Property

    Public ReadOnly Property POSTARTIDBER_IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _POSTARTIDBER_IDFICColumn
        End Get
    End Property

    Public ReadOnly Property POSTARTIDBER_IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _POSTARTIDBER_IDQMODEColumn
        End Get
    End Property

    Public ReadOnly Property POSTARTIDBER_IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _POSTARTIDBER_IDINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property POSTARTIDBER_IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _POSTARTIDBER_IDDBColumn
        End Get
    End Property

    Public ReadOnly Property POSTARTIDBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _POSTARTIDBER_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property POSTARTIDBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _POSTARTIDBER_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property POSTARTIDBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _POSTARTIDBER_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property POSTARTIDBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _POSTARTIDBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property POSTARTIDBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _POSTARTIDBER_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' ANSVORBER accessors, built the same way as the POSTARTIDBER ones above and subject to the
    ''' same rule about CreateColumns.
    ''' </summary>
    Public ReadOnly Property ANSVORBER_IDColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _ANSVORBER_IDColumn
        End Get
    End Property

    Public ReadOnly Property ANSVORBER_IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _ANSVORBER_IDFICColumn
        End Get
    End Property

    Public ReadOnly Property ANSVORBER_IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _ANSVORBER_IDQMODEColumn
        End Get
    End Property

    Public ReadOnly Property ANSVORBER_IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _ANSVORBER_IDINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property ANSVORBER_IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _ANSVORBER_IDDBColumn
        End Get
    End Property

    Public ReadOnly Property ANSVORBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _ANSVORBER_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property ANSVORBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _ANSVORBER_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property ANSVORBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _ANSVORBER_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property ANSVORBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _ANSVORBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property ANSVORBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _ANSVORBER_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' Wraps a row of the underlying table in a row view tied to this view. Because of the
    ''' DirectCast, only a BV_POSTARTIDBERRow is accepted; any other ModelRowBase throws
    ''' InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New BV_POSTARTIDBERRowView(Me, DirectCast(innerRow, BV_POSTARTIDBERTable.BV_POSTARTIDBERRow))
    End Function

    ''' <summary>
    ''' Reports the row view class, which is what NewRow above creates. The table's own RowType, by
    ''' contrast, reports BV_POSTARTIDBERRow.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(BV_POSTARTIDBERRowView)
        End Get
    End Property

    ''' <summary>
    ''' Header table holding only IDX, PKEY and REFPKEY. Its data lives in the two child tables,
    ''' whose REFPKEY matches the header's PKEY.
    ''' </summary>
    Public Class BV_POSTARTIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable
        ''' <summary>
        ''' ReadOnly column fields assigned in the constructors. Row properties reach them by
        ''' casting _container to this type.
        ''' </summary>
        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of System.Int32)
        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
        ''' <summary>
        ''' Bare constructor used by Clone. It builds the same three columns but creates no child
        ''' tables and no relations, so a table made here has no POSTARTIDBER or ANSVORBER table
        ''' attached. POSTARTIDBER_Row or ANSVORBER_Row on its rows therefore has nothing to look up
        ''' by those names.
        ''' </summary>
        Protected Sub New()
            MyBase.New("BV_POSTARTIDBER")
            ' The second argument is CType(Nothing, T). For Int32 that is 0; for String it is
            ' Nothing.
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("IDX", CType(Nothing, System.Int32))
            ' PKEY is the only column in this table flagged IsPKey. InitRow seeds the primary key
            ' for each row that NewRow makes.
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("PKEY", CType(Nothing, System.String)) With {.IsPKey = True}
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("REFPKEY", CType(Nothing, System.String))
            ' Must come after the three assignments, because AddColumns adds the field values
            ' themselves and would see Nothing if it ran first.
            AddColumns()
            ' Runs last, once all columns are in Columns, in both constructors.
            InitClass()
        End Sub

        ''' <summary>
        ''' Constructor used under a P5ADRS parent table. Unlike the bare constructor, it also
        ''' builds the child tables and the two relations.
        ''' </summary>
        Public Sub New(ByVal parentTable As P5ADRSView.P5ADRSTable)
            MyBase.New("BV_POSTARTIDBER", parentTable)
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("IDX", CType(Nothing, System.Int32))
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("PKEY", CType(Nothing, System.String)) With {.IsPKey = True}
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("REFPKEY", CType(Nothing, System.String))
            AddColumns()
            ' Child tables must exist before the relations below are created, because Me.Column
            ' finds each child's REFPKEY column by table name.
            CreateChildTables()
            ' Links header PKEY to child REFPKEY. The accessors POSTARTIDBER_Row and ANSVORBER_Row
            ' match rows on the same pair of columns through the REFPKEY index.
            CreateRelation("BV_POSTARTIDBER_POSTARTIDBER", Columns.Column("PKEY"), Me.Column("POSTARTIDBER", "REFPKEY"), True)
            ' Same PKEY-to-REFPKEY link for ANSVORBER, using the second child table created above.
            CreateRelation("BV_POSTARTIDBER_ANSVORBER", Columns.Column("PKEY"), Me.Column("ANSVORBER", "REFPKEY"), True)
            InitClass()
        End Sub

        ''' <summary>
        ''' Returns an empty table of the same shape, built through the bare constructor. Only
        ''' Expressions and ExtendedProperties are copied. This code carries over no rows, no parent
        ''' link, no child tables and no relations.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim cln As ObroFen.Data.ModelTable = New BV_POSTARTIDBERTable()
            Expressions.CopyTo(cln.Expressions)
            ExtendedProperties.CopyTo(cln.ExtendedProperties)
            Return cln
        End Function

        ''' <summary>
        ''' Fixes the order in Columns as IDX, PKEY, REFPKEY, which is a different order from the
        ''' child tables, where PKEY comes first. Each constructor calls it once.
        ''' </summary>
        Protected Sub AddColumns()
            Me.Columns.Add(IDXColumn)
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(REFPKEYColumn)
        End Sub

        ''' <summary>
        ''' Overridable, but the parent-aware constructor then creates relations to tables named
        ''' POSTARTIDBER and ANSVORBER regardless. An override must still produce tables with those
        ''' names and with a REFPKEY column.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            ' The locals are not kept. Each child table is given Me as its parent, and afterwards
            ' it is reached only by name, through Me.Column and GetSafeChildTableProperties.
            Dim ptbl As New POSTARTIDBERTable(Me)
            Dim atbl As New ANSVORBERTable(Me)
        End Sub

        ''' <summary>
        ''' Picks a view constructor from the runtime type of parentRow, testing in this order:
        ''' Nothing, P5ADRS row view, P5ADRS row, own row view, own row. For example, a
        ''' P5ADRSView.P5ADRSTable.P5ADRSRow fails the row view test, matches the next one, and gets
        ''' the third view constructor with parentRelation passed along.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            ' With no parent row, parentRelation is ignored and the view covers this table
            ' directly.
            If (parentRow Is Nothing) Then
                Return New BV_POSTARTIDBERView(Me)
            Else
                ' The row view test comes before the raw row test. A parent that is a
                ' P5ADRSRowView takes this branch even if other tests would also match.
                If TypeOf parentRow Is P5ADRSView.P5ADRSRowView Then
                    Return New BV_POSTARTIDBERView(DirectCast(parentRow, P5ADRSView.P5ADRSRowView), parentRelation)
                Else
                    If TypeOf parentRow Is P5ADRSView.P5ADRSTable.P5ADRSRow Then
                        Return New BV_POSTARTIDBERView(DirectCast(parentRow, P5ADRSView.P5ADRSTable.P5ADRSRow), parentRelation)
                    Else
                        If TypeOf parentRow Is BV_POSTARTIDBERView.BV_POSTARTIDBERRowView Then
                            Return New BV_POSTARTIDBERView(DirectCast(parentRow, BV_POSTARTIDBERView.BV_POSTARTIDBERRowView), parentRelation)
                        Else
                            ' If this last test also fails, control leaves every nested If and
                            ' reaches the base call below.
                            If TypeOf parentRow Is BV_POSTARTIDBERView.BV_POSTARTIDBERTable.BV_POSTARTIDBERRow Then
                                Return New BV_POSTARTIDBERView(DirectCast(parentRow, BV_POSTARTIDBERView.BV_POSTARTIDBERTable.BV_POSTARTIDBERRow), parentRelation)
                            End If
                        End If
                    End If
                End If
            End If
            ' Fallback for any parent row type not handled above. Which view comes back is decided
            ' by the base class, not here.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        ''' <summary>
        ''' Seeds the primary key with the row's RowIdentifier, so each row from NewRow has a key
        ''' before any caller sets one. Callers may still overwrite it, as the child-row accessors
        ''' do with a GUID.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Creates the typed row and passes it through InitRow. This method does not call AddRow;
        ''' the child-row accessors add their new rows themselves.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New BV_POSTARTIDBERRow(Me))
        End Function

        ''' <summary>
        ''' Must match the class NewRow builds, so it reports BV_POSTARTIDBERRow rather than the row
        ''' view.
        ''' </summary>
        Public Overrides ReadOnly Property [RowType] As System.Type
            Get
                Return GetType(BV_POSTARTIDBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Marks this table as Header. Both child tables report Data.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Header
            End Get
        End Property

        ''' <summary>
        ''' Typed row of the header table. Besides its three stored columns, it offers POSTART and
        ''' ANSVOR pairs that read and write the matching row in each child table.
        ''' </summary>
        Public Class BV_POSTARTIDBERRow
            Inherits ObroFen.Data.ModelRow
            Public Sub New(ByVal table As BV_POSTARTIDBERTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Each accessor casts _container to BV_POSTARTIDBERTable to reach its column field. A
            ''' row held by any other table type makes the cast throw InvalidCastException.
            ''' </summary>
            Public Property IDX As System.Int32
                Get
                    Return [Get](Of System.Int32)(DirectCast(_container, BV_POSTARTIDBERTable).IDXColumn)
                End Get
                Set(ByVal value As System.Int32)
                    [Set](Of System.Int32)(DirectCast(_container, BV_POSTARTIDBERTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Child rows store this value in their REFPKEY. If PKEY changes after children exist,
            ''' the REFPKEY index lookup no longer finds them, and the next POSTARTIDBER_Row or
            ''' ANSVORBER_Row read creates fresh child rows.
            ''' </summary>
            Public Property PKEY As System.String
                Get
                    Return [Get](Of System.String)(DirectCast(_container, BV_POSTARTIDBERTable).PKEYColumn)
                End Get
                Set(ByVal value As System.String)
                    [Set](Of System.String)(DirectCast(_container, BV_POSTARTIDBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As System.String
                Get
                    Return [Get](Of System.String)(DirectCast(_container, BV_POSTARTIDBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As System.String)
                    [Set](Of System.String)(DirectCast(_container, BV_POSTARTIDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Get-or-create accessor. It returns the existing POSTARTIDBER child of this header,
            ''' or builds, links and adds one when none is found, so the result is never Nothing on
            ''' the shown paths.
            ''' </summary>
            Public ReadOnly Property POSTARTIDBER_Row As BV_POSTARTIDBERView.POSTARTIDBERTable.POSTARTIDBERRow
                Get
                    ' Fetches the child table by name from this row and casts it. A table of
                    ' another type throws InvalidCastException.
                    Dim tbl As POSTARTIDBERTable = DirectCast(GetSafeChildTableProperties("POSTARTIDBER"), POSTARTIDBERTable)
                    ' Uses the index on REFPKEY to collect child rows whose REFPKEY equals this
                    ' row's PKEY. For example, a header with PKEY "k1" and one child whose REFPKEY
                    ' is "k1" gives rs.Count 1.
                    Dim rs As ObroFen.Data.Collections.ModelRowCollection = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY)
                    ' When several children match, only rs(0) is used; the others stay in the
                    ' table untouched.
                    If rs.Count <> 0 Then
                        Return DirectCast(rs(0), POSTARTIDBERTable.POSTARTIDBERRow)
                    Else
                        ' No child exists yet. NewRow has already seeded PKEY with RowIdentifier
                        ' through InitRow, and the next line replaces that value.
                        Dim nRow As POSTARTIDBERTable.POSTARTIDBERRow = DirectCast(tbl.NewRow(), POSTARTIDBERTable.POSTARTIDBERRow)
                        ' Guid.ToString("N") gives 32 hex digits without hyphens, so each created
                        ' child gets a new key that does not depend on RowIdentifier.
                        nRow.PKEY = System.Guid.NewGuid().ToString("N")
                        ' Links the new row back to this header, so the index lookup above finds
                        ' it next time and no second child is created.
                        nRow.REFPKEY = Me.PKEY
                        ' The row is added inside a getter. Merely reading POSTARTIDBER_Row,
                        ' POSTART or POSTART_DESC can therefore grow the child table by one row.
                        tbl.AddRow(nRow)
                        Return nRow
                    End If
                End Get
            End Property

            ''' <summary>
            ''' The stored value lives in VALUEDB of the child row. The getter goes through
            ''' POSTARTIDBER_Row and so may create that row.
            ''' </summary>
            Public Property POSTART As System.String
                Get
                    Return POSTARTIDBER_Row.VALUEDB
                End Get
                Set(ByVal value As System.String)
                    ' With evaluates POSTARTIDBER_Row once, so the lookup and any row creation
                    ' happen a single time for the comparison and both writes.
                    With POSTARTIDBER_Row
                        ' Writes only when Compare.String reports a difference. For example, if
                        ' VALUEDB is "A" and "B" is set, both VALUEDB and VALUE become "B";
                        ' setting a value judged equal writes nothing, so a VALUE set some other
                        ' way is kept.
                        If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            ' VALUE is overwritten with the raw value as well, so POSTART_DESC
                            ' returns the same string as POSTART right after a change, until
                            ' something else sets VALUE.
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Reads VALUE of the child row. Like the other accessors, it may create that row on
            ''' first use.
            ''' </summary>
            Public ReadOnly Property POSTART_DESC As System.String
                Get
                    Return POSTARTIDBER_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Same get-or-create pattern as POSTARTIDBER_Row, applied to the ANSVORBER child table
            ''' and matched through its REFPKEY index.
            ''' </summary>
            Public ReadOnly Property ANSVORBER_Row As BV_POSTARTIDBERView.ANSVORBERTable.ANSVORBERRow
                Get
                    Dim tbl As ANSVORBERTable = DirectCast(GetSafeChildTableProperties("ANSVORBER"), ANSVORBERTable)
                    ' The index on ANSVORBER.REFPKEY is queried with this header's PKEY. A nonzero
                    ' count returns the first match.
                    Dim rs As ObroFen.Data.Collections.ModelRowCollection = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY)
                    If rs.Count <> 0 Then
                        Return DirectCast(rs(0), ANSVORBERTable.ANSVORBERRow)
                    Else
                        Dim nRow As ANSVORBERTable.ANSVORBERRow = DirectCast(tbl.NewRow(), ANSVORBERTable.ANSVORBERRow)
                        ' A fresh "N"-format GUID replaces the key that InitRow seeded from
                        ' RowIdentifier.
                        nRow.PKEY = System.Guid.NewGuid().ToString("N")
                        nRow.REFPKEY = Me.PKEY
                        ' The row is added to the table during a read, so ANSVOR and ANSVOR_DESC
                        ' can also grow the ANSVORBER table.
                        tbl.AddRow(nRow)
                        Return nRow
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Backed by VALUEDB of the ANSVORBER child row.
            ''' </summary>
            Public Property ANSVOR As System.String
                Get
                    Return ANSVORBER_Row.VALUEDB
                End Get
                Set(ByVal value As System.String)
                    ' A single evaluation of ANSVORBER_Row serves the comparison and both
                    ' assignments below.
                    With ANSVORBER_Row
                        ' As with POSTART, an unchanged value leaves both VALUEDB and VALUE as
                        ' they are. A changed value overwrites both.
                        If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Returns VALUE of the ANSVORBER child row, which the ANSVOR setter last set equal to
            ''' VALUEDB.
            ''' </summary>
            Public ReadOnly Property ANSVOR_DESC As System.String
                Get
                    Return ANSVORBER_Row.VALUE
                End Get
            End Property

        End Class
    End Class

    ''' <summary>
    ''' Child table keyed by PKEY and tied to its header through REFPKEY. ID and VALUE each come
    ''' with FIC, QMODE, INFOCONDPARAM and DB companions, all strings; IDX is the only integer
    ''' column.
    ''' </summary>
    Public Class POSTARTIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable
        ''' <summary>
        ''' PKEY is flagged as the key. The header's POSTARTIDBER_Row replaces its seeded value with
        ''' a GUID.
        ''' </summary>
        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
        ''' <summary>
        ''' Matched against the header's PKEY both by the relation and by the index lookup in
        ''' POSTARTIDBER_Row.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of System.Int32)
        Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
        Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
        Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
        Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
        Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
        Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
        Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
        Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
        Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
        ''' <summary>
        ''' Bare constructor used by Clone. It builds the same thirteen columns but takes no parent
        ''' table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("POSTARTIDBER")
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("PKEY", CType(Nothing, System.String)) With {.IsPKey = True}
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("REFPKEY", CType(Nothing, System.String))
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("IDX", CType(Nothing, System.Int32))
            IDColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("ID", CType(Nothing, System.String))
            IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDFIC", CType(Nothing, System.String))
            IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDQMODE", CType(Nothing, System.String))
            IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDINFOCONDPARAM", CType(Nothing, System.String))
            IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDDB", CType(Nothing, System.String))
            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUE", CType(Nothing, System.String))
            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEFIC", CType(Nothing, System.String))
            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEQMODE", CType(Nothing, System.String))
            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEINFOCONDPARAM", CType(Nothing, System.String))
            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEDB", CType(Nothing, System.String))
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Constructor used by the header's CreateChildTables. Unlike the header, it creates no
        ''' child tables or relations of its own.
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_POSTARTIDBERView.BV_POSTARTIDBERTable)
            MyBase.New("POSTARTIDBER", parentTable)
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("PKEY", CType(Nothing, System.String)) With {.IsPKey = True}
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("REFPKEY", CType(Nothing, System.String))
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("IDX", CType(Nothing, System.Int32))
            IDColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("ID", CType(Nothing, System.String))
            IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDFIC", CType(Nothing, System.String))
            IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDQMODE", CType(Nothing, System.String))
            IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDINFOCONDPARAM", CType(Nothing, System.String))
            IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDDB", CType(Nothing, System.String))
            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUE", CType(Nothing, System.String))
            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEFIC", CType(Nothing, System.String))
            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEQMODE", CType(Nothing, System.String))
            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEINFOCONDPARAM", CType(Nothing, System.String))
            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEDB", CType(Nothing, System.String))
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Returns an empty table of the same shape. Only Expressions and ExtendedProperties are
        ''' copied; rows and the parent link are not.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim cln As ObroFen.Data.ModelTable = New POSTARTIDBERTable()
            Expressions.CopyTo(cln.Expressions)
            ExtendedProperties.CopyTo(cln.ExtendedProperties)
            Return cln
        End Function

        ''' <summary>
        ''' Column order here is PKEY, REFPKEY, IDX, then the ID group and the VALUE group, each in
        ''' the order ID, FIC, QMODE, INFOCONDPARAM, DB.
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
            Me.Columns.Add(VALUEColumn)
            Me.Columns.Add(VALUEFICColumn)
            Me.Columns.Add(VALUEQMODEColumn)
            Me.Columns.Add(VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Seeds the key column from RowIdentifier, as the header table does. The header's accessor
        ''' then overwrites it for rows it creates.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Builds and seeds a POSTARTIDBERRow without adding it. POSTARTIDBER_Row adds it after
        ''' setting PKEY and REFPKEY.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New POSTARTIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property [RowType] As System.Type
            Get
                Return GetType(POSTARTIDBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Data kind, in contrast to the header's Header kind.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Data
            End Get
        End Property

        ''' <summary>
        ''' Typed row of POSTARTIDBER. Each property casts _container to POSTARTIDBERTable to reach
        ''' the column field.
        ''' </summary>
        Public Class POSTARTIDBERRow
            Inherits ObroFen.Data.ModelRow
            Public Sub New(ByVal table As POSTARTIDBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As System.String
                Get
                    Return [Get](Of System.String)(DirectCast(_container, POSTARTIDBERTable).PKEYColumn)
                End Get
                Set(ByVal value As System.String)
                    [Set](Of System.String)(DirectCast(_container, POSTARTIDBERTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Holds the PKEY of the owning header row. The header sets it when it creates this
            ''' row.
            ''' </summary>
            Public Property REFPKEY As System.String
                Get
                    Return [Get](Of System.String)(DirectCast(_container, POSTARTIDBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As System.String)
                    [Set](Of System.String)(DirectCast(_container, POSTARTIDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As System.Int32
                Get
                    Return [Get](Of System.Int32)(DirectCast(_container, POSTARTIDBERTable).IDXColumn)
                End Get
                Set(ByVal value As System.Int32)
                    [Set](Of System.Int32)(DirectCast(_container, POSTARTIDBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property ID As System.String
                Get
                    Return [Get](Of System.String)(DirectCast(_container, POSTARTIDBERTable).IDColumn)
                End Get
                Set(ByVal value As System.String)
                    [Set](Of System.String)(DirectCast(_container, POSTARTIDBERTable).IDColumn, value)
                End Set
            End Property

            Public Property IDFIC As System.String
                Get
                    Return [Get](Of System.String)(DirectCast(_container, POSTARTIDBERTable).IDFICColumn)
                End Get
                Set(ByVal value As System.String)
                    [Set](Of System.String)(DirectCast(_container, POSTARTIDBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE As System.String
                Get
                    Return [Get](Of System.String)(DirectCast(_container, POSTARTIDBERTable).IDQMODEColumn)
                End Get
                Set(ByVal value As System.String)
                    [Set](Of System.String)(DirectCast(_container, POSTARTIDBERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM As System.String
                Get
                    Return [Get](Of System.String)(DirectCast(_container, POSTARTIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As System.String)
                    [Set](Of System.String)(DirectCast(_container, POSTARTIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property IDDB As System.String
                Get
                    Return [Get](Of System.String)(DirectCast(_container, POSTARTIDBERTable).IDDBColumn)
                End Get
                Set(ByVal value As System.String)
                    [Set](Of System.String)(DirectCast(_container, POSTARTIDBERTable).IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The header's POSTART setter writes this together with VALUEDB, and POSTART_DESC
            ''' reads it alone. The view shows it as POSTARTIDBER_DESC.
            ''' </summary>
            Public Property VALUE As System.String
                Get
                    Return [Get](Of System.String)(DirectCast(_container, POSTARTIDBERTable).VALUEColumn)
                End Get
                Set(ByVal value As System.String)
                    [Set](Of System.String)(DirectCast(_container, POSTARTIDBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As System.String
                Get
                    Return [Get](Of System.String)(DirectCast(_container, POSTARTIDBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As System.String)
                    [Set](Of System.String)(DirectCast(_container, POSTARTIDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As System.String
                Get
                    Return [Get](Of System.String)(DirectCast(_container, POSTARTIDBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As System.String)
                    [Set](Of System.String)(DirectCast(_container, POSTARTIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As System.String
                Get
                    Return [Get](Of System.String)(DirectCast(_container, POSTARTIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As System.String)
                    [Set](Of System.String)(DirectCast(_container, POSTARTIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Read by the header's POSTART and compared there before any write. The view labels it
            ''' with the bare name POSTARTIDBER.
            ''' </summary>
            Public Property VALUEDB As System.String
                Get
                    Return [Get](Of System.String)(DirectCast(_container, POSTARTIDBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As System.String)
                    [Set](Of System.String)(DirectCast(_container, POSTARTIDBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class
    End Class

    ''' <summary>
    ''' Second child table, with the same thirteen columns and rules as POSTARTIDBERTable, reached
    ''' from the header through ANSVORBER_Row.
    ''' </summary>
    Public Class ANSVORBERTable
        Inherits ObroFen.Data.Specialized.ModelTable
        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of System.Int32)
        Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
        Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
        Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
        Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
        Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
        Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
        Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
        Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
        Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
        ''' <summary>
        ''' Bare constructor used by Clone. It has no parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("ANSVORBER")
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("PKEY", CType(Nothing, System.String)) With {.IsPKey = True}
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("REFPKEY", CType(Nothing, System.String))
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("IDX", CType(Nothing, System.Int32))
            IDColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("ID", CType(Nothing, System.String))
            IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDFIC", CType(Nothing, System.String))
            IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDQMODE", CType(Nothing, System.String))
            IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDINFOCONDPARAM", CType(Nothing, System.String))
            IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDDB", CType(Nothing, System.String))
            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUE", CType(Nothing, System.String))
            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEFIC", CType(Nothing, System.String))
            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEQMODE", CType(Nothing, System.String))
            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEINFOCONDPARAM", CType(Nothing, System.String))
            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEDB", CType(Nothing, System.String))
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Parent-aware constructor called from the header's CreateChildTables. It builds columns
        ''' only, with no child tables or relations.
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_POSTARTIDBERView.BV_POSTARTIDBERTable)
            MyBase.New("ANSVORBER", parentTable)
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("PKEY", CType(Nothing, System.String)) With {.IsPKey = True}
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("REFPKEY", CType(Nothing, System.String))
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("IDX", CType(Nothing, System.Int32))
            IDColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("ID", CType(Nothing, System.String))
            IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDFIC", CType(Nothing, System.String))
            IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDQMODE", CType(Nothing, System.String))
            IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDINFOCONDPARAM", CType(Nothing, System.String))
            IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDDB", CType(Nothing, System.String))
            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUE", CType(Nothing, System.String))
            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEFIC", CType(Nothing, System.String))
            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEQMODE", CType(Nothing, System.String))
            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEINFOCONDPARAM", CType(Nothing, System.String))
            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEDB", CType(Nothing, System.String))
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Returns an empty copy of the table shape carrying Expressions and ExtendedProperties,
        ''' but no rows and no parent.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim cln As ObroFen.Data.ModelTable = New ANSVORBERTable()
            Expressions.CopyTo(cln.Expressions)
            ExtendedProperties.CopyTo(cln.ExtendedProperties)
            Return cln
        End Function

        ''' <summary>
        ''' Same column order as POSTARTIDBERTable, so position-based code sees the two child tables
        ''' alike.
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
            Me.Columns.Add(VALUEColumn)
            Me.Columns.Add(VALUEFICColumn)
            Me.Columns.Add(VALUEQMODEColumn)
            Me.Columns.Add(VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Seeds PKEY from RowIdentifier. ANSVORBER_Row later replaces it with a GUID.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Creates and seeds a row but does not add it. ANSVORBER_Row calls AddRow itself.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New ANSVORBERRow(Me))
        End Function

        Public Overrides ReadOnly Property [RowType] As System.Type
            Get
                Return GetType(ANSVORBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Data kind, like POSTARTIDBER.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Data
            End Get
        End Property

        ''' <summary>
        ''' Typed row of ANSVORBER. Its accessors cast _container to ANSVORBERTable, so a row held
        ''' by another table type throws on access.
        ''' </summary>
        Public Class ANSVORBERRow
            Inherits ObroFen.Data.ModelRow
            Public Sub New(ByVal table As ANSVORBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As System.String
                Get
                    Return [Get](Of System.String)(DirectCast(_container, ANSVORBERTable).PKEYColumn)
                End Get
                Set(ByVal value As System.String)
                    [Set](Of System.String)(DirectCast(_container, ANSVORBERTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Carries the PKEY of the owning header row, set when the header's ANSVORBER_Row
            ''' creates this row.
            ''' </summary>
            Public Property REFPKEY As System.String
                Get
                    Return [Get](Of System.String)(DirectCast(_container, ANSVORBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As System.String)
                    [Set](Of System.String)(DirectCast(_container, ANSVORBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As System.Int32
                Get
                    Return [Get](Of System.Int32)(DirectCast(_container, ANSVORBERTable).IDXColumn)
                End Get
                Set(ByVal value As System.Int32)
                    [Set](Of System.Int32)(DirectCast(_container, ANSVORBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property ID As System.String
                Get
                    Return [Get](Of System.String)(DirectCast(_container, ANSVORBERTable).IDColumn)
                End Get
                Set(ByVal value As System.String)
                    [Set](Of System.String)(DirectCast(_container, ANSVORBERTable).IDColumn, value)
                End Set
            End Property

            Public Property IDFIC As System.String
                Get
                    Return [Get](Of System.String)(DirectCast(_container, ANSVORBERTable).IDFICColumn)
                End Get
                Set(ByVal value As System.String)
                    [Set](Of System.String)(DirectCast(_container, ANSVORBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE As System.String
                Get
                    Return [Get](Of System.String)(DirectCast(_container, ANSVORBERTable).IDQMODEColumn)
                End Get
                Set(ByVal value As System.String)
                    [Set](Of System.String)(DirectCast(_container, ANSVORBERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM As System.String
                Get
                    Return [Get](Of System.String)(DirectCast(_container, ANSVORBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As System.String)
                    [Set](Of System.String)(DirectCast(_container, ANSVORBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property IDDB As System.String
                Get
                    Return [Get](Of System.String)(DirectCast(_container, ANSVORBERTable).IDDBColumn)
                End Get
                Set(ByVal value As System.String)
                    [Set](Of System.String)(DirectCast(_container, ANSVORBERTable).IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Written alongside VALUEDB by the header's ANSVOR setter and read alone by
            ''' ANSVOR_DESC.
            ''' </summary>
            Public Property VALUE As System.String
                Get
                    Return [Get](Of System.String)(DirectCast(_container, ANSVORBERTable).VALUEColumn)
                End Get
                Set(ByVal value As System.String)
                    [Set](Of System.String)(DirectCast(_container, ANSVORBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As System.String
                Get
                    Return [Get](Of System.String)(DirectCast(_container, ANSVORBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As System.String)
                    [Set](Of System.String)(DirectCast(_container, ANSVORBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As System.String
                Get
                    Return [Get](Of System.String)(DirectCast(_container, ANSVORBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As System.String)
                    [Set](Of System.String)(DirectCast(_container, ANSVORBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As System.String
                Get
                    Return [Get](Of System.String)(DirectCast(_container, ANSVORBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As System.String)
                    [Set](Of System.String)(DirectCast(_container, ANSVORBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Compared and written by ANSVOR. The view shows it under the bare label ANSVORBER.
            ''' </summary>
            Public Property VALUEDB As System.String
                Get
                    Return [Get](Of System.String)(DirectCast(_container, ANSVORBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As System.String)
                    [Set](Of System.String)(DirectCast(_container, ANSVORBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class
    End Class

    Partial Public Class BV_POSTARTIDBERRowView
        Inherits ObroFen.Data.ModelRowView
        ''' <summary>
        ''' Row view properties read and write through the view columns that CreateColumns bound to
        ''' the child table columns. DisplayName sets the label that component-model consumers, such
        ''' as property grids and bound controls, show for each property.
        ''' </summary>
        <DisplayName("POSTARTIDBER_ID")> _
        Public Property POSTARTIDBER_ID As System.String
            Get
                ' Casts _container to BV_POSTARTIDBERView to get the column object. Before
                ' CreateColumns has run, that object is Nothing.
                Return [Get](Of System.String)(DirectCast(_container, BV_POSTARTIDBERView).POSTARTIDBER_IDColumn)
            End Get
            Set(ByVal value As System.String)
                [Set](Of System.String)(DirectCast(_container, BV_POSTARTIDBERView).POSTARTIDBER_IDColumn, value)
            End Set
        End Property

        <DisplayName("POSTARTIDBER_IDFIC")> _
        Public Property POSTARTIDBER_IDFIC As System.String
            Get
                Return [Get](Of System.String)(DirectCast(_container, BV_POSTARTIDBERView).POSTARTIDBER_IDFICColumn)
            End Get
            Set(ByVal value As System.String)
                [Set](Of System.String)(DirectCast(_container, BV_POSTARTIDBERView).POSTARTIDBER_IDFICColumn, value)
            End Set
        End Property

        <DisplayName("POSTARTIDBER_IDQMODE")> _
        Public Property POSTARTIDBER_IDQMODE As System.String
            Get
                Return [Get](Of System.String)(DirectCast(_container, BV_POSTARTIDBERView).POSTARTIDBER_IDQMODEColumn)
            End Get
            Set(ByVal value As System.String)
                [Set](Of System.String)(DirectCast(_container, BV_POSTARTIDBERView).POSTARTIDBER_IDQMODEColumn, value)
            End Set
        End Property

        <DisplayName("POSTARTIDBER_IDINFOCONDPARAM")> _
        Public Property POSTARTIDBER_IDINFOCONDPARAM As System.String
            Get
                Return [Get](Of System.String)(DirectCast(_container, BV_POSTARTIDBERView).POSTARTIDBER_IDINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As System.String)
                [Set](Of System.String)(DirectCast(_container, BV_POSTARTIDBERView).POSTARTIDBER_IDINFOCONDPARAMColumn, value)
            End Set
        End Property

        <DisplayName("POSTARTIDBER_IDDB")> _
        Public Property POSTARTIDBER_IDDB As System.String
            Get
                Return [Get](Of System.String)(DirectCast(_container, BV_POSTARTIDBERView).POSTARTIDBER_IDDBColumn)
            End Get
            Set(ByVal value As System.String)
                [Set](Of System.String)(DirectCast(_container, BV_POSTARTIDBERView).POSTARTIDBER_IDDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The label differs from the property name: VALUE is shown as POSTARTIDBER_DESC, matching
        ''' POSTART_DESC on the header row, which reads the same child column.
        ''' </summary>
        <DisplayName("POSTARTIDBER_DESC")> _
        Public Property POSTARTIDBER_VALUE As System.String
            Get
                Return [Get](Of System.String)(DirectCast(_container, BV_POSTARTIDBERView).POSTARTIDBER_VALUEColumn)
            End Get
            Set(ByVal value As System.String)
                [Set](Of System.String)(DirectCast(_container, BV_POSTARTIDBERView).POSTARTIDBER_VALUEColumn, value)
            End Set
        End Property

        <DisplayName("POSTARTIDBER_VALUEFIC")> _
        Public Property POSTARTIDBER_VALUEFIC As System.String
            Get
                Return [Get](Of System.String)(DirectCast(_container, BV_POSTARTIDBERView).POSTARTIDBER_VALUEFICColumn)
            End Get
            Set(ByVal value As System.String)
                [Set](Of System.String)(DirectCast(_container, BV_POSTARTIDBERView).POSTARTIDBER_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("POSTARTIDBER_VALUEQMODE")> _
        Public Property POSTARTIDBER_VALUEQMODE As System.String
            Get
                Return [Get](Of System.String)(DirectCast(_container, BV_POSTARTIDBERView).POSTARTIDBER_VALUEQMODEColumn)
            End Get
            Set(ByVal value As System.String)
                [Set](Of System.String)(DirectCast(_container, BV_POSTARTIDBERView).POSTARTIDBER_VALUEQMODEColumn, value)
            End Set
        End Property

        <DisplayName("POSTARTIDBER_VALUEINFOCONDPARAM")> _
        Public Property POSTARTIDBER_VALUEINFOCONDPARAM As System.String
            Get
                Return [Get](Of System.String)(DirectCast(_container, BV_POSTARTIDBERView).POSTARTIDBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As System.String)
                [Set](Of System.String)(DirectCast(_container, BV_POSTARTIDBERView).POSTARTIDBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' VALUEDB is shown with the bare table name, matching POSTART on the header row, which
        ''' also reads VALUEDB.
        ''' </summary>
        <DisplayName("POSTARTIDBER")> _
        Public Property POSTARTIDBER_VALUEDB As System.String
            Get
                Return [Get](Of System.String)(DirectCast(_container, BV_POSTARTIDBERView).POSTARTIDBER_VALUEDBColumn)
            End Get
            Set(ByVal value As System.String)
                [Set](Of System.String)(DirectCast(_container, BV_POSTARTIDBERView).POSTARTIDBER_VALUEDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' ANSVORBER properties start here. They use the columns at positions 10 to 19 and follow
        ''' the same labelling as the POSTARTIDBER ones.
        ''' </summary>
        <DisplayName("ANSVORBER_ID")> _
        Public Property ANSVORBER_ID As System.String
            Get
                Return [Get](Of System.String)(DirectCast(_container, BV_POSTARTIDBERView).ANSVORBER_IDColumn)
            End Get
            Set(ByVal value As System.String)
                [Set](Of System.String)(DirectCast(_container, BV_POSTARTIDBERView).ANSVORBER_IDColumn, value)
            End Set
        End Property

        <DisplayName("ANSVORBER_IDFIC")> _
        Public Property ANSVORBER_IDFIC As System.String
            Get
                Return [Get](Of System.String)(DirectCast(_container, BV_POSTARTIDBERView).ANSVORBER_IDFICColumn)
            End Get
            Set(ByVal value As System.String)
                [Set](Of System.String)(DirectCast(_container, BV_POSTARTIDBERView).ANSVORBER_IDFICColumn, value)
            End Set
        End Property

        <DisplayName("ANSVORBER_IDQMODE")> _
        Public Property ANSVORBER_IDQMODE As System.String
            Get
                Return [Get](Of System.String)(DirectCast(_container, BV_POSTARTIDBERView).ANSVORBER_IDQMODEColumn)
            End Get
            Set(ByVal value As System.String)
                [Set](Of System.String)(DirectCast(_container, BV_POSTARTIDBERView).ANSVORBER_IDQMODEColumn, value)
            End Set
        End Property

        <DisplayName("ANSVORBER_IDINFOCONDPARAM")> _
        Public Property ANSVORBER_IDINFOCONDPARAM As System.String
            Get
                Return [Get](Of System.String)(DirectCast(_container, BV_POSTARTIDBERView).ANSVORBER_IDINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As System.String)
                [Set](Of System.String)(DirectCast(_container, BV_POSTARTIDBERView).ANSVORBER_IDINFOCONDPARAMColumn, value)
            End Set
        End Property

        <DisplayName("ANSVORBER_IDDB")> _
        Public Property ANSVORBER_IDDB As System.String
            Get
                Return [Get](Of System.String)(DirectCast(_container, BV_POSTARTIDBERView).ANSVORBER_IDDBColumn)
            End Get
            Set(ByVal value As System.String)
                [Set](Of System.String)(DirectCast(_container, BV_POSTARTIDBERView).ANSVORBER_IDDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Shown as ANSVORBER_DESC, the same column that ANSVOR_DESC reads on the header row.
        ''' </summary>
        <DisplayName("ANSVORBER_DESC")> _
        Public Property ANSVORBER_VALUE As System.String
            Get
                Return [Get](Of System.String)(DirectCast(_container, BV_POSTARTIDBERView).ANSVORBER_VALUEColumn)
            End Get
            Set(ByVal value As System.String)
                [Set](Of System.String)(DirectCast(_container, BV_POSTARTIDBERView).ANSVORBER_VALUEColumn, value)
            End Set
        End Property

        <DisplayName("ANSVORBER_VALUEFIC")> _
        Public Property ANSVORBER_VALUEFIC As System.String
            Get
                Return [Get](Of System.String)(DirectCast(_container, BV_POSTARTIDBERView).ANSVORBER_VALUEFICColumn)
            End Get
            Set(ByVal value As System.String)
                [Set](Of System.String)(DirectCast(_container, BV_POSTARTIDBERView).ANSVORBER_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("ANSVORBER_VALUEQMODE")> _
        Public Property ANSVORBER_VALUEQMODE As System.String
            Get
                Return [Get](Of System.String)(DirectCast(_container, BV_POSTARTIDBERView).ANSVORBER_VALUEQMODEColumn)
            End Get
            Set(ByVal value As System.String)
                [Set](Of System.String)(DirectCast(_container, BV_POSTARTIDBERView).ANSVORBER_VALUEQMODEColumn, value)
            End Set
        End Property

        <DisplayName("ANSVORBER_VALUEINFOCONDPARAM")> _
        Public Property ANSVORBER_VALUEINFOCONDPARAM As System.String
            Get
                Return [Get](Of System.String)(DirectCast(_container, BV_POSTARTIDBERView).ANSVORBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As System.String)
                [Set](Of System.String)(DirectCast(_container, BV_POSTARTIDBERView).ANSVORBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Shown with the bare name ANSVORBER and backed by VALUEDB, the column that ANSVOR reads
        ''' and compares.
        ''' </summary>
        <DisplayName("ANSVORBER")> _
        Public Property ANSVORBER_VALUEDB As System.String
            Get
                Return [Get](Of System.String)(DirectCast(_container, BV_POSTARTIDBERView).ANSVORBER_VALUEDBColumn)
            End Get
            Set(ByVal value As System.String)
                [Set](Of System.String)(DirectCast(_container, BV_POSTARTIDBERView).ANSVORBER_VALUEDBColumn, value)
            End Set
        End Property

    End Class

End Class
End Namespace
