' Defines a typed data model for BEAR records: a table class with eleven columns, two child tables
' that point back to a BEAR row, and a view whose row wrappers expose the same columns under
' BEAR_-prefixed names. Data starts in a BEARDocument, from which a BEARTable is built; that
' constructor adds the columns, creates both child tables and relates the parent PKEY column to
' each child's REFPKEY column. A BEARView over the table mirrors every table column with its own
' view column in CreateColumns. Its NewRow wraps each inner BEARRow in a BEARRowView, so bound
' code reads and writes through those view columns. Each BEARRow reaches one child row per child
' table through an index on REFPKEY and creates that child row on first access; its LastModifiedBy
' and Author properties keep their text in those child rows.
Imports ObroFen.Data.Generic
Imports ObroFen.Common.CommonFunctions
Imports Data = ObroFen.Data

Namespace BaseTypes.P6.BEAR

    Partial Public Class BEARView
        Inherits Data.Specialized.ModelView


#Region " ColumnDefinitions "

        ''' <summary>
        ''' View-side column fields, one per BEARTable column. CreateColumns fills them, and they
        ''' stay Nothing until it has run. The read-only properties below return these fields
        ''' directly, so they also return Nothing before CreateColumns.
        ''' </summary>
        Protected _BEAR_BEZEICHNUNGColumn As ModelColumn(Of String, String)
        Protected _BEAR_DATUMÄN1Column As ModelColumn(Of DateTime, DateTime)
        Protected _BEAR_DATUMÄN2Column As ModelColumn(Of DateTime, DateTime)
        Protected _BEAR_DATUMÄN3Column As ModelColumn(Of DateTime, DateTime)
        Protected _BEAR_DATUMZUColumn As ModelColumn(Of DateTime, DateTime)
        Protected _BEAR_MAXIMUMColumn As ModelColumn(Of Integer, Integer)
        Protected _BEAR_PKEYColumn As ModelColumn(Of String, String)
        Protected _BEAR_USERÄN1Column As ModelColumn(Of String, String)
        Protected _BEAR_USERÄN2Column As ModelColumn(Of String, String)
        Protected _BEAR_USERÄN3Column As ModelColumn(Of String, String)
        Protected _BEAR_USERZUColumn As ModelColumn(Of String, String)

#End Region ' ColumnDefinitions

#Region " Constructors "

        ''' <summary>
        ''' Builds a new BEARTable for the document and passes it to the table constructor. Each
        ''' view made this way therefore gets its own table instance, complete with its own child
        ''' tables and relations, rather than an existing one.
        ''' </summary>
        Public Sub New(ByVal document As BEARDocument)
            Me.New(New BEARTable(document))
        End Sub

        ''' <summary>
        ''' Wraps an existing table under the view name "BEAR". CreateColumns uses the same string
        ''' to fetch the table back out of _tables, so the two must stay equal.
        ''' </summary>
        Public Sub New(ByVal mt As BEARTable)
            MyBase.New("BEAR", mt)
        End Sub

        ''' <summary>
        ''' Builds a view of the rows related to a parent row view through the given relation. It
        ''' also passes the name "BEAR", which the lookup in CreateColumns depends on.
        ''' </summary>
        Public Sub New(ByVal parentRow As BEARRowView, ByVal relation As Data.ModelRelation)
            MyBase.New("BEAR", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same as the parent-row-view constructor, but takes the underlying BEARRow directly
        ''' instead of its view wrapper.
        ''' </summary>
        Public Sub New(ByVal parentRow As BEARTable.BEARRow, ByVal relation As Data.ModelRelation)
            MyBase.New("BEAR", parentRow, relation)
        End Sub

#End Region ' Constructors

#Region " Properties "


        ''' <summary>
        ''' Creates one view column per table column, names it with a BEAR_ prefix, binds it to the
        ''' table column it reads from and registers it in Columns. View columns are added in
        ''' alphabetical order of name, not in the PKEY-first order of BEARTable.AddColumns, so code
        ''' that addresses view columns by position must not assume the table's order. The CType
        ''' requires the entry stored under "BEAR" to be a BEARTable; any other table type throws
        ''' InvalidCastException.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim table As BEARTable = CType(_tables.Value("BEAR"), BEARTable)

            ' Each pair assigns the field first and then adds that same instance to Columns. The
            ' public property and the Columns entry are therefore one object, which BEARRowView
            ' relies on when it passes the property to Get and Set.
            _BEAR_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("BEAR_BEZEICHNUNG", table.BEZEICHNUNGColumn)
            Columns.Add(_BEAR_BEZEICHNUNGColumn)

            _BEAR_DATUMÄN1Column = New ModelColumn(Of DateTime, DateTime)("BEAR_DATUMÄN1", table.DATUMÄN1Column)
            Columns.Add(_BEAR_DATUMÄN1Column)

            _BEAR_DATUMÄN2Column = New ModelColumn(Of DateTime, DateTime)("BEAR_DATUMÄN2", table.DATUMÄN2Column)
            Columns.Add(_BEAR_DATUMÄN2Column)

            _BEAR_DATUMÄN3Column = New ModelColumn(Of DateTime, DateTime)("BEAR_DATUMÄN3", table.DATUMÄN3Column)
            Columns.Add(_BEAR_DATUMÄN3Column)

            _BEAR_DATUMZUColumn = New ModelColumn(Of DateTime, DateTime)("BEAR_DATUMZU", table.DATUMZUColumn)
            Columns.Add(_BEAR_DATUMZUColumn)

            ' MAXIMUM is the only Integer column of the table, and its view column keeps Integer
            ' for both type arguments.
            _BEAR_MAXIMUMColumn = New ModelColumn(Of Integer, Integer)("BEAR_MAXIMUM", table.MAXIMUMColumn)
            Columns.Add(_BEAR_MAXIMUMColumn)

            _BEAR_PKEYColumn = New ModelColumn(Of String, String)("BEAR_PKEY", table.PKEYColumn)
            Columns.Add(_BEAR_PKEYColumn)

            _BEAR_USERÄN1Column = New ModelColumn(Of String, String)("BEAR_USERÄN1", table.USERÄN1Column)
            Columns.Add(_BEAR_USERÄN1Column)

            _BEAR_USERÄN2Column = New ModelColumn(Of String, String)("BEAR_USERÄN2", table.USERÄN2Column)
            Columns.Add(_BEAR_USERÄN2Column)

            _BEAR_USERÄN3Column = New ModelColumn(Of String, String)("BEAR_USERÄN3", table.USERÄN3Column)
            Columns.Add(_BEAR_USERÄN3Column)

            _BEAR_USERZUColumn = New ModelColumn(Of String, String)("BEAR_USERZU", table.USERZUColumn)
            Columns.Add(_BEAR_USERZUColumn)

        End Sub

        ''' <summary>
        ''' These accessors return the fields that CreateColumns filled. Every BEARRowView property
        ''' passes one of them to Get or Set, so no row view property can be used before
        ''' CreateColumns has run.
        ''' </summary>
        Public ReadOnly Property BEAR_BEZEICHNUNGColumn() As ModelColumn(Of String, String)
            Get
                Return _BEAR_BEZEICHNUNGColumn
            End Get
        End Property
        Public ReadOnly Property BEAR_DATUMÄN1Column() As ModelColumn(Of DateTime, DateTime)
            Get
                Return _BEAR_DATUMÄN1Column
            End Get
        End Property
        Public ReadOnly Property BEAR_DATUMÄN2Column() As ModelColumn(Of DateTime, DateTime)
            Get
                Return _BEAR_DATUMÄN2Column
            End Get
        End Property
        Public ReadOnly Property BEAR_DATUMÄN3Column() As ModelColumn(Of DateTime, DateTime)
            Get
                Return _BEAR_DATUMÄN3Column
            End Get
        End Property
        Public ReadOnly Property BEAR_DATUMZUColumn() As ModelColumn(Of DateTime, DateTime)
            Get
                Return _BEAR_DATUMZUColumn
            End Get
        End Property
        Public ReadOnly Property BEAR_MAXIMUMColumn() As ModelColumn(Of Integer, Integer)
            Get
                Return _BEAR_MAXIMUMColumn
            End Get
        End Property
        Public ReadOnly Property BEAR_PKEYColumn() As ModelColumn(Of String, String)
            Get
                Return _BEAR_PKEYColumn
            End Get
        End Property
        Public ReadOnly Property BEAR_USERÄN1Column() As ModelColumn(Of String, String)
            Get
                Return _BEAR_USERÄN1Column
            End Get
        End Property
        Public ReadOnly Property BEAR_USERÄN2Column() As ModelColumn(Of String, String)
            Get
                Return _BEAR_USERÄN2Column
            End Get
        End Property
        Public ReadOnly Property BEAR_USERÄN3Column() As ModelColumn(Of String, String)
            Get
                Return _BEAR_USERÄN3Column
            End Get
        End Property
        Public ReadOnly Property BEAR_USERZUColumn() As ModelColumn(Of String, String)
            Get
                Return _BEAR_USERZUColumn
            End Get
        End Property

#End Region ' Properties

#Region " Methods "

        ''' <summary>
        ''' Wraps one inner row for this view. The cast requires the inner row to be a BEARRow,
        ''' which is what BEARTable.NewRow creates. The wrapper gets this view as its container
        ''' because BEARRowView's accessors cast their container to BEARView.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
            Return New BEARRowView(Me, CType(innerRow, BEARTable.BEARRow))
        End Function

#End Region ' Methods

#Region " ModelView "

        ''' <summary>
        ''' Reports BEARRowView as the row type, matching the type NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BEARRowView)
            End Get
        End Property

