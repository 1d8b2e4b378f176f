' Defines a typed data model for the K020ADRS table on top of the ObroFen.Data model classes.
' K020ADRSTable holds five string columns keyed by PKEY. Its document constructor also builds two
' child tables, USERDATAENIDBER and USERDATZUIDBER, each linked by a relation from PKEY to the
' child's REFPKEY. K020ADRSView wraps the table and republishes each column under a K020ADRS_
' prefixed name, which K020ADRSRowView exposes as properties. Each K020ADRSRow finds one child row
' per child table by matching REFPKEY to its own PKEY, creating and adding that row on first
' access.
Option Explicit On
Option Strict On

Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Collections
Imports ObroFen.Common

Imports PatConstants

Namespace BaseTypes.P6.K020ADRS
''' <summary>
''' A strongly-typed view of the K020ADRS table.
''' </summary>
Public Class K020ADRSView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Builds a fresh K020ADRSTable from the document, which runs the full table setup (columns,
    ''' child tables, relations), then hands it to the table-based constructor so both paths
    ''' register the view under the name K020ADRS.
    ''' </summary>
    Public Sub New(ByVal document As K020ADRSDocument)
        Me.New(New K020ADRSTable(document))
    End Sub

    ''' <summary>
    ''' Wraps an existing table. CreateColumns later fetches the inner table under the key K020ADRS
    ''' and casts it to K020ADRSTable, so a table of another type fails that cast.
    ''' </summary>
    Public Sub New(ByVal mt As K020ADRSTable)
        MyBase.New("K020ADRS", mt)
    End Sub

    ''' <summary>
    ''' Builds a view bound to a parent row and a relation. This overload takes a row view of this
    ''' class, the next one takes a raw K020ADRSRow, and both pass the same K020ADRS name.
    ''' </summary>
    Public Sub New(ByVal parentRow As K020ADRSView.K020ADRSRowView, ByVal relation As ModelRelation)
        MyBase.New("K020ADRS", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As K020ADRSView.K020ADRSTable.K020ADRSRow, ByVal relation As ModelRelation)
        MyBase.New("K020ADRS", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Create any column you want to be available via this strongly-typed view.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' The cast requires the registered inner table to be a K020ADRSTable, because each view
        ' column below is bound to one of that class's public column fields.
        Dim innerTable = CType(_tables.Value("K020ADRS"), K020ADRSView.K020ADRSTable)

        ' Each view column gets a K020ADRS_ prefixed name and wraps the matching inner column. The
        ' view adds them in alphabetical order of the inner names, while the table adds PKEY
        ' first, so column positions differ between view and table.
        _K020ADRS_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("K020ADRS_BEZEICHNUNG", innerTable.BEZEICHNUNGColumn)
        Me.Columns.Add(_K020ADRS_BEZEICHNUNGColumn)

        _K020ADRS_EXECCOMMANDColumn = New ModelColumn(Of String, String)("K020ADRS_EXECCOMMAND", innerTable.EXECCOMMANDColumn)
        Me.Columns.Add(_K020ADRS_EXECCOMMANDColumn)

        _K020ADRS_EXECIDColumn = New ModelColumn(Of String, String)("K020ADRS_EXECID", innerTable.EXECIDColumn)
        Me.Columns.Add(_K020ADRS_EXECIDColumn)

        _K020ADRS_KENNWORTColumn = New ModelColumn(Of String, String)("K020ADRS_KENNWORT", innerTable.KENNWORTColumn)
        Me.Columns.Add(_K020ADRS_KENNWORTColumn)

        ' PKEY is wrapped like any other string column here; its primary-key flag is set on the
        ' inner column field of K020ADRSTable.
        _K020ADRS_PKEYColumn = New ModelColumn(Of String, String)("K020ADRS_PKEY", innerTable.PKEYColumn)
        Me.Columns.Add(_K020ADRS_PKEYColumn)

    End Sub

    'Types
    Protected _K020ADRS_BEZEICHNUNGColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' These fields are assigned only in CreateColumns, so the accessors below return Nothing until
    ''' it has run.
    ''' </summary>
    Protected _K020ADRS_EXECCOMMANDColumn As ModelColumn(Of String, String)
    Protected _K020ADRS_EXECIDColumn As ModelColumn(Of String, String)
    Protected _K020ADRS_KENNWORTColumn As ModelColumn(Of String, String)
    Protected _K020ADRS_PKEYColumn As ModelColumn(Of String, String)

    'Accessors
    ''' <summary>
    ''' The strongly-typed accessor for K020ADRS_BEZEICHNUNG
    ''' </summary>
    Public ReadOnly Property K020ADRS_BEZEICHNUNGColumn() As ModelColumn(Of String, String)
        Get
            ' Each accessor returns the field set in CreateColumns, and K020ADRSRowView reads and
            ' writes its values through these accessors.
            Return _K020ADRS_BEZEICHNUNGColumn
        End Get
    End Property

    ''' <summary>
    ''' The strongly-typed accessor for K020ADRS_EXECCOMMAND
    ''' </summary>
    Public ReadOnly Property K020ADRS_EXECCOMMANDColumn() As ModelColumn(Of String, String)
        Get
            Return _K020ADRS_EXECCOMMANDColumn
        End Get
    End Property

    ''' <summary>
    ''' The strongly-typed accessor for K020ADRS_EXECID
    ''' </summary>
    Public ReadOnly Property K020ADRS_EXECIDColumn() As ModelColumn(Of String, String)
        Get
            Return _K020ADRS_EXECIDColumn
        End Get
    End Property

    ''' <summary>
    ''' The strongly-typed accessor for K020ADRS_KENNWORT
    ''' </summary>
    Public ReadOnly Property K020ADRS_KENNWORTColumn() As ModelColumn(Of String, String)
        Get
            Return _K020ADRS_KENNWORTColumn
        End Get
    End Property

    ''' <summary>
    ''' The strongly-typed accessor for K020ADRS_PKEY
    ''' </summary>
    Public ReadOnly Property K020ADRS_PKEYColumn() As ModelColumn(Of String, String)
        Get
            Return _K020ADRS_PKEYColumn
        End Get
    End Property

    'Create a row with this view
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        ' Wraps an inner table row in a K020ADRSRowView bound to this view. The cast fails for any
        ' inner row that is not a K020ADRSRow, so inner rows must come from K020ADRSTable.
        Return New K020ADRSRowView(Me, CType(innerRow, K020ADRSTable.K020ADRSRow))
    End Function

    'Get the type of Row this instance creates upon request
    Public Overrides ReadOnly Property RowType() As Type
        Get
            ' Reports the row-view type, which matches what NewRow builds.
            Return GetType(K020ADRSView.K020ADRSRowView)
        End Get
    End Property


    ''' <summary>The table that underlies this view.</summary>
    Public Class K020ADRSTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Parameterless constructor used by Clone. It adds the five columns and calls InitClass,
        ''' but unlike the document constructor it creates no child tables and no relations.
        ''' </summary>
        Protected Sub New()
            MyBase.New("K020ADRS")
            AddColumns()
            InitClass()
        End Sub

        Public Sub New(ByVal document As K020ADRSDocument)
            ' The order here matters. AddColumns must register PKEY before the relations look it
            ' up by name. CreateChildTables must build both child tables before the relations name
            ' them and their REFPKEY columns. InitClass runs last, once columns, children and
            ' relations are in place.
            MyBase.New("K020ADRS", document)

            AddColumns()
            CreateChildTables()
            ' Each relation pairs this table's PKEY with a child's REFPKEY, the same pair the row
            ' properties use when they look up or create child rows.
            MyBase.CreateRelation("K020ADRS_USERDATAENIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("USERDATAENIDBER", "REFPKEY"), True)
            MyBase.CreateRelation("K020ADRS_USERDATZUIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("USERDATZUIDBER", "REFPKEY"), True)

            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The copy starts from the parameterless constructor, so it gets the columns but no
            ' child tables or relations of its own, and is then passed to the base InitClone.
            Return MyBase.InitClone(New K020ADRSTable)
        End Function

        ''' <summary>Handles adding the columns.</summary>
        Protected Sub AddColumns()

            ' PKEY is added first to Columns. The same column fields are what the typed row
            ' properties and the view's wrapping columns use.
            Columns.Add(Me.PKEYColumn)
            Columns.Add(Me.BEZEICHNUNGColumn)
            Columns.Add(Me.KENNWORTColumn)
            Columns.Add(Me.EXECIDColumn)
            Columns.Add(Me.EXECCOMMANDColumn)

        End Sub

        ''' <summary>
        ''' Field initializers run right after the base constructor call, so these column objects
        ''' exist by the time AddColumns adds them; only PKEY carries IsPKey.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly BEZEICHNUNGColumn As New ModelColumn(Of String)("BEZEICHNUNG")
        Public ReadOnly KENNWORTColumn As New ModelColumn(Of String)("KENNWORT")
        Public ReadOnly EXECIDColumn As New ModelColumn(Of String)("EXECID")
        Public ReadOnly EXECCOMMANDColumn As New ModelColumn(Of String)("EXECCOMMAND")

        ''' <summary>
        ''' Constructs one table of each child type with this table as parent. The locals are not
        ''' kept, so the row properties later reach these tables by name through
        ''' GetSafeChildTableProperties. Being Overridable, a subclass can replace this step.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim newTable As K020ADRSView.USERDATAENIDBERTable
            Dim newZuidberTable As K020ADRSView.USERDATZUIDBERTable

            newTable = New K020ADRSView.USERDATAENIDBERTable(Me)

            newZuidberTable = New K020ADRSView.USERDATZUIDBERTable(Me)
        End Sub

        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation,
                                ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            ' Both parameters are unused; the result is always a new view over this whole table.
            Return New K020ADRSView(Me)
        End Function

        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Every new row starts with its primary key set to the base value
            ' initialPrimaryKeyValue. Both child tables override this and use each row's
            ' RowIdentifier instead.
            result.Item(PrimaryKeyColumn) = initialPrimaryKeyValue
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            ' The new row goes through InitRow so the key default is applied before the caller
            ' sees it. The child-row getters below add their new rows with AddRow after filling
            ' them in.
            Return InitRow(New K020ADRSRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(K020ADRSTable.K020ADRSRow)
            End Get
        End Property

        ''' <summary>What type of table is this?</summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                ' Marks this as the main table, while both child tables report USERDATAPUC.
                Return PatConstants.enumTableKind.MainTable
            End Get
        End Property


        ''' <summary>
        ''' Typed row of K020ADRSTable. Each property casts _container to K020ADRSTable to reach
        ''' that table's column field, so this row only works inside a K020ADRSTable.
        ''' </summary>
        Public Class K020ADRSRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As K020ADRSTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY() As String
                Get
                    ' This PKEY value is also the key that the child-row lookups match against
                    ' REFPKEY.
                    Return Me.Get(Of String)(CType(_container, K020ADRSTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, K020ADRSTable).PKEYColumn, value)
                End Set
            End Property

            Public Property BEZEICHNUNG() As String
                Get
                    Return Me.Get(Of String)(CType(_container, K020ADRSTable).BEZEICHNUNGColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, K020ADRSTable).BEZEICHNUNGColumn, value)
                End Set
            End Property

            Public Property KENNWORT() As String
                Get
                    Return Me.Get(Of String)(CType(_container, K020ADRSTable).KENNWORTColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, K020ADRSTable).KENNWORTColumn, value)
                End Set
            End Property

            Public Property EXECID() As String
                Get
                    Return Me.Get(Of String)(CType(_container, K020ADRSTable).EXECIDColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, K020ADRSTable).EXECIDColumn, value)
                End Set
            End Property

            Public Property EXECCOMMAND() As String
                Get
                    Return Me.Get(Of String)(CType(_container, K020ADRSTable).EXECCOMMANDColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, K020ADRSTable).EXECCOMMANDColumn, value)
                End Set
            End Property


            'USERDATAENIDBER
            Public ReadOnly Property USERDATAENIDBER_Row() As K020ADRSView.USERDATAENIDBERTable.USERDATAENIDBERRow
                Get
                    Dim newRow As K020ADRSView.USERDATAENIDBERTable.USERDATAENIDBERRow
                    ' Fetches the child table by name. The cast requires it to be the
                    ' USERDATAENIDBERTable that CreateChildTables builds.
                    Dim newTable As K020ADRSView.USERDATAENIDBERTable = CType(MyBase.GetSafeChildTableProperties("USERDATAENIDBER"), K020ADRSView.USERDATAENIDBERTable)
                    ' Finds the child rows whose REFPKEY equals this row's PKEY through an index
                    ' on REFPKEY. Example: with PKEY A1 and one child holding REFPKEY A1, that
                    ' child is the only match.
                    Dim selectedRows As ModelRowCollection = newTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {newTable.REFPKEYColumn}).Rows(New Object() {PKEY})

                    ' With one or more matches, only the first is used and any others are ignored.
                    ' With none, a default child row is created, so merely reading this property
                    ' can add a row to the child table.
                    If selectedRows.Count <> 0 Then
                        newRow = CType(selectedRows(0), K020ADRSView.USERDATAENIDBERTable.USERDATAENIDBERRow)

                    Else
                        'CREATE A DEFAULT
                        newRow = CType(newTable.NewRow(), K020ADRSView.USERDATAENIDBERTable.USERDATAENIDBERRow)

                        'Create a value for it

                        newRow.PKEY = System.Guid.NewGuid.ToString("N")

                        'Update relationship to parent
                        newRow.REFPKEY = PKEY

                        ' Before this add, the PKEY that InitRow set from RowIdentifier has been
                        ' replaced by a 32-digit hex GUID (format N, no hyphens), and REFPKEY has
                        ' been set to the parent PKEY. The next lookup for PKEY A1 therefore finds
                        ' this row instead of creating another.
                        newTable.AddRow(newRow)

                    End If

                    ' Returns either the first existing match or the freshly added default row.
                    Return newRow
                End Get
            End Property

            ''' <summary>
            ''' LastModifiedBy is stored in the VALUEDB column of the USERDATAENIDBER child row.
            ''' Because both getter and setter go through USERDATAENIDBER_Row, even a read creates
            ''' that child row when none exists.
            ''' </summary>
            Public Property LastModifiedBy() As String
                Get
                    Return Me.USERDATAENIDBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    Dim ROW As K020ADRSView.USERDATAENIDBERTable.USERDATAENIDBERRow

                    ROW = Me.USERDATAENIDBER_Row

                    ' Writes only when CommonFunctions.Compare.String reports that the stored
                    ' VALUEDB and the new value differ, so setting an equal value leaves both
                    ' columns untouched.
                    If Not CommonFunctions.Compare.String(ROW.VALUEDB, value) Then
                        ' VALUEDB and VALUE receive the same value, so after a set LastModifiedBy
                        ' and LastModifiedBy_DESC return the same string until VALUE is changed
                        ' some other way.
                        ROW.VALUEDB = value
                        ROW.VALUE = value
                    End If
                End Set
            End Property

            Public ReadOnly Property LastModifiedBy_DESC() As String
                Get
                    ' Returns VALUE rather than VALUEDB, so this differs from LastModifiedBy
                    ' whenever VALUE is written apart from the setter above.
                    Return Me.USERDATAENIDBER_Row.VALUE
                End Get
            End Property

            'USERDATZUIDBER
            Public ReadOnly Property USERDATZUIDBER_Row() As K020ADRSView.USERDATZUIDBERTable.USERDATZUIDBERRow
                Get
                    Dim newRow As K020ADRSView.USERDATZUIDBERTable.USERDATZUIDBERRow
                    ' Same lookup-or-create pattern as USERDATAENIDBER_Row, applied to the
                    ' USERDATZUIDBER child table and its REFPKEY index.
                    Dim newTable As K020ADRSView.USERDATZUIDBERTable = CType(MyBase.GetSafeChildTableProperties("USERDATZUIDBER"), K020ADRSView.USERDATZUIDBERTable)
                    Dim selectedRows As ModelRowCollection = newTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {newTable.REFPKEYColumn}).Rows(New Object() {PKEY})

                    ' The first match wins. With no match, a default row is built, given a new
                    ' GUID key and this row's PKEY as REFPKEY, and added to the child table.
                    If selectedRows.Count <> 0 Then
                        newRow = CType(selectedRows(0), K020ADRSView.USERDATZUIDBERTable.USERDATZUIDBERRow)

                    Else
                        'CREATE A DEFAULT
                        newRow = CType(newTable.NewRow(), K020ADRSView.USERDATZUIDBERTable.USERDATZUIDBERRow)

                        'Create a value for it

                        newRow.PKEY = System.Guid.NewGuid.ToString("N")

                        'Update relationship to parent
                        newRow.REFPKEY = PKEY

                        ' Once added, this row is what later reads of Author and Author_DESC find
                        ' for the same parent PKEY.
                        newTable.AddRow(newRow)

                    End If

                    Return newRow
                End Get
            End Property

            ''' <summary>
            ''' Author works like LastModifiedBy but reads and writes the USERDATZUIDBER child row's
            ''' VALUEDB. It has the same side effect of creating that row on first access.
            ''' </summary>
            Public Property Author() As String
                Get
                    Return Me.USERDATZUIDBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    Dim ROW As K020ADRSView.USERDATZUIDBERTable.USERDATZUIDBERRow

                    ROW = Me.USERDATZUIDBER_Row

                    ' Same change check as LastModifiedBy: VALUEDB and VALUE are written together,
                    ' and only when the compare reports a difference.
                    If Not CommonFunctions.Compare.String(ROW.VALUEDB, value) Then
                        ROW.VALUEDB = value
                        ROW.VALUE = value
                    End If
                End Set
            End Property

            Public ReadOnly Property Author_DESC() As String
                Get
                    ' Returns the child row's VALUE column, which Author's setter keeps equal to
                    ' VALUEDB.
                    Return Me.USERDATZUIDBER_Row.VALUE
                End Get
            End Property

        End Class

    End Class

    ''' <summary>
    ''' Child table whose rows carry a REFPKEY matching the PKEY of a K020ADRSTable row. It has
    ''' thirteen columns: twelve strings plus the integer IDX.
    ''' </summary>
    Public Class USERDATAENIDBERTable

        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' These column objects are built by their initializers before AddColumns adds them in this
        ''' same order; only PKEY is marked as primary key.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
        Public ReadOnly IDColumn As New ModelColumn(Of String)("ID")
        Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC")
        Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE")
        Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM")
        Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB")
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

        ''' <summary>
        ''' Used by Clone. It adds the columns and calls InitClass without a parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("USERDATAENIDBER")
            Me.AddColumns()
            InitClass()
        End Sub

        Public Sub New(ByVal parentTable As K020ADRSTable)
            ' Registers under the name USERDATAENIDBER with the parent table. That is the name the
            ' parent's relation and USERDATAENIDBER_Row lookup use.
            MyBase.New("USERDATAENIDBER", parentTable)
            AddColumns()

            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return Me.InitClone(New USERDATAENIDBERTable)
        End Function
        Protected Sub AddColumns()

            ' Handle columns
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

        ''' <summary>Because we use a key that always is unique, this table is somewhat unique:</summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Keys each new row by its RowIdentifier instead of the fixed initial value the parent
            ' table uses. The parent's row getter then overwrites PKEY with a GUID string before
            ' adding the row.
            result.Item(PrimaryKeyColumn) = result.RowIdentifier

            Return result
        End Function

        ''' <summary>Handles instantiating a new secondary handling table row</summary>
        Public Overrides Function NewRow() As ModelRowBase
            ' Creates a typed row and applies InitRow; adding it to the table is left to the
            ' caller.
            Return InitRow(New USERDATAENIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(USERDATAENIDBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                ' Both child tables report USERDATAPUC, unlike the parent's MainTable.
                Return enumTableKind.USERDATAPUC
            End Get
        End Property

        ''' <summary>
        ''' Represents a single row of USERDATAENIDBER table.
        ''' </summary>
        Public Class USERDATAENIDBERRow
            Inherits ObroFen.Data.ModelRow


            ''' <summary>
            ''' Rows reach their columns by casting _container to USERDATAENIDBERTable, so they only
            ''' work inside that table type.
            ''' </summary>
            Public Sub New(ByVal table As USERDATAENIDBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY() As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX() As Integer
                Get
                    ' IDX is the only integer column; Get(Of Integer) and Set(Of Integer) match
                    ' its ModelColumn(Of Integer) type.
                    Return Me.Get(Of Integer)(CType(_container, USERDATAENIDBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(CType(_container, USERDATAENIDBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property ID() As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).IDColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).IDColumn, value)
                End Set
            End Property

            Public Property IDFIC() As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).IDFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property IDDB() As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).IDDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).IDDBColumn, value)
                End Set
            End Property

            Public Property VALUE() As String
                Get
                    ' VALUE is what LastModifiedBy_DESC returns. The parent's setter writes it
                    ' together with VALUEDB.
                    Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB() As String
                Get
                    ' VALUEDB is what the parent's LastModifiedBy returns and compares against
                    ' before writing.
                    Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                End Set
            End Property


        End Class

    End Class

    ''' <summary>
    ''' Same layout and behavior as USERDATAENIDBERTable under the name USERDATZUIDBER. The parent's
    ''' Author and Author_DESC use this table the way LastModifiedBy uses the other child table.
    ''' </summary>
    Public Class USERDATZUIDBERTable

        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
        Public ReadOnly IDColumn As New ModelColumn(Of String)("ID")
        Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC")
        Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE")
        Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM")
        Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB")
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

        ''' <summary>
        ''' Used by Clone. It adds the columns and calls InitClass without a parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("USERDATZUIDBER")
            Me.AddColumns()
            InitClass()
        End Sub

        Public Sub New(ByVal parentTable As K020ADRSTable)
            ' The name USERDATZUIDBER passed here must match the name the parent's relation and
            ' USERDATZUIDBER_Row lookup use to find this table.
            MyBase.New("USERDATZUIDBER", parentTable)
            AddColumns()

            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return Me.InitClone(New USERDATZUIDBERTable)
        End Function
        Protected Sub AddColumns()

            ' Handle columns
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

        ''' <summary>Because we use a key that always is unique, this table is somewhat unique:</summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' As in the other child table, the initial key is the row's RowIdentifier, later
            ' replaced by a GUID string when the parent creates the row.
            result.Item(PrimaryKeyColumn) = result.RowIdentifier

            Return result
        End Function
        ''' <summary>Handles instantiating a new secondary handling table row</summary>
        Public Overrides Function NewRow() As ModelRowBase
            ' Creates a typed row and applies InitRow; the caller is responsible for adding it
            ' with AddRow.
            Return InitRow(New USERDATZUIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(USERDATZUIDBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.USERDATAPUC
            End Get
        End Property

        ''' <summary>
        ''' Represents a single row of USERDATZUIDBER table.
        ''' </summary>
        Public Class USERDATZUIDBERRow
            Inherits ObroFen.Data.ModelRow


            ''' <summary>
            ''' Casting _container to USERDATZUIDBERTable ties these rows to that table type.
            ''' </summary>
            Public Sub New(ByVal table As USERDATZUIDBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY() As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX() As Integer
                Get
                    ' IDX is the only integer column, read and written with Get(Of Integer) and
                    ' Set(Of Integer).
                    Return Me.Get(Of Integer)(CType(_container, USERDATZUIDBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(CType(_container, USERDATZUIDBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property ID() As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).IDColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).IDColumn, value)
                End Set
            End Property

            Public Property IDFIC() As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).IDFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property IDDB() As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).IDDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).IDDBColumn, value)
                End Set
            End Property

            Public Property VALUE() As String
                Get
                    ' VALUE is what the parent's Author_DESC returns.
                    Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB() As String
                Get
                    ' VALUEDB is what the parent's Author returns and compares against before
                    ' writing.
                    Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                End Set
            End Property


        End Class

    End Class

    'Row
    Partial Public Class K020ADRSRowView
        Inherits ModelRowView

        ''' <summary>
        ''' The DisplayName attribute gives System.ComponentModel consumers such as property grids
        ''' and data binding the short inner column name, while the property keeps its K020ADRS_
        ''' prefix.
        ''' </summary>
        <System.ComponentModel.DisplayNameAttribute("BEZEICHNUNG")>
        Public Property K020ADRS_BEZEICHNUNG() As String
            Get
                ' Casts _container to K020ADRSView and goes through the view column that wraps the
                ' inner BEZEICHNUNG column, so a row view held by any other view type fails this
                ' cast.
                Return Me.Get(Of String)(CType(_container, K020ADRSView).K020ADRS_BEZEICHNUNGColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, K020ADRSView).K020ADRS_BEZEICHNUNGColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayNameAttribute("EXECCOMMAND")>
        Public Property K020ADRS_EXECCOMMAND() As String
            Get
                ' Same pattern: the view column K020ADRS_EXECCOMMAND forwards to the inner
                ' EXECCOMMAND column of K020ADRSTable.
                Return Me.Get(Of String)(CType(_container, K020ADRSView).K020ADRS_EXECCOMMANDColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, K020ADRSView).K020ADRS_EXECCOMMANDColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayNameAttribute("EXECID")>
        Public Property K020ADRS_EXECID() As String
            Get
                Return Me.Get(Of String)(CType(_container, K020ADRSView).K020ADRS_EXECIDColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, K020ADRSView).K020ADRS_EXECIDColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayNameAttribute("KENNWORT")>
        Public Property K020ADRS_KENNWORT() As String
            Get
                ' Forwards to the inner KENNWORT column through the view's K020ADRS_KENNWORT
                ' column.
                Return Me.Get(Of String)(CType(_container, K020ADRSView).K020ADRS_KENNWORTColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, K020ADRSView).K020ADRS_KENNWORTColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayNameAttribute("PKEY")>
        Public Property K020ADRS_PKEY() As String
            Get
                Return Me.Get(Of String)(CType(_container, K020ADRSView).K020ADRS_PKEYColumn)
            End Get
            Set(ByVal value As String)
                ' Writes the wrapped PKEY column, which holds the same value the child-row lookups
                ' compare against REFPKEY.
                Me.Set(Of String)(CType(_container, K020ADRSView).K020ADRS_PKEYColumn, value)
            End Set
        End Property

    End Class
End Class
End Namespace
