' Defines an in-memory model for K097 records. K097Table holds the columns and rows. Two child
' tables, USERDATAENIDBERTable and USERDATZUIDBERTable, hang off it through relations from its
' PKEY to their REFPKEY. K097View exposes the table's columns under K097_-prefixed names for
' row-view access. Building a K097View from a document first builds a K097Table, whose document
' constructor creates the columns, constructs both child tables and only then creates the
' relations. K097Row keeps LastModifiedBy and Author in one child row per parent, creating that
' row on first access, while K097View wraps each inner row in a K097RowView that reads and writes
' through the view's columns.
Imports ObroFen
Imports ObroFen.Common.CommonFunctions

Namespace BaseTypes.P6.K097

    Partial Public Class K097View
        Inherits Data.Specialized.ModelView

        ''' <summary>
        ''' View-level columns, one per K097Table column, each built in CreateColumns as a
        ''' K097_-prefixed wrapper around the matching table column. They hold Nothing until
        ''' CreateColumns has run, and the read-only properties below only return them.
        ''' </summary>
        Protected _K097_BEZEICHNUNGColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _K097_DATUMÄN1Column As Data.Generic.ModelColumn(Of DateTime, DateTime)
        Protected _K097_DATUMÄN2Column As Data.Generic.ModelColumn(Of DateTime, DateTime)
        Protected _K097_DATUMÄN3Column As Data.Generic.ModelColumn(Of DateTime, DateTime)
        Protected _K097_DATUMZUColumn As Data.Generic.ModelColumn(Of DateTime, DateTime)
        ''' <summary>
        ''' Wraps the table's PKEY column, which is the column flagged IsPKey in K097Table; this
        ''' view column is not given that flag itself.
        ''' </summary>
        Protected _K097_PKEYColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _K097_USERÄN1Column As Data.Generic.ModelColumn(Of String, String)
        Protected _K097_USERÄN2Column As Data.Generic.ModelColumn(Of String, String)
        Protected _K097_USERÄN3Column As Data.Generic.ModelColumn(Of String, String)
        Protected _K097_USERZUColumn As Data.Generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' Builds a new K097Table for the document and delegates to the table constructor, so each
        ''' view made this way gets its own table instance, complete with child tables and
        ''' relations.
        ''' </summary>
        Public Sub New(ByVal document As K097Document)
            MyClass.New(New K097Table(document))
        End Sub

        ''' <summary>
        ''' Wraps an existing table. The name K097 passed to the base must equal the key
        ''' CreateColumns uses to fetch the table from _tables.
        ''' </summary>
        Public Sub New(ByVal mt As K097Table)
            MyBase.New("K097", mt)
        End Sub

        ''' <summary>
        ''' Builds a view reached through a relation from a parent row view; the same K097 name is
        ''' passed so the table lookup in CreateColumns still matches.
        ''' </summary>
        Public Sub New(ByVal parentRow As K097RowView, ByVal relation As Data.ModelRelation)
            MyBase.New("K097", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same as the previous constructor, but starting from a K097Row of the table instead of a
        ''' row view.
        ''' </summary>
        Public Sub New(ByVal parentRow As K097Table.K097Row, ByVal relation As Data.ModelRelation)
            MyBase.New("K097", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Pairs each table column with a view column named K097_ plus the table column name,
        ''' adding them in alphabetical order rather than the table's order. Positions therefore
        ''' differ: PKEY is at index 0 in the table but at index 5 here, after BEZEICHNUNG, the
        ''' three DATUMÄN columns and DATUMZU.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' The lookup key must match the name given to the base constructor, or the table
            ' columns wrapped below cannot be reached.
            Dim tbl As K097Table = _tables.Value("K097")
            ' Each field is assigned before being added, so the typed property and the Columns
            ' collection refer to the same column object.
            _K097_BEZEICHNUNGColumn = New Data.Generic.ModelColumn(Of String, String)("K097_BEZEICHNUNG", tbl.BEZEICHNUNGColumn)
            Columns.Add(_K097_BEZEICHNUNGColumn)
            _K097_DATUMÄN1Column = New Data.Generic.ModelColumn(Of DateTime, DateTime)("K097_DATUMÄN1", tbl.DATUMÄN1Column)
            Columns.Add(_K097_DATUMÄN1Column)
            _K097_DATUMÄN2Column = New Data.Generic.ModelColumn(Of DateTime, DateTime)("K097_DATUMÄN2", tbl.DATUMÄN2Column)
            Columns.Add(_K097_DATUMÄN2Column)
            _K097_DATUMÄN3Column = New Data.Generic.ModelColumn(Of DateTime, DateTime)("K097_DATUMÄN3", tbl.DATUMÄN3Column)
            Columns.Add(_K097_DATUMÄN3Column)
            _K097_DATUMZUColumn = New Data.Generic.ModelColumn(Of DateTime, DateTime)("K097_DATUMZU", tbl.DATUMZUColumn)
            Columns.Add(_K097_DATUMZUColumn)
            ' The key flag stays on the wrapped table column; only that one is marked IsPKey.
            _K097_PKEYColumn = New Data.Generic.ModelColumn(Of String, String)("K097_PKEY", tbl.PKEYColumn)
            Columns.Add(_K097_PKEYColumn)
            _K097_USERÄN1Column = New Data.Generic.ModelColumn(Of String, String)("K097_USERÄN1", tbl.USERÄN1Column)
            Columns.Add(_K097_USERÄN1Column)
            _K097_USERÄN2Column = New Data.Generic.ModelColumn(Of String, String)("K097_USERÄN2", tbl.USERÄN2Column)
            Columns.Add(_K097_USERÄN2Column)
            _K097_USERÄN3Column = New Data.Generic.ModelColumn(Of String, String)("K097_USERÄN3", tbl.USERÄN3Column)
            Columns.Add(_K097_USERÄN3Column)
            _K097_USERZUColumn = New Data.Generic.ModelColumn(Of String, String)("K097_USERZU", tbl.USERZUColumn)
            Columns.Add(_K097_USERZUColumn)
        End Sub

        ''' <summary>
        ''' The read-only column properties return the fields set by CreateColumns. K097RowView
        ''' reads and writes through them, so they must be populated before any row view is used.
        ''' </summary>
        Public ReadOnly Property K097_BEZEICHNUNGColumn As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _K097_BEZEICHNUNGColumn
            End Get
        End Property

        Public ReadOnly Property K097_DATUMÄN1Column As Data.Generic.ModelColumn(Of DateTime, DateTime)
            Get
                Return _K097_DATUMÄN1Column
            End Get
        End Property

        Public ReadOnly Property K097_DATUMÄN2Column As Data.Generic.ModelColumn(Of DateTime, DateTime)
            Get
                Return _K097_DATUMÄN2Column
            End Get
        End Property

        Public ReadOnly Property K097_DATUMÄN3Column As Data.Generic.ModelColumn(Of DateTime, DateTime)
            Get
                Return _K097_DATUMÄN3Column
            End Get
        End Property

        Public ReadOnly Property K097_DATUMZUColumn As Data.Generic.ModelColumn(Of DateTime, DateTime)
            Get
                Return _K097_DATUMZUColumn
            End Get
        End Property

        Public ReadOnly Property K097_PKEYColumn As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _K097_PKEYColumn
            End Get
        End Property

        Public ReadOnly Property K097_USERÄN1Column As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _K097_USERÄN1Column
            End Get
        End Property

        Public ReadOnly Property K097_USERÄN2Column As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _K097_USERÄN2Column
            End Get
        End Property

        Public ReadOnly Property K097_USERÄN3Column As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _K097_USERÄN3Column
            End Get
        End Property

        Public ReadOnly Property K097_USERZUColumn As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _K097_USERZUColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps each inner row in a K097RowView whose _container is this view, which the
        ''' DirectCast calls in K097RowView depend on.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
            Return New K097RowView(Me, innerRow)
        End Function

        ''' <summary>
        ''' Must name the same type that NewRow produces.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(K097RowView)
            End Get
        End Property

#Region " T A B L E "

        ''' <summary>
        ''' Owner-kind table of K097 records. Its document constructor also builds the two child
        ''' tables and links them by PKEY to REFPKEY.
        ''' </summary>
        Public Class K097Table
            Inherits Data.Specialized.ModelTable

            ''' <summary>
            ''' Column fields set once in each constructor. K097Row reaches them by casting its
            ''' container back to K097Table, so they must be assigned before AddColumns runs and
            ''' before any row is used.
            ''' </summary>
            Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly DATUMÄN1Column As Data.Generic.ModelColumn(Of DateTime)
            Public ReadOnly USERÄN1Column As Data.Generic.ModelColumn(Of String)
            Public ReadOnly DATUMÄN2Column As Data.Generic.ModelColumn(Of DateTime)
            Public ReadOnly USERÄN2Column As Data.Generic.ModelColumn(Of String)
            Public ReadOnly DATUMÄN3Column As Data.Generic.ModelColumn(Of DateTime)
            Public ReadOnly USERÄN3Column As Data.Generic.ModelColumn(Of String)
            Public ReadOnly DATUMZUColumn As Data.Generic.ModelColumn(Of DateTime)
            Public ReadOnly USERZUColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly BEZEICHNUNGColumn As Data.Generic.ModelColumn(Of String)

            ''' <summary>
            ''' Constructor without a document: it creates and adds the same ten columns but builds
            ''' no child tables and no relations. Clone uses it as the starting instance it passes
            ''' to InitClone.
            ''' </summary>
            Protected Sub New()
                MyBase.New("K097")
                ' PKEY is the only column in this table flagged IsPKey.
                PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                DATUMÄN1Column = New Data.Generic.ModelColumn(Of DateTime)("DATUMÄN1")
                USERÄN1Column = New Data.Generic.ModelColumn(Of String)("USERÄN1")
                DATUMÄN2Column = New Data.Generic.ModelColumn(Of DateTime)("DATUMÄN2")
                USERÄN2Column = New Data.Generic.ModelColumn(Of String)("USERÄN2")
                DATUMÄN3Column = New Data.Generic.ModelColumn(Of DateTime)("DATUMÄN3")
                USERÄN3Column = New Data.Generic.ModelColumn(Of String)("USERÄN3")
                DATUMZUColumn = New Data.Generic.ModelColumn(Of DateTime)("DATUMZU")
                USERZUColumn = New Data.Generic.ModelColumn(Of String)("USERZU")
                BEZEICHNUNGColumn = New Data.Generic.ModelColumn(Of String)("BEZEICHNUNG")
                ' AddColumns must come after the assignments above, since it adds whatever the
                ' fields hold at that moment. InitClass runs last, once the columns exist.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Document-bound constructor. It creates the columns, then the child tables, then the
            ''' relations, then calls InitClass. The order matters because each relation looks up a
            ''' child column by table name and column name.
            ''' </summary>
            Public Sub New(ByVal document As K097Document)
                MyBase.New("K097", document)
                PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                DATUMÄN1Column = New Data.Generic.ModelColumn(Of DateTime)("DATUMÄN1")
                USERÄN1Column = New Data.Generic.ModelColumn(Of String)("USERÄN1")
                DATUMÄN2Column = New Data.Generic.ModelColumn(Of DateTime)("DATUMÄN2")
                USERÄN2Column = New Data.Generic.ModelColumn(Of String)("USERÄN2")
                DATUMÄN3Column = New Data.Generic.ModelColumn(Of DateTime)("DATUMÄN3")
                USERÄN3Column = New Data.Generic.ModelColumn(Of String)("USERÄN3")
                DATUMZUColumn = New Data.Generic.ModelColumn(Of DateTime)("DATUMZU")
                USERZUColumn = New Data.Generic.ModelColumn(Of String)("USERZU")
                BEZEICHNUNGColumn = New Data.Generic.ModelColumn(Of String)("BEZEICHNUNG")
                AddColumns()
                ' The child tables are built before the relations so that the name lookups in
                ' CreateRelation can find them.
                CreateChildTables()
                ' Links this table's PKEY to REFPKEY in USERDATAENIDBER under the relation name
                ' K097_USERDATAENIDBER; the child-row properties of K097Row match on the same pair
                ' of columns.
                CreateRelation("K097_USERDATAENIDBER",
                        Columns.Column("PKEY"),
                        Column("USERDATAENIDBER", "REFPKEY"), True)
                ' The same link for the USERDATZUIDBER child table, under its own relation name.
                CreateRelation("K097_USERDATZUIDBER",
                        Columns.Column("PKEY"),
                        Column("USERDATZUIDBER", "REFPKEY"), True)
                ' InitClass is called last in both constructors; here that is after the relations
                ' exist.
                InitClass()
            End Sub

            ''' <summary>
            ''' The bare constructor creates no child tables or relations of its own, so anything
            ''' the clone has beyond the ten columns comes from InitClone.
            ''' </summary>
            Public Overrides Function Clone() As Data.ModelTable
                Return InitClone(New K097Table())
            End Function

            ''' <summary>
            ''' Adds the ten column fields in a fixed order, PKEY first. Both constructors use it,
            ''' so their column layouts match.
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
            End Sub

            ''' <summary>
            ''' Each child table receives Me as its parent table through its constructor.
            ''' Overridable, but the document constructor creates relations naming both child tables
            ''' right after this call, so an override still has to produce them.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim c01 = New USERDATAENIDBERTable(Me)
                Dim c02 = New USERDATZUIDBERTable(Me)
            End Sub

            ''' <summary>
            ''' Ignores both the relation and the parent row, and returns a view over this whole
            ''' table through K097View's table constructor.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation,
                                                 ByVal parentRow As Data.ModelRowBase) As Data.ModelView
                Return New K097View(Me)
            End Function

            ''' <summary>
            ''' New K097 rows get initialPrimaryKeyValue as their key, whereas both child tables key
            ''' new rows by their RowIdentifier.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
                result(PrimaryKeyColumn) = initialPrimaryKeyValue
                Return result
            End Function

            ''' <summary>
            ''' Creates a K097Row bound to this table and runs InitRow on it before returning it.
            ''' </summary>
            Public Overrides Function NewRow() As Data.ModelRowBase
                Return InitRow(New K097Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(K097Row)
                End Get
            End Property

            ''' <summary>
            ''' K097 reports the Owner kind, while both child tables report Data.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As Patconstants.EnumTableKind
                Get
                    Return Patconstants.EnumTableKind.Owner
                End Get
            End Property

#Region " R O W "

            ''' <summary>
            ''' Typed row for K097Table. Each property casts _container to K097Table to reach its
            ''' column field, so a K097Row must belong to a K097Table, otherwise DirectCast throws
            ''' InvalidCastException.
            ''' </summary>
            Public Class K097Row
                Inherits Data.ModelRow

                Public Sub New(ByVal table As K097Table)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Child rows store this value in REFPKEY. If PKEY changes after child rows exist,
                ''' the lookups in USERDATAENIDBER_Row and USERDATZUIDBER_Row no longer find them
                ''' and create new ones.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(DirectCast(_container, K097Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, K097Table).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The DATUM properties use the same Get and Set pattern, typed as DateTime against
                ''' the table's DateTime columns.
                ''' </summary>
                Public Property DATUMÄN1 As DateTime
                    Get
                        Return Me.Get(DirectCast(_container, K097Table).DATUMÄN1Column)
                    End Get
                    Set(ByVal value As DateTime)
                        Me.Set(DirectCast(_container, K097Table).DATUMÄN1Column, value)
                    End Set
                End Property

                Public Property USERÄN1 As String
                    Get
                        Return Me.Get(DirectCast(_container, K097Table).USERÄN1Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, K097Table).USERÄN1Column, value)
                    End Set
                End Property

                Public Property DATUMÄN2 As DateTime
                    Get
                        Return Me.Get(DirectCast(_container, K097Table).DATUMÄN2Column)
                    End Get
                    Set(ByVal value As DateTime)
                        Me.Set(DirectCast(_container, K097Table).DATUMÄN2Column, value)
                    End Set
                End Property

                Public Property USERÄN2 As String
                    Get
                        Return Me.Get(DirectCast(_container, K097Table).USERÄN2Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, K097Table).USERÄN2Column, value)
                    End Set
                End Property

                Public Property DATUMÄN3 As DateTime
                    Get
                        Return Me.Get(DirectCast(_container, K097Table).DATUMÄN3Column)
                    End Get
                    Set(ByVal value As DateTime)
                        Me.Set(DirectCast(_container, K097Table).DATUMÄN3Column, value)
                    End Set
                End Property

                Public Property USERÄN3 As String
                    Get
                        Return Me.Get(DirectCast(_container, K097Table).USERÄN3Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, K097Table).USERÄN3Column, value)
                    End Set
                End Property

                Public Property DATUMZU As DateTime
                    Get
                        Return Me.Get(DirectCast(_container, K097Table).DATUMZUColumn)
                    End Get
                    Set(ByVal value As DateTime)
                        Me.Set(DirectCast(_container, K097Table).DATUMZUColumn, value)
                    End Set
                End Property

                Public Property USERZU As String
                    Get
                        Return Me.Get(DirectCast(_container, K097Table).USERZUColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, K097Table).USERZUColumn, value)
                    End Set
                End Property

                Public Property BEZEICHNUNG As String
                    Get
                        Return Me.Get(DirectCast(_container, K097Table).BEZEICHNUNGColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, K097Table).BEZEICHNUNGColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Returns the USERDATAENIDBER child row for this K097 row, creating it when none
                ''' exists. Reading this property can therefore add a row to the child table, and so
                ''' can the getters of LastModifiedBy and LastModifiedBy_DESC that call it.
                ''' </summary>
                Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        ' The child table is fetched by name and assigned to a typed variable, so
                        ' whatever is registered under USERDATAENIDBER must be a
                        ' USERDATAENIDBERTable.
                        Dim ct As USERDATAENIDBERTable =
                            GetSafeChildTableProperties("USERDATAENIDBER")
                        ' An index on REFPKEY lets the child rows of this parent be found by key.
                        Dim idx =
                            ct.IndexContainer.GetIndex(ct.REFPKEYColumn)
                        ' Rows whose REFPKEY equals this row's PKEY. When two or more rows match,
                        ' only the first is returned below, in whatever order the index yields.
                        Dim rows = idx.Rows(PKEY)
                        ' No child row yet: create one, give it a new key, link it to this row and
                        ' add it to the child table.
                        If (rows).Count = 0 Then
                            Dim r As USERDATAENIDBERTable.USERDATAENIDBERRow = ct.NewRow
                            ' Replaces the RowIdentifier that InitRow put into PKEY with a new
                            ' GUID in N format, which is 32 hex digits with no hyphens.
                            r.PKEY = Guid.NewGuid.ToString("N")
                            ' REFPKEY is set before AddRow, so the row enters the table already
                            ' linked to this parent. The other columns keep the values NewRow gave
                            ' them.
                            r.REFPKEY = Me.PKEY
                            ct.AddRow(r)
                            Return r
                        End If
                        Return rows(0)
                    End Get
                End Property

                ''' <summary>
                ''' The value is kept in VALUEDB of the USERDATAENIDBER child row, not in a K097
                ''' column. Both get and set go through USERDATAENIDBER_Row, so either one may
                ''' create that row.
                ''' </summary>
                Public Property LastModifiedBy As String
                    Get
                        Return USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' The child row is fetched once and reused for the comparison and both
                        ' writes, so one lookup or creation serves the whole set.
                        Dim r = USERDATAENIDBER_Row
                        ' Writes only when Compare.String reports that the stored VALUEDB and the
                        ' new value differ. For example, with VALUEDB xyz and new value abc, both
                        ' VALUEDB and VALUE become abc; setting abc again leaves the row
                        ' untouched.
                        If Not Compare.String(r.VALUEDB, value) Then
                            r.VALUEDB = value
                            ' VALUE gets the same text as VALUEDB, so after a set through this
                            ' property LastModifiedBy_DESC returns the value just written. The two
                            ' columns can still differ when other code writes them separately.
                            r.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE rather than VALUEDB from the same child row, and may create that row
                ''' just as the getter above can.
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC As String
                    Get
                        Return USERDATAENIDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same find-or-create logic as USERDATAENIDBER_Row, applied to the USERDATZUIDBER
                ''' child table and matched on its REFPKEY.
                ''' </summary>
                Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        Dim ct As USERDATZUIDBERTable =
                            GetSafeChildTableProperties("USERDATZUIDBER")
                        Dim idx =
                            ct.IndexContainer.GetIndex(ct.REFPKEYColumn)
                        Dim rows = idx.Rows(PKEY)
                        If (rows).Count = 0 Then
                            Dim r As USERDATZUIDBERTable.USERDATZUIDBERRow = ct.NewRow
                            ' A new N-format GUID replaces the RowIdentifier key set by InitRow,
                            ' as in the sibling property.
                            r.PKEY = Guid.NewGuid.ToString("N")
                            ' REFPKEY is set to this row's PKEY before AddRow, so later lookups in
                            ' this getter match the new row.
                            r.REFPKEY = Me.PKEY
                            ct.AddRow(r)
                            Return r
                        End If
                        Return rows(0)
                    End Get
                End Property

                ''' <summary>
                ''' Kept in VALUEDB of the USERDATZUIDBER child row, with the same rule as
                ''' LastModifiedBy: compare first, then write both VALUEDB and VALUE only when the
                ''' value differs.
                ''' </summary>
                Public Property Author As String
                    Get
                        Return USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim r = USERDATZUIDBER_Row
                        If Not Compare.String(r.VALUEDB, value) Then
                            r.VALUEDB = value
                            r.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Returns the child row's VALUE, which Author's setter keeps equal to VALUEDB;
                ''' reading it can also create the child row.
                ''' </summary>
                Public ReadOnly Property Author_DESC As String
                    Get
                        Return USERDATZUIDBER_Row.VALUE
                    End Get
                End Property

            End Class