#End Region ' ModelView

#Region " BEAR "

        ''' <summary>
        ''' Holds the eleven BEAR columns. When built from a document, it also creates the two child
        ''' tables and relates them to its PKEY column.
        ''' </summary>
        Public Class BEARTable
            Inherits Data.Specialized.ModelTable


#Region " Fields "


            ''' <summary>
            ''' Column objects come from field initialisers, so each BEARTable instance, clones
            ''' included, has its own set. PKEY is the only column in this table flagged IsPKey.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly DATUMÄN1Column As New ModelColumn(Of DateTime)("DATUMÄN1")
            Public ReadOnly USERÄN1Column As New ModelColumn(Of String)("USERÄN1")
            Public ReadOnly DATUMÄN2Column As New ModelColumn(Of DateTime)("DATUMÄN2")
            Public ReadOnly USERÄN2Column As New ModelColumn(Of String)("USERÄN2")
            Public ReadOnly DATUMÄN3Column As New ModelColumn(Of DateTime)("DATUMÄN3")
            Public ReadOnly USERÄN3Column As New ModelColumn(Of String)("USERÄN3")
            Public ReadOnly DATUMZUColumn As New ModelColumn(Of DateTime)("DATUMZU")
            Public ReadOnly USERZUColumn As New ModelColumn(Of String)("USERZU")
            Public ReadOnly BEZEICHNUNGColumn As New ModelColumn(Of String)("BEZEICHNUNG")
            Public ReadOnly MAXIMUMColumn As New ModelColumn(Of Integer)("MAXIMUM")


#End Region ' Fields

#Region " Constructors "

            ''' <summary>
            ''' Parameterless constructor, used by Clone. It adds the columns and runs InitClass but
            ''' creates neither child tables nor relations.
            ''' </summary>
            Protected Sub New()
                MyBase.New("BEAR")
                AddColumns()
                InitClass()
            End Sub


            ''' <summary>
            ''' Order matters here. Columns are added first so that Columns.Column("PKEY") can find
            ''' PKEY. The child tables are created next so that CreateRelation can reach their
            ''' REFPKEY columns by table name. InitClass runs last, after the whole structure
            ''' exists.
            ''' </summary>
            Public Sub New(ByVal document As BEARDocument)
                MyBase.New("BEAR", document)
                AddColumns()
                CreateChildTables()
                ' Each relation links a BEAR row's PKEY to the REFPKEY of rows in a child table.
                ' That is the same pairing BEARRow uses when it looks up its child rows through
                ' the REFPKEY index.
                CreateRelation("BEAR_USERDATAENIDBER", Columns.Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)
                CreateRelation("BEAR_USERDATZUIDBER", Columns.Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)
                InitClass()
            End Sub

#End Region ' Constructors

#Region " Properties "

#End Region ' Properties

#Region " Methods "

            ''' <summary>
            ''' The clone starts as a table from the parameterless constructor, with fresh column
            ''' objects, and InitClone receives that shell and returns the result.
            ''' </summary>
            Public Overrides Function Clone() As Data.ModelTable
                Return MyBase.InitClone(New BEARTable())
            End Function

            ''' <summary>
            ''' Registers the column fields in a fixed order, PKEY first. Both constructors call
            ''' this before anything reads Columns.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(DATUMÄN1Column)
                Columns.Add(USERÄN1Column)
                Columns.Add(DATUMÄN2Column)
                Columns.Add(USERÄN2Column)
                Columns.Add(DATUMÄN3Column)
                Columns.Add(USERÄN3Column)
                Columns.Add(DATUMZUColumn)
                Columns.Add(USERZUColumn)
                Columns.Add(BEZEICHNUNGColumn)
                Columns.Add(MAXIMUMColumn)
            End Sub

            ''' <summary>
            ''' Constructs each child table with this table as its parent. Later code reaches them
            ''' by their names, USERDATAENIDBER and USERDATZUIDBER, through Column(...) in the
            ''' constructor and GetSafeChildTableProperties in BEARRow. An override must still
            ''' provide tables under those names, because the relation calls and the row lookups use
            ''' them.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()

                Dim userdataenidberTable As New BEARView.USERDATAENIDBERTable(Me)
                Dim userdatzuidberTable As New BEARView.USERDATZUIDBERTable(Me)
            End Sub

            ''' <summary>
            ''' Ignores both arguments and returns a new view over this table through the table
            ''' constructor, not through either parent-row constructor of BEARView.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As Data.ModelView
                Return New BEARView(Me)
            End Function

            ''' <summary>
            ''' Puts initialPrimaryKeyValue, a member inherited from the base table, into the
            ''' primary-key column. A BEAR row keeps that key until the caller assigns PKEY. The
            ''' child tables seed their keys from RowIdentifier instead.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
                result.Item(PrimaryKeyColumn) = initialPrimaryKeyValue
                Return result
            End Function
            ''' <summary>
            ''' Creates and initialises a row but does not add it to the table; the caller must add
            ''' it, as BEARRow does with AddRow for its child rows.
            ''' </summary>
            Public Overrides Function NewRow() As Data.ModelRowBase
                Return InitRow(New BEARRow(Me))
            End Function
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(BEARRow)
                End Get
            End Property

            ''' <summary>
            ''' Marks this table as a base table; both child tables report ChildTable instead.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.BaseTable
                End Get
            End Property

#End Region ' Methods

#Region " Nested Types "

            ''' <summary>
            ''' Typed row for BEARTable. Each property reads or writes its column through the base
            ''' Get and Set after casting the owning container to BEARTable. A BEARRow must
            ''' therefore belong to a BEARTable, or every accessor throws InvalidCastException.
            ''' </summary>
            Public Class BEARRow
                Inherits Data.ModelRow