#End Region ' R O W
        End Class

        ''' <summary>
        ''' Data-kind child table of K097Table. Each row points back to a K097 row through REFPKEY.
        ''' K097Row uses only the PKEY, REFPKEY, VALUE and VALUEDB columns of this table.
        ''' </summary>
        Public Class USERDATAENIDBERTable
            Inherits Data.Specialized.ModelTable

            ''' <summary>
            ''' Column fields set once in each constructor and added in AddColumns order, PKEY
            ''' first; PKEY is the only column flagged IsPKey.
            ''' </summary>
            Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String)
            ''' <summary>
            ''' IDX is the only Integer column here; all the others are strings.
            ''' </summary>
            Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly IDColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDFICColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDQMODEColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDDBColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As Data.Generic.ModelColumn(Of String)

            ''' <summary>
            ''' Parameterless constructor used by Clone; it passes no parent table to the base.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATAENIDBER")
                PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX")
                IDColumn = New Data.Generic.ModelColumn(Of String)("ID")
                IDFICColumn = New Data.Generic.ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New Data.Generic.ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New Data.Generic.ModelColumn(Of String)("IDDB")
                VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Called from K097Table.CreateChildTables with the parent table. The name
            ''' USERDATAENIDBER must match the one the parent's relation and
            ''' GetSafeChildTableProperties use to find this table.
            ''' </summary>
            Public Sub New(parentTable As K097View.K097Table)
                MyBase.New("USERDATAENIDBER", parentTable)
                PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX")
                IDColumn = New Data.Generic.ModelColumn(Of String)("ID")
                IDFICColumn = New Data.Generic.ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New Data.Generic.ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New Data.Generic.ModelColumn(Of String)("IDDB")
                VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The clone starts from the parentless constructor and is finished by InitClone.
            ''' </summary>
            Public Overrides Function Clone() As Data.ModelTable
                Return InitClone(New USERDATAENIDBERTable())
            End Function

            ''' <summary>
            ''' Adds the thirteen columns in a fixed order; both constructors share it, so their
            ''' layouts match.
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
            ''' New child rows get their own RowIdentifier as primary key. USERDATAENIDBER_Row in
            ''' K097Row then overwrites that key with a GUID.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Builds a typed row and runs InitRow on it. USERDATAENIDBER_Row calls AddRow itself
            ''' after filling in PKEY and REFPKEY.
            ''' </summary>
            Public Overrides Function NewRow() As Data.ModelRowBase
                Return InitRow(New USERDATAENIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(USERDATAENIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Reported as Data, unlike the Owner kind of K097Table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As Patconstants.EnumTableKind
                Get
                    Return Patconstants.EnumTableKind.Data
                End Get
            End Property

#Region " R O W "

            ''' <summary>
            ''' Typed row over USERDATAENIDBERTable. Each property casts _container to that table
            ''' type to reach its column field, so the row must belong to such a table.
            ''' </summary>
            Public Class USERDATAENIDBERRow
                Inherits Data.ModelRow

                Public Sub New(ByVal table As USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Holds the PKEY of the parent K097 row; the parent's index lookup is keyed on
                ''' this column.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The only Integer-typed property of the row. The create path in K097Row does not
                ''' set it.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE is what LastModifiedBy_DESC in K097Row returns.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal newValue As String)
                        Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, newValue)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is what the LastModifiedBy getter returns and what its setter compares
                ''' the new value against.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

#End Region ' R O W
        End Class

        ''' <summary>
        ''' Second child table of K097Table, with the same thirteen columns as USERDATAENIDBERTable
        ''' but the name USERDATZUIDBER. K097Row's Author properties read and write its VALUEDB and
        ''' VALUE.
        ''' </summary>
        Public Class USERDATZUIDBERTable
            Inherits Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly IDColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDFICColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDQMODEColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDDBColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As Data.Generic.ModelColumn(Of String)

            ''' <summary>
            ''' Parentless constructor for Clone, matching the one in USERDATAENIDBERTable.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATZUIDBER")
                PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX")
                IDColumn = New Data.Generic.ModelColumn(Of String)("ID")
                IDFICColumn = New Data.Generic.ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New Data.Generic.ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New Data.Generic.ModelColumn(Of String)("IDDB")
                VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Called from K097Table.CreateChildTables. The table name must match the relation
            ''' K097_USERDATZUIDBER and the lookup in USERDATZUIDBER_Row.
            ''' </summary>
            Public Sub New(parentTable As K097View.K097Table)
                MyBase.New("USERDATZUIDBER", parentTable)
                PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX")
                IDColumn = New Data.Generic.ModelColumn(Of String)("ID")
                IDFICColumn = New Data.Generic.ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New Data.Generic.ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New Data.Generic.ModelColumn(Of String)("IDDB")
                VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The clone starts from the parentless constructor and is finished by InitClone.
            ''' </summary>
            Public Overrides Function Clone() As Data.ModelTable
                Return InitClone(New USERDATZUIDBERTable())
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
            ''' Keys new rows by their RowIdentifier; USERDATZUIDBER_Row replaces that key with a
            ''' GUID before adding the row.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As Data.ModelRowBase
                Return InitRow(New USERDATZUIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(USERDATZUIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Reported as Data, like the other child table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As Patconstants.EnumTableKind
                Get
                    Return Patconstants.EnumTableKind.Data
                End Get
            End Property

#Region " R O W "

            ''' <summary>
            ''' Typed row over USERDATZUIDBERTable, using the same cast-to-container pattern as
            ''' USERDATAENIDBERRow.
            ''' </summary>
            Public Class USERDATZUIDBERRow
                Inherits Data.ModelRow

                Public Sub New(ByVal table As USERDATZUIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Holds the PKEY of the parent K097 row and is the key of the index that
                ''' USERDATZUIDBER_Row searches.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE is what Author_DESC in K097Row returns.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal newValue As String)
                        Me.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, newValue)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is what the Author getter returns and what its setter compares against.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