#Region " Constructors "

                Public Sub New(ByVal table As BEARTable)
                    MyBase.New(table)
                End Sub


#End Region ' Constructors

#Region " Properties "

                ''' <summary>
                ''' PKEY is also the key for finding child rows. If it changes after a child row
                ''' exists, that child keeps the old REFPKEY value. The next USERDATAENIDBER_Row or
                ''' USERDATZUIDBER_Row read then finds no match under the new key and creates
                ''' another child row.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, BEARTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, BEARTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The date, user, BEZEICHNUNG and MAXIMUM properties below follow the same Get/Set
                ''' pattern as PKEY, each through its own column field.
                ''' </summary>
                Public Property DATUMÄN1() As DateTime
                    Get
                        Return Me.Get(Of DateTime)(CType(_container, BEARTable).DATUMÄN1Column)
                    End Get
                    Set(ByVal value As DateTime)
                        Me.Set(Of DateTime)(CType(_container, BEARTable).DATUMÄN1Column, value)
                    End Set
                End Property

                Public Property USERÄN1() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, BEARTable).USERÄN1Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, BEARTable).USERÄN1Column, value)
                    End Set
                End Property

                Public Property DATUMÄN2() As DateTime
                    Get
                        Return Me.Get(Of DateTime)(CType(_container, BEARTable).DATUMÄN2Column)
                    End Get
                    Set(ByVal value As DateTime)
                        Me.Set(Of DateTime)(CType(_container, BEARTable).DATUMÄN2Column, value)
                    End Set
                End Property

                Public Property USERÄN2() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, BEARTable).USERÄN2Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, BEARTable).USERÄN2Column, value)
                    End Set
                End Property

                Public Property DATUMÄN3() As DateTime
                    Get
                        Return Me.Get(Of DateTime)(CType(_container, BEARTable).DATUMÄN3Column)
                    End Get
                    Set(ByVal value As DateTime)
                        Me.Set(Of DateTime)(CType(_container, BEARTable).DATUMÄN3Column, value)
                    End Set
                End Property

                Public Property USERÄN3() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, BEARTable).USERÄN3Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, BEARTable).USERÄN3Column, value)
                    End Set
                End Property

                Public Property DATUMZU() As DateTime
                    Get
                        Return Me.Get(Of DateTime)(CType(_container, BEARTable).DATUMZUColumn)
                    End Get
                    Set(ByVal value As DateTime)
                        Me.Set(Of DateTime)(CType(_container, BEARTable).DATUMZUColumn, value)
                    End Set
                End Property

                Public Property USERZU() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, BEARTable).USERZUColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, BEARTable).USERZUColumn, value)
                    End Set
                End Property

                Public Property BEZEICHNUNG() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, BEARTable).BEZEICHNUNGColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, BEARTable).BEZEICHNUNGColumn, value)
                    End Set
                End Property

                Public Property MAXIMUM() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, BEARTable).MAXIMUMColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(CType(_container, BEARTable).MAXIMUMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Returns this row's USERDATAENIDBER child by looking up the child table's REFPKEY
                ''' index with this row's PKEY. If several rows match, only the first is returned.
                ''' If none matches, the getter creates a row, gives it a new GUID key, sets its
                ''' REFPKEY to this row's PKEY and adds it to the child table. Merely reading this
                ''' property, or LastModifiedBy or LastModifiedBy_DESC, can therefore add a row.
                ''' </summary>
                Public ReadOnly Property USERDATAENIDBER_Row() As USERDATAENIDBERTable.USERDATAENIDBERRow

                    Get
                        ' The cast requires the table registered as USERDATAENIDBER to be a
                        ' USERDATAENIDBERTable, which is the type BEARTable.CreateChildTables
                        ' constructs.
                        Dim childTable As USERDATAENIDBERTable = CType(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)

                        ' Example: a BEAR row with PKEY "A7" and no child yet gets an empty
                        ' collection here, so the Else branch runs. The new child gets a
                        ' 32-character hex PKEY and REFPKEY "A7", the value this lookup searches
                        ' for.
                        Dim rows As Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)

                        If rows.Count <> 0 Then
                            ' Rows after the first are never returned by this property, even if
                            ' the index holds more than one for this PKEY.
                            Return CType(rows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)

                        Else
                            Dim result As USERDATAENIDBERTable.USERDATAENIDBERRow = CType(childTable.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
                            ' ToString("N") formats the GUID as 32 hexadecimal digits without
                            ' hyphens. It replaces the RowIdentifier value that the child table's
                            ' InitRow wrote into its primary-key column.
                            result.PKEY = System.Guid.NewGuid.ToString("N")
                            result.REFPKEY = Me.PKEY

                            ' The row is added only after both keys are set, so it enters the
                            ' child table already linked to this BEAR row.
                            childTable.AddRow(result)
                            Return result
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Reads VALUEDB from the USERDATAENIDBER child row. The setter writes only when
                ''' Compare.String reports a difference from the stored VALUEDB. It then writes the
                ''' same text to both VALUEDB and VALUE, so LastModifiedBy_DESC returns the new text
                ''' too until VALUE is changed on its own.
                ''' </summary>
                Public Property LastModifiedBy() As String
                    Get
                        Return Me.USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' Fetching the child row first means the setter also creates that row when
                        ' it is missing, even if the comparison below then writes nothing.
                        Dim userDataRow As USERDATAENIDBERTable.USERDATAENIDBERRow = Me.USERDATAENIDBER_Row
                        ' If the value equals the stored VALUEDB, neither column is touched, so
                        ' setting the same text twice does not rewrite the child row.
                        If Not Compare.String(userDataRow.VALUEDB, value) Then
                            userDataRow.VALUEDB = value
                            userDataRow.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE rather than VALUEDB. The two can differ when VALUE is written
                ''' separately from LastModifiedBy, because only the LastModifiedBy setter keeps
                ''' them in step.
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC() As String
                    Get
                        Return Me.USERDATAENIDBER_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Same lookup-or-create logic as USERDATAENIDBER_Row, applied to the
                ''' USERDATZUIDBER child table: first match on REFPKEY equal to PKEY, otherwise a
                ''' new GUID-keyed row added to that table.
                ''' </summary>
                Public ReadOnly Property USERDATZUIDBER_Row() As USERDATZUIDBERTable.USERDATZUIDBERRow

                    Get
                        Dim childTable As USERDATZUIDBERTable = CType(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)

                        Dim rows As Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)

                        If rows.Count <> 0 Then
                            Return CType(rows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)

                        Else
                            ' As in USERDATAENIDBER_Row, the new row is built by the child table's
                            ' NewRow, and its keys are set before AddRow.
                            Dim result As USERDATZUIDBERTable.USERDATZUIDBERRow = CType(childTable.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
                            result.PKEY = System.Guid.NewGuid.ToString("N")
                            result.REFPKEY = Me.PKEY

                            childTable.AddRow(result)
                            Return result
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Mirrors LastModifiedBy but keeps its text in the USERDATZUIDBER child row. The
                ''' setter writes VALUEDB and VALUE together only when the new value differs from
                ''' VALUEDB.
                ''' </summary>
                Public Property Author() As String
                    Get
                        Return Me.USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim userDataRow As USERDATZUIDBERTable.USERDATZUIDBERRow = Me.USERDATZUIDBER_Row
                        If Not Compare.String(userDataRow.VALUEDB, value) Then
                            userDataRow.VALUEDB = value
                            userDataRow.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE of the USERDATZUIDBER child row, which the Author setter keeps equal
                ''' to VALUEDB. Reading it creates the child row if it is missing.
                ''' </summary>
                Public ReadOnly Property Author_DESC() As String
                    Get
                        Return Me.USERDATZUIDBER_Row.VALUE
                    End Get
                End Property

#End Region ' Properties

            End Class ' BEARRow

#End Region ' Nested Types


        End Class ' BEARTable

#Region " USERDATAENIDBER "

        ''' <summary>
        ''' Child table whose rows point to a BEAR row through REFPKEY. BEARRow reads only the first
        ''' row matching its PKEY, through the REFPKEY index.
        ''' </summary>
        Public Class USERDATAENIDBERTable
            Inherits Data.Specialized.ModelTable


#Region " Fields "

            ''' <summary>
            ''' Each table instance gets its own column objects. PKEY is the IsPKey column, and
            ''' REFPKEY holds the parent BEAR row's PKEY and is the column BEARRow indexes for its
            ''' lookup.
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


#End Region ' Fields

#Region " Constructors "

            ''' <summary>
            ''' Parameterless constructor, used by Clone; it passes no parent table to the base
            ''' constructor.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATAENIDBER")
                AddColumns()
                InitClass()
            End Sub


            ''' <summary>
            ''' Called from BEARTable.CreateChildTables with that table as parent. "USERDATAENIDBER"
            ''' is the name BEARTable's relation and BEARRow's lookup use to find this table.
            ''' </summary>
            Public Sub New(ByVal parentTable As BEARTable)
                MyBase.New("USERDATAENIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

#End Region ' Constructors

#Region " Properties "

#End Region ' Properties

#Region " Methods "

            Public Overrides Function Clone() As Data.ModelTable
                Return MyBase.InitClone(New USERDATAENIDBERTable())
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

            ''' <summary>
            ''' Seeds the primary key from the row's RowIdentifier. BEARRow's create path then
            ''' overwrites PKEY with a GUID string, so this seed remains only on rows created and
            ''' keyed some other way.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            ''' <summary>
            ''' As in BEARTable, the new row is initialised but not added to the table.
            ''' </summary>
            Public Overrides Function NewRow() As Data.ModelRowBase
                Return InitRow(New USERDATAENIDBERRow(Me))
            End Function
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(USERDATAENIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' ChildTable distinguishes this table from BEARTable, which reports BaseTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.ChildTable
                End Get
            End Property

#End Region ' Methods

#Region " Nested Types "

            ''' <summary>
            ''' Typed row over USERDATAENIDBERTable. The accessors cast the container to that table
            ''' type on every call, so the row must stay in a USERDATAENIDBERTable.
            ''' </summary>
            Public Class USERDATAENIDBERRow
                Inherits Data.ModelRow


#Region " Constructors "

                Public Sub New(ByVal table As USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub


#End Region ' Constructors

#Region " Properties "

                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' REFPKEY links this row to a BEAR row. BEARRow sets it to its own PKEY when it
                ''' creates the row, and it is the key the REFPKEY index lookup matches.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is the only Integer column of this table; all others are strings.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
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

                ''' <summary>
                ''' VALUE and VALUEDB are the two columns BEARRow's LastModifiedBy setter writes
                ''' together. No method in this file writes the other ID and VALUE columns.
                ''' </summary>
                Public Property VALUE() As String
                    Get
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

                ''' <summary>
                ''' VALUEDB is what LastModifiedBy returns and what its setter compares against
                ''' before writing.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property


#End Region ' Properties

#Region " Methods "


#End Region ' Methods

            End Class ' USERDATAENIDBERRow

#End Region ' Nested Types


        End Class ' USERDATAENIDBERTable

#End Region ' USERDATAENIDBER

#Region " USERDATZUIDBER "

        ''' <summary>
        ''' Same structure and column set as USERDATAENIDBERTable, registered under the name
        ''' USERDATZUIDBER and used by BEARRow's Author and Author_DESC properties.
        ''' </summary>
        Public Class USERDATZUIDBERTable
            Inherits Data.Specialized.ModelTable


#Region " Fields "

            ''' <summary>
            ''' Own column objects per instance. REFPKEY holds the parent BEAR row's PKEY and is
            ''' indexed for BEARRow.USERDATZUIDBER_Row.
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


#End Region ' Fields

#Region " Constructors "

            Protected Sub New()
                MyBase.New("USERDATZUIDBER")
                AddColumns()
                InitClass()
            End Sub


            ''' <summary>
            ''' Called from BEARTable.CreateChildTables. The name "USERDATZUIDBER" must match the
            ''' one used in BEARTable's relation and in BEARRow's lookup.
            ''' </summary>
            Public Sub New(ByVal parentTable As BEARTable)
                MyBase.New("USERDATZUIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

#End Region ' Constructors

#Region " Properties "

#End Region ' Properties

#Region " Methods "

            Public Overrides Function Clone() As Data.ModelTable
                Return MyBase.InitClone(New USERDATZUIDBERTable())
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

            ''' <summary>
            ''' Seeds the primary key from RowIdentifier; BEARRow.USERDATZUIDBER_Row replaces it
            ''' with a GUID string for rows it creates.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            ''' <summary>
            ''' Creates and initialises a row without adding it to the table.
            ''' </summary>
            Public Overrides Function NewRow() As Data.ModelRowBase
                Return InitRow(New USERDATZUIDBERRow(Me))
            End Function
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(USERDATZUIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.ChildTable
                End Get
            End Property

#End Region ' Methods

#Region " Nested Types "

            ''' <summary>
            ''' Typed row over USERDATZUIDBERTable. The accessors cast the container to that type,
            ''' so the row must stay in a USERDATZUIDBERTable.
            ''' </summary>
            Public Class USERDATZUIDBERRow
                Inherits Data.ModelRow


#Region " Constructors "

                Public Sub New(ByVal table As USERDATZUIDBERTable)
                    MyBase.New(table)
                End Sub


#End Region ' Constructors

#Region " Properties "

                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Set by BEARRow to its own PKEY when it creates this row; the REFPKEY index
                ''' lookup matches on this value.
                ''' </summary>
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

                ''' <summary>
                ''' Together with VALUEDB, this is the column the Author setter writes; Author_DESC
                ''' reads it.
                ''' </summary>
                Public Property VALUE() As String
                    Get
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

                ''' <summary>
                ''' VALUEDB is what Author returns and what its setter compares against before
                ''' writing.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property


#End Region ' Properties

#Region " Methods "


#End Region ' Methods

            End Class ' USERDATZUIDBERRow

#End Region ' Nested Types


        End Class ' USERDATZUIDBERTable

#End Region ' USERDATZUIDBER

#End Region ' BEAR

#Region " BEARRowView "

        Partial Public Class BEARRowView
            Inherits Data.ModelRowView

#Region " Properties "

            ''' <summary>
            ''' Reads and writes through BEAR_BEZEICHNUNGColumn, which CreateColumns bound to the
            ''' table's BEZEICHNUNG column. DisplayName gives System.ComponentModel consumers, such
            ''' as property grids and data-bound controls, the unprefixed table column name as the
            ''' label.
            ''' </summary>
            <System.ComponentModel.DisplayName("BEZEICHNUNG")> _
            Public Property BEAR_BEZEICHNUNG() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BEARView).BEAR_BEZEICHNUNGColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BEARView).BEAR_BEZEICHNUNGColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' DisplayName drops the BEAR_ prefix here too. This date and the other DATUM
            ''' properties pass DateTime as the type argument to Get and Set.
            ''' </summary>
            <System.ComponentModel.DisplayName("DATUMÄN1")> _
            Public Property BEAR_DATUMÄN1() As DateTime
                Get
                    Return Me.Get(Of DateTime)(CType(_container, BEARView).BEAR_DATUMÄN1Column)
                End Get
                Set(ByVal value As DateTime)
                    Me.Set(Of DateTime)(CType(_container, BEARView).BEAR_DATUMÄN1Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("DATUMÄN2")> _
            Public Property BEAR_DATUMÄN2() As DateTime
                Get
                    Return Me.Get(Of DateTime)(CType(_container, BEARView).BEAR_DATUMÄN2Column)
                End Get
                Set(ByVal value As DateTime)
                    Me.Set(Of DateTime)(CType(_container, BEARView).BEAR_DATUMÄN2Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("DATUMÄN3")> _
            Public Property BEAR_DATUMÄN3() As DateTime
                Get
                    Return Me.Get(Of DateTime)(CType(_container, BEARView).BEAR_DATUMÄN3Column)
                End Get
                Set(ByVal value As DateTime)
                    Me.Set(Of DateTime)(CType(_container, BEARView).BEAR_DATUMÄN3Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("DATUMZU")> _
            Public Property BEAR_DATUMZU() As DateTime
                Get
                    Return Me.Get(Of DateTime)(CType(_container, BEARView).BEAR_DATUMZUColumn)
                End Get
                Set(ByVal value As DateTime)
                    Me.Set(Of DateTime)(CType(_container, BEARView).BEAR_DATUMZUColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' MAXIMUM is the only Integer property of the row view, matching the Integer view
            ''' column created in CreateColumns.
            ''' </summary>
            <System.ComponentModel.DisplayName("MAXIMUM")> _
            Public Property BEAR_MAXIMUM() As Integer
                Get
                    Return Me.Get(Of Integer)(CType(_container, BEARView).BEAR_MAXIMUMColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(CType(_container, BEARView).BEAR_MAXIMUMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The row view exposes the primary key for both reading and writing, through the same
            ''' view-column pattern as the other columns.
            ''' </summary>
            <System.ComponentModel.DisplayName("PKEY")> _
            Public Property BEAR_PKEY() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BEARView).BEAR_PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BEARView).BEAR_PKEYColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("USERÄN1")> _
            Public Property BEAR_USERÄN1() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BEARView).BEAR_USERÄN1Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BEARView).BEAR_USERÄN1Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("USERÄN2")> _
            Public Property BEAR_USERÄN2() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BEARView).BEAR_USERÄN2Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BEARView).BEAR_USERÄN2Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("USERÄN3")> _
            Public Property BEAR_USERÄN3() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BEARView).BEAR_USERÄN3Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BEARView).BEAR_USERÄN3Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Like every accessor here, this casts the container to BEARView on each call, so a
            ''' BEARRowView must be created with a BEARView as container, as BEARView.NewRow does.
            ''' </summary>
            <System.ComponentModel.DisplayName("USERZU")> _
            Public Property BEAR_USERZU() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BEARView).BEAR_USERZUColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BEARView).BEAR_USERZUColumn, value)
                End Set
            End Property

#End Region ' Properties


        End Class ' BEARRowView

#End Region ' BEARRowView

    End Class ' BEARView


End Namespace ' PO7DataClassLibrary.BaseTypes.P6.BEAR