#End Region ' R O W
        End Class

#End Region ' T A B L E

#Region " R O W V I E W "

        Partial Public Class K097RowView
            Inherits Data.ModelRowView

            ''' <summary>
            ''' Row-view properties go through K097View's K097_ columns by casting _container to
            ''' K097View, so a K097RowView works only inside a K097View. DisplayName shows the
            ''' unprefixed table column name. LastModifiedBy and Author from K097Row are not exposed
            ''' on the row view.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("BEZEICHNUNG")>
            Public Property K097_BEZEICHNUNG As String
                Get
                    Return Me.Get(DirectCast(_container, K097View).K097_BEZEICHNUNGColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, K097View).K097_BEZEICHNUNGColumn, value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayName("DATUMÄN1")>
            Public Property K097_DATUMÄN1 As DateTime
                Get
                    Return Me.Get(DirectCast(_container, K097View).K097_DATUMÄN1Column)
                End Get
                Set(ByVal value As DateTime)
                    Me.Set(DirectCast(_container, K097View).K097_DATUMÄN1Column, value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayName("DATUMÄN2")>
            Public Property K097_DATUMÄN2 As DateTime
                Get
                    Return Me.Get(DirectCast(_container, K097View).K097_DATUMÄN2Column)
                End Get
                Set(ByVal value As DateTime)
                    Me.Set(DirectCast(_container, K097View).K097_DATUMÄN2Column, value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayName("DATUMÄN3")>
            Public Property K097_DATUMÄN3 As DateTime
                Get
                    Return Me.Get(DirectCast(_container, K097View).K097_DATUMÄN3Column)
                End Get
                Set(ByVal value As DateTime)
                    Me.Set(DirectCast(_container, K097View).K097_DATUMÄN3Column, value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayName("DATUMZU")>
            Public Property K097_DATUMZU As DateTime
                Get
                    Return Me.Get(DirectCast(_container, K097View).K097_DATUMZUColumn)
                End Get
                Set(ByVal value As DateTime)
                    Me.Set(DirectCast(_container, K097View).K097_DATUMZUColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Goes through the view wrapper of the table's PKEY column, which is the value child
            ''' rows are matched on through REFPKEY.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("PKEY")>
            Public Property K097_PKEY As String
                Get
                    Return Me.Get(DirectCast(_container, K097View).K097_PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, K097View).K097_PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The USERÄN and USERZU properties are plain string columns of K097 and are kept apart
            ''' from the child-table values behind K097Row.LastModifiedBy and Author.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("USERÄN1")>
            Public Property K097_USERÄN1 As String
                Get
                    Return Me.Get(DirectCast(_container, K097View).K097_USERÄN1Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, K097View).K097_USERÄN1Column, value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayName("USERÄN2")>
            Public Property K097_USERÄN2 As String
                Get
                    Return Me.Get(DirectCast(_container, K097View).K097_USERÄN2Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, K097View).K097_USERÄN2Column, value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayName("USERÄN3")>
            Public Property K097_USERÄN3 As String
                Get
                    Return Me.Get(DirectCast(_container, K097View).K097_USERÄN3Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, K097View).K097_USERÄN3Column, value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayName("USERZU")>
            Public Property K097_USERZU As String
                Get
                    Return Me.Get(DirectCast(_container, K097View).K097_USERZUColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, K097View).K097_USERZUColumn, value)
                End Set
            End Property

        End Class

#End Region ' R O W V I E W
    End Class

End Namespace
