' Defines a typed K111 record model on the ObroFen.Data framework. K111Table stores ten columns
' keyed by PKEY. Two child tables, USERDATAENIDBERTable and USERDATZUIDBERTable, hold rows that
' point back to a K111 row through REFPKEY. K111View wraps a K111Table and exposes its columns
' again under K111_-prefixed names, and K111RowView reads and writes row values through those view
' columns. A K111Table built from a document creates both child tables and the two PKEY-to-REFPKEY
' relations, while the parameterless constructors, which Clone uses, create only columns. On
' K111Row, LastModifiedBy and Author go through one child row per parent and create that row on
' first access.
Imports PatConstants
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.K111
Partial Public Class K111View
    Inherits Global.ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' These ten protected fields hold the view-level columns. Each is assigned only in
    ''' CreateColumns, so a field and its public property return Nothing until that override has
    ''' run.
    ''' </summary>
    Protected _K111_BEZEICHNUNGColumn As ModelColumn(Of String, String)
    Protected _K111_DATUMÄN1Column As ModelColumn(Of Date, Date)
    Protected _K111_DATUMÄN2Column As ModelColumn(Of Date, Date)
    Protected _K111_DATUMÄN3Column As ModelColumn(Of Date, Date)
    Protected _K111_DATUMZUColumn As ModelColumn(Of Date, Date)
    Protected _K111_PKEYColumn As ModelColumn(Of String, String)
    Protected _K111_USERÄN1Column As ModelColumn(Of String, String)
    Protected _K111_USERÄN2Column As ModelColumn(Of String, String)
    Protected _K111_USERÄN3Column As ModelColumn(Of String, String)
    Protected _K111_USERZUColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds a new K111Table through its document constructor, which also creates both child
    ''' tables and both relations, then passes that table to the next constructor.
    ''' </summary>
    Public Sub New(ByVal document As K111Document)
        Me.New(New K111Table(document))
    End Sub

    ''' <summary>
    ''' The name "K111" passed here is the key CreateColumns uses to read the table back from
    ''' _tables. The two strings must stay equal or the lookup there fails.
    ''' </summary>
    Public Sub New(ByVal mt As K111Table)
        MyBase.New("K111", mt)
    End Sub

    ''' <summary>
    ''' Builds the view under a parent row view, joined through the given relation. The view name is
    ''' still "K111", so CreateColumns finds the table under the same key.
    ''' </summary>
    Public Sub New(ByVal parentRow As K111RowView, ByVal relation As ModelRelation)
        MyBase.New("K111", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the previous constructor, except the parent is the underlying K111Row rather than
    ''' its row view.
    ''' </summary>
    Public Sub New(ByVal parentRow As K111Table.K111Row, ByVal relation As ModelRelation)
        MyBase.New("K111", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Builds one typed view column for each of the ten table columns. Each is named with a "K111_"
    ''' prefix, bound to the table column it wraps, and added to the view's Columns in alphabetical
    ''' order. That order differs from the one K111Table.AddColumns gives the table.
    ''' </summary>
    Protected Overrides Sub CreateColumns()

        ' DirectCast throws InvalidCastException if the entry stored under "K111" is not a
        ' K111Table. All ten view columns below take their source column from this single table.
        Dim d As K111Table = DirectCast(_tables.Value("K111"), K111Table)

        ' The table's generic column is cast up to the non-generic ModelColumn for the
        ' constructor. The view column's name is "K111_BEZEICHNUNG", while K111RowView shows the
        ' plain "BEZEICHNUNG" through DisplayName.
        _K111_BEZEICHNUNGColumn = New ModelColumn(Of String _
                                                                  , String)("K111_BEZEICHNUNG" _
                                                                              , DirectCast(d.BEZEICHNUNGColumn _
                                                                                           , ModelColumn))
        ' Each Columns.Add follows the assignment of its field, so the field and the view's
        ' collection hold the same column instance.
        Columns.Add(_K111_BEZEICHNUNGColumn)

        _K111_DATUMÄN1Column = New ModelColumn(Of Date _
                                                                  , Date)("K111_DATUMÄN1" _
                                                                              , DirectCast(d.DATUMÄN1Column _
                                                                                           , ModelColumn))
        Columns.Add(_K111_DATUMÄN1Column)

        _K111_DATUMÄN2Column = New ModelColumn(Of Date _
                                                                  , Date)("K111_DATUMÄN2" _
                                                                              , DirectCast(d.DATUMÄN2Column _
                                                                                           , ModelColumn))
        Columns.Add(_K111_DATUMÄN2Column)

        _K111_DATUMÄN3Column = New ModelColumn(Of Date _
                                                                  , Date)("K111_DATUMÄN3" _
                                                                              , DirectCast(d.DATUMÄN3Column _
                                                                                           , ModelColumn))
        Columns.Add(_K111_DATUMÄN3Column)

        _K111_DATUMZUColumn = New ModelColumn(Of Date _
                                                                  , Date)("K111_DATUMZU" _
                                                                              , DirectCast(d.DATUMZUColumn _
                                                                                           , ModelColumn))
        Columns.Add(_K111_DATUMZUColumn)

        ' K111_PKEY wraps the table's PKEYColumn, which is the only source column here flagged
        ' IsPKey.
        _K111_PKEYColumn = New ModelColumn(Of String _
                                                                  , String)("K111_PKEY" _
                                                                              , DirectCast(d.PKEYColumn _
                                                                                           , ModelColumn))
        Columns.Add(_K111_PKEYColumn)

        _K111_USERÄN1Column = New ModelColumn(Of String _
                                                                  , String)("K111_USERÄN1" _
                                                                              , DirectCast(d.USERÄN1Column _
                                                                                           , ModelColumn))
        Columns.Add(_K111_USERÄN1Column)

        _K111_USERÄN2Column = New ModelColumn(Of String _
                                                                  , String)("K111_USERÄN2" _
                                                                              , DirectCast(d.USERÄN2Column _
                                                                                           , ModelColumn))
        Columns.Add(_K111_USERÄN2Column)

        _K111_USERÄN3Column = New ModelColumn(Of String _
                                                                  , String)("K111_USERÄN3" _
                                                                              , DirectCast(d.USERÄN3Column _
                                                                                           , ModelColumn))
        Columns.Add(_K111_USERÄN3Column)

        _K111_USERZUColumn = New ModelColumn(Of String _
                                                                  , String)("K111_USERZU" _
                                                                              , DirectCast(d.USERZUColumn _
                                                                                           , ModelColumn))
        ' USERZU is added last, so the view's Columns ends with K111_USERZU while the table's own
        ' column list ends with BEZEICHNUNG.
        Columns.Add(_K111_USERZUColumn)

    End Sub

    ''' <summary>
    ''' These read-only accessors return the view columns built in CreateColumns. Every property of
    ''' K111RowView passes one of them to [Get] or [Set].
    ''' </summary>
    Public ReadOnly Property K111_BEZEICHNUNGColumn As ModelColumn(Of String, String)
        Get
            Return _K111_BEZEICHNUNGColumn
        End Get
    End Property

    Public ReadOnly Property K111_DATUMÄN1Column As ModelColumn(Of Date, Date)
        Get
            Return _K111_DATUMÄN1Column
        End Get
    End Property

    Public ReadOnly Property K111_DATUMÄN2Column As ModelColumn(Of Date, Date)
        Get
            Return _K111_DATUMÄN2Column
        End Get
    End Property

    Public ReadOnly Property K111_DATUMÄN3Column As ModelColumn(Of Date, Date)
        Get
            Return _K111_DATUMÄN3Column
        End Get
    End Property

    Public ReadOnly Property K111_DATUMZUColumn As ModelColumn(Of Date, Date)
        Get
            Return _K111_DATUMZUColumn
        End Get
    End Property

    ''' <summary>
    ''' The key column's wrapper is exposed like any other column. Writing through it changes the
    ''' PKEY that K111Row's child-row getters search REFPKEY for.
    ''' </summary>
    Public ReadOnly Property K111_PKEYColumn As ModelColumn(Of String, String)
        Get
            Return _K111_PKEYColumn
        End Get
    End Property

    Public ReadOnly Property K111_USERÄN1Column As ModelColumn(Of String, String)
        Get
            Return _K111_USERÄN1Column
        End Get
    End Property

    Public ReadOnly Property K111_USERÄN2Column As ModelColumn(Of String, String)
        Get
            Return _K111_USERÄN2Column
        End Get
    End Property

    Public ReadOnly Property K111_USERÄN3Column As ModelColumn(Of String, String)
        Get
            Return _K111_USERÄN3Column
        End Get
    End Property

    Public ReadOnly Property K111_USERZUColumn As ModelColumn(Of String, String)
        Get
            Return _K111_USERZUColumn
        End Get
    End Property

    ''' <summary>
    ''' Wraps each underlying row in a K111RowView tied to this view. The DirectCast throws if the
    ''' inner row is not a K111Row, so this view works only over K111Table rows.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New K111RowView(Me, DirectCast(innerRow, K111Table.K111Row))
    End Function

    ''' <summary>
    ''' Reports K111RowView, the type NewRow actually creates, so anything that reads RowType sees
    ''' the same class it receives.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(K111RowView)
        End Get
    End Property

    ''' <summary>
    ''' K111Table stores the data and holds its columns as ReadOnly instance fields. Because those
    ''' field initializers run for each instance, every table, including each clone, gets its own
    ''' set of column objects.
    ''' </summary>
    Public Class K111Table
        Inherits Global.ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' PKEY is the only column flagged IsPKey. InitRow gives it its initial value, and both
        ''' child tables relate their REFPKEY column to it.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY" _
                                             , DirectCast(Nothing, String)) With {.IsPKey = True}
        Public ReadOnly DATUMÄN1Column As New ModelColumn(Of Date)("DATUMÄN1" _
                                             , Nothing)
        Public ReadOnly USERÄN1Column As New ModelColumn(Of String)("USERÄN1" _
                                             , DirectCast(Nothing, String))
        Public ReadOnly DATUMÄN2Column As New ModelColumn(Of Date)("DATUMÄN2" _
                                             , Nothing)
        Public ReadOnly USERÄN2Column As New ModelColumn(Of String)("USERÄN2" _
                                             , DirectCast(Nothing, String))
        Public ReadOnly DATUMÄN3Column As New ModelColumn(Of Date)("DATUMÄN3" _
                                             , Nothing)
        Public ReadOnly USERÄN3Column As New ModelColumn(Of String)("USERÄN3" _
                                             , DirectCast(Nothing, String))
        Public ReadOnly DATUMZUColumn As New ModelColumn(Of Date)("DATUMZU" _
                                             , Nothing)
        Public ReadOnly USERZUColumn As New ModelColumn(Of String)("USERZU" _
                                             , DirectCast(Nothing, String))
        Public ReadOnly BEZEICHNUNGColumn As New ModelColumn(Of String)("BEZEICHNUNG" _
                                             , DirectCast(Nothing, String))

        ''' <summary>
        ''' The parameterless constructor creates columns and runs InitClass only, with no document,
        ''' child tables or relations. Clone calls it and passes the result to InitClone.
        ''' </summary>
        Protected Sub New()
            MyBase.New("K111")

            ' ModelColumnsCreate

            AddColumns()

            InitClass()
        End Sub

        ''' <summary>
        ''' The order of steps matters. Columns are added first, then the child tables, then the
        ''' relations. Each relation names a child table and its REFPKEY column by string, and those
        ''' tables exist only after CreateChildTables.
        ''' </summary>
        Public Sub New(ByVal document As K111Document)
            MyBase.New("K111", document)

            ' ModelColumnsCreate

            AddColumns()
            CreateChildTables()

            ' ModelRelationsCreate

            CreateRelation("K111_USERDATAENIDBER", Columns.Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)
            ' Same link to "USERDATZUIDBER". These table names must match the strings K111Row
            ' passes to GetSafeChildTableProperties, or the relation and the row getters would
            ' refer to different tables.
            CreateRelation("K111_USERDATZUIDBER", Columns.Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)

            ' InitClass runs last in both constructors, after the columns and, here, the relations
            ' are in place.
            InitClass()
        End Sub

        ''' <summary>
        ''' Starts from the parameterless constructor, so the new instance has its own columns but
        ''' no child tables or relations before InitClone runs on it.
        ''' </summary>
        Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
            Return MyBase.InitClone(New K111Table)
        End Function

        ''' <summary>
        ''' The order of these Add calls fixes the table's column order: PKEY first, then the three
        ''' DATUMÄN/USERÄN pairs, then DATUMZU and USERZU, and BEZEICHNUNG last.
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
        ''' Overridable, so a subclass can change which child tables get built. The two locals are
        ''' never read, so the only effect is constructing each child table with Me as its parent.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()

            ' ModelColumnsCreateChildTables
            Dim ChildTable_USERDATAENIDBER As New K111View.USERDATAENIDBERTable(Me)
            Dim ChildTable_USERDATZUIDBER As New K111View.USERDATZUIDBERTable(Me)
        End Sub

        ''' <summary>
        ''' None marks K111Table as a top-level table. Both child tables return Child.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.None
            End Get
        End Property

        ''' <summary>
        ''' Ignores both arguments and always returns a view over this whole table through the table
        ''' constructor. It never builds a view scoped to a parent row.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
            Return New K111View(Me)
        End Function

        ''' <summary>
        ''' Sets only the primary key, using the inherited initialPrimaryKeyValue. Every other
        ''' column keeps the default it was declared with. The child tables set their key from
        ''' RowIdentifier instead.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow

            ' ModelColumnsSetInitialValues

            result.Item(PrimaryKeyColumn) = initialPrimaryKeyValue

            Return result
        End Function

        ''' <summary>
        ''' Creates and initializes a K111Row but does not add it to the table. The caller must add
        ''' it, as the child-row getters do with AddRow for their own tables.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Dim result As New K111Row(Me)

            InitRow(result)
            Return result
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(K111Row)
            End Get
        End Property

        ''' <summary>
        ''' A typed row over K111Table. Every property casts _container to K111Table, so any access
        ''' throws InvalidCastException if the row's container is some other table type.
        ''' </summary>
        Public Class K111Row
            Inherits Global.ObroFen.Data.ModelRow

            Public Sub New(ByVal table As K111Table)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' PKEY is the value that USERDATAENIDBER_Row and USERDATZUIDBER_Row look up in the
            ''' child REFPKEY index, and the value they copy into any child row they create.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return [Get](DirectCast(_container, K111Table).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, K111Table).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The column properties are plain pass-throughs. Each hands the matching K111Table
            ''' column field to [Get] or [Set], so renaming a column field means updating its
            ''' property here too.
            ''' </summary>
            Public Property DATUMÄN1 As Date
                Get
                    Return [Get](DirectCast(_container, K111Table).DATUMÄN1Column)
                End Get
                Set(ByVal value As Date)
                    [Set](DirectCast(_container, K111Table).DATUMÄN1Column, value)
                End Set
            End Property

            Public Property USERÄN1 As String
                Get
                    Return [Get](DirectCast(_container, K111Table).USERÄN1Column)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, K111Table).USERÄN1Column, value)
                End Set
            End Property

            Public Property DATUMÄN2 As Date
                Get
                    Return [Get](DirectCast(_container, K111Table).DATUMÄN2Column)
                End Get
                Set(ByVal value As Date)
                    [Set](DirectCast(_container, K111Table).DATUMÄN2Column, value)
                End Set
            End Property

            Public Property USERÄN2 As String
                Get
                    Return [Get](DirectCast(_container, K111Table).USERÄN2Column)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, K111Table).USERÄN2Column, value)
                End Set
            End Property

            Public Property DATUMÄN3 As Date
                Get
                    Return [Get](DirectCast(_container, K111Table).DATUMÄN3Column)
                End Get
                Set(ByVal value As Date)
                    [Set](DirectCast(_container, K111Table).DATUMÄN3Column, value)
                End Set
            End Property

            Public Property USERÄN3 As String
                Get
                    Return [Get](DirectCast(_container, K111Table).USERÄN3Column)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, K111Table).USERÄN3Column, value)
                End Set
            End Property

            Public Property DATUMZU As Date
                Get
                    Return [Get](DirectCast(_container, K111Table).DATUMZUColumn)
                End Get
                Set(ByVal value As Date)
                    [Set](DirectCast(_container, K111Table).DATUMZUColumn, value)
                End Set
            End Property

            Public Property USERZU As String
                Get
                    Return [Get](DirectCast(_container, K111Table).USERZUColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, K111Table).USERZUColumn, value)
                End Set
            End Property

            Public Property BEZEICHNUNG As String
                Get
                    Return [Get](DirectCast(_container, K111Table).BEZEICHNUNGColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, K111Table).BEZEICHNUNGColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Get-or-create. It returns the first USERDATAENIDBER row whose REFPKEY equals this
            ''' row's PKEY, or creates, links and adds one. Example: for a row with PKEY "A" and no
            ''' match, the first read adds a child row with REFPKEY "A" and a new GUID key. Later
            ''' reads look up "A" again.
            ''' </summary>
            Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
                Get
                    ' ModelColumnsRowCreateChildFunc
                    Dim result As USERDATAENIDBERTable.USERDATAENIDBERRow
                    ' Finds the child table by the string "USERDATAENIDBER", the same name the
                    ' child table passes to its base constructor, and casts it to the typed table.
                    Dim _tb As USERDATAENIDBERTable = DirectCast(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)

                    ' Uses the index on the child's REFPKEY column to get every child row whose
                    ' REFPKEY equals this row's current PKEY.
                    Dim nestedRows As ModelRowCollection = _tb.IndexContainer.GetIndex(_tb.REFPKEYColumn).Rows(PKEY)

                    ' When several rows match, only nestedRows(0) is used and the others are left
                    ' as they are. With no match, a new row is built instead.
                    If nestedRows.Count <> 0 Then
                        result = CType(nestedRows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                    Else
                        ' NewRow has already run InitRow, which set the child's PKEY to its
                        ' RowIdentifier. The next line replaces that value.
                        result = CType(_tb.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
                        ' ToString("N") gives 32 hexadecimal digits with no hyphens or braces, so
                        ' each created child row gets a fresh key string.
                        result.PKEY = Guid.NewGuid().ToString("N")
                        result.REFPKEY = PKEY
                        ' The new row is added to the child table. A first read of this property
                        ' therefore changes the child table, even when the caller only wanted the
                        ' value.
                        _tb.AddRow(result)
                    End If
                    Return result
                End Get
            End Property

            ' ModelPropertiesRows
            Public Property LastModifiedBy As String
                Get
                    ' Goes through USERDATAENIDBER_Row, so even a read creates the child row when
                    ' none exists yet. It returns VALUEDB, whereas LastModifiedBy_DESC returns
                    ' VALUE.
                    Return USERDATAENIDBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)

                    ' With evaluates USERDATAENIDBER_Row once, so the comparison and both writes
                    ' act on the same child row after a single lookup or creation.
                    With USERDATAENIDBER_Row

                        ' Writes only when CommonFunctions.Compare.String does not report the
                        ' stored VALUEDB and the new value as matching. Otherwise neither field is
                        ' touched.
                        If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            ' VALUE gets the same raw value as VALUEDB. Right after a set,
                            ' LastModifiedBy and LastModifiedBy_DESC agree, until something writes
                            ' VALUE on its own.
                            .VALUE = value
                        End If

                    End With

                End Set
            End Property

            ''' <summary>
            ''' Returns the child row's VALUE, the second field the setter keeps in step. Like the
            ''' main property, it creates the child row if it does not exist.
            ''' </summary>
            Public ReadOnly Property LastModifiedBy_DESC As String
                Get
                    Return USERDATAENIDBER_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' The same get-or-create logic as USERDATAENIDBER_Row, but against the
            ''' "USERDATZUIDBER" table. The first matching row wins, otherwise a new row gets a GUID
            ''' key and REFPKEY set to PKEY.
            ''' </summary>
            Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
                Get
                    ' ModelColumnsRowCreateChildFunc
                    Dim result As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Dim _tb As USERDATZUIDBERTable = DirectCast(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)

                    ' Matches on this row's current PKEY, so after PKEY changes, a child row
                    ' stored under the old key is no longer found here.
                    Dim nestedRows As ModelRowCollection = _tb.IndexContainer.GetIndex(_tb.REFPKEYColumn).Rows(PKEY)

                    If nestedRows.Count <> 0 Then
                        result = CType(nestedRows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                    Else
                        result = CType(_tb.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
                        ' Replaces the RowIdentifier key that InitRow set with a 32-digit
                        ' hexadecimal GUID string, as in the other getter.
                        result.PKEY = Guid.NewGuid().ToString("N")
                        result.REFPKEY = PKEY
                        ' Adds the new child row, so reading Author or Author_DESC changes the
                        ' USERDATZUIDBER table the first time.
                        _tb.AddRow(result)
                    End If
                    Return result
                End Get
            End Property

            ' ModelPropertiesRows
            Public Property Author As String
                Get
                    ' Reads VALUEDB of the USERDATZUIDBER child row, and creates that row first if
                    ' it is absent.
                    Return USERDATZUIDBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)

                    ' With evaluates USERDATZUIDBER_Row once, so one child row receives both
                    ' writes.
                    With USERDATZUIDBER_Row

                        ' The same guard as LastModifiedBy. If Compare.String reports a match,
                        ' neither field is written.
                        If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            ' Keeps VALUE equal to the raw value, so Author_DESC matches Author
                            ' after a set.
                            .VALUE = value
                        End If

                    End With

                End Set
            End Property

            ''' <summary>
            ''' Returns VALUE from the USERDATZUIDBER child row. Reading it can create that row.
            ''' </summary>
            Public ReadOnly Property Author_DESC As String
                Get
                    Return USERDATZUIDBER_Row.VALUE
                End Get
            End Property
        End Class

    End Class

    ''' <summary>
    ''' Child table nested in K111View, next to K111Table rather than inside it. Its thirteen
    ''' columns hold per-parent values, and K111Row reads and writes only VALUEDB and VALUE through
    ''' LastModifiedBy.
    ''' </summary>
    Public Class USERDATAENIDBERTable
        Inherits Global.ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' The child row's own key. InitRow sets it to RowIdentifier, and K111Row's getter replaces
        ''' it with a GUID string when it creates the row.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY" _
                                             , DirectCast(Nothing, String)) With {.IsPKey = True}
        ''' <summary>
        ''' REFPKEY holds the parent K111 row's PKEY. K111Row finds its child row through an index
        ''' on this column, and the relation created in K111Table links it to PKEY.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY" _
                                             , DirectCast(Nothing, String))
        ''' <summary>
        ''' IDX is the only non-string column here, with a default of 0.
        ''' </summary>
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX" _
                                             , 0)
        Public ReadOnly IDColumn As New ModelColumn(Of String)("ID" _
                                             , DirectCast(Nothing, String))
        Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC" _
                                             , DirectCast(Nothing, String))
        Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE" _
                                             , DirectCast(Nothing, String))
        Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM" _
                                             , DirectCast(Nothing, String))
        Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB" _
                                             , DirectCast(Nothing, String))
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE" _
                                             , DirectCast(Nothing, String))
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC" _
                                             , DirectCast(Nothing, String))
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE" _
                                             , DirectCast(Nothing, String))
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM" _
                                             , DirectCast(Nothing, String))
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB" _
                                             , DirectCast(Nothing, String))

        ''' <summary>
        ''' Parameterless constructor with no parent table. Clone uses it, so a clone starts
        ''' unattached until InitClone runs.
        ''' </summary>
        Protected Sub New()
            MyBase.New("USERDATAENIDBER")

            ' ModelColumnsCreate

            AddColumns()

            InitClass()
        End Sub

        ''' <summary>
        ''' Attaches the table to its parent K111Table under the name "USERDATAENIDBER".
        ''' K111Table.CreateChildTables calls this constructor.
        ''' </summary>
        Public Sub New(ByVal parentTable As K111Table)
            MyBase.New("USERDATAENIDBER", parentTable)

            ' ModelColumnsCreate

            AddColumns()

            InitClass()
        End Sub

        ''' <summary>
        ''' Builds the clone from the parameterless constructor, giving it its own column objects,
        ''' and lets InitClone fill it in.
        ''' </summary>
        Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
            Return MyBase.InitClone(New USERDATAENIDBERTable)
        End Function

        ''' <summary>
        ''' The order of these Add calls fixes the column order: key, parent reference, IDX, then
        ''' the ID group and the VALUE group.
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
        ''' Sets the key from the row's own RowIdentifier, unlike K111Table, which uses
        ''' initialPrimaryKeyValue.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
            ' ModelColumnsSetInitialValues
            result.Item(PrimaryKeyColumn) = result.RowIdentifier

            Return result
        End Function

        ''' <summary>
        ''' Creates and initializes a row without adding it. K111Row.USERDATAENIDBER_Row calls
        ''' AddRow itself after setting PKEY and REFPKEY.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Dim result As New USERDATAENIDBERRow(Me)

            InitRow(result)
            Return result
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(USERDATAENIDBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Child marks this table as subordinate to K111Table, which returns None.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.Child
            End Get
        End Property

        ''' <summary>
        ''' Typed row for this table. Each property casts _container to USERDATAENIDBERTable, so a
        ''' row held by another table type throws on access.
        ''' </summary>
        Public Class USERDATAENIDBERRow
            Inherits Global.ObroFen.Data.ModelRow

            Public Sub New(ByVal table As USERDATAENIDBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Set when K111Row creates the row, to the parent's PKEY at that moment.
            ''' </summary>
            Public Property REFPKEY As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property ID As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
                End Set
            End Property

            Public Property IDFIC As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property IDDB As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE is the field LastModifiedBy_DESC returns. The LastModifiedBy setter writes it
            ''' together with VALUEDB.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB is the field LastModifiedBy returns and compares against before writing.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

    ''' <summary>
    ''' Has the same thirteen-column layout as USERDATAENIDBERTable but is a separate class. A
    ''' change to one has to be repeated in the other to keep LastModifiedBy and Author alike.
    ''' </summary>
    Public Class USERDATZUIDBERTable
        Inherits Global.ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY" _
                                             , DirectCast(Nothing, String)) With {.IsPKey = True}
        ''' <summary>
        ''' REFPKEY holds the parent's PKEY. K111Row.USERDATZUIDBER_Row searches an index on this
        ''' column.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY" _
                                             , DirectCast(Nothing, String))
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX" _
                                             , 0)
        Public ReadOnly IDColumn As New ModelColumn(Of String)("ID" _
                                             , DirectCast(Nothing, String))
        Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC" _
                                             , DirectCast(Nothing, String))
        Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE" _
                                             , DirectCast(Nothing, String))
        Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM" _
                                             , DirectCast(Nothing, String))
        Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB" _
                                             , DirectCast(Nothing, String))
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE" _
                                             , DirectCast(Nothing, String))
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC" _
                                             , DirectCast(Nothing, String))
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE" _
                                             , DirectCast(Nothing, String))
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM" _
                                             , DirectCast(Nothing, String))
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB" _
                                             , DirectCast(Nothing, String))

        Protected Sub New()
            MyBase.New("USERDATZUIDBER")

            ' ModelColumnsCreate

            AddColumns()

            InitClass()
        End Sub

        ''' <summary>
        ''' Attaches to the parent K111Table under the name "USERDATZUIDBER", the name used by both
        ''' the relation and K111Row's lookup.
        ''' </summary>
        Public Sub New(ByVal parentTable As K111Table)
            MyBase.New("USERDATZUIDBER", parentTable)

            ' ModelColumnsCreate

            AddColumns()

            InitClass()
        End Sub

        ''' <summary>
        ''' Clone starts from the parameterless constructor, which has no parent table.
        ''' </summary>
        Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
            Return MyBase.InitClone(New USERDATZUIDBERTable)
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
        ''' Initializes the key from RowIdentifier. K111Row's getter overwrites it with a GUID when
        ''' it creates the row.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
            ' ModelColumnsSetInitialValues
            result.Item(PrimaryKeyColumn) = result.RowIdentifier

            Return result
        End Function

        ''' <summary>
        ''' Returns an initialized row that is not yet in the table. The caller adds it.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Dim result As New USERDATZUIDBERRow(Me)

            InitRow(result)
            Return result
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(USERDATZUIDBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                ' Child, matching the other child table.
                Return enumTableKind.Child
            End Get
        End Property

        ''' <summary>
        ''' Typed row for USERDATZUIDBER. Its accessors cast _container to USERDATZUIDBERTable.
        ''' </summary>
        Public Class USERDATZUIDBERRow
            Inherits Global.ObroFen.Data.ModelRow

            Public Sub New(ByVal table As USERDATZUIDBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property ID As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
                End Set
            End Property

            Public Property IDFIC As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property IDDB As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE is read by Author_DESC and written by the Author setter.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB is read by Author and compared by its setter before any write.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

    Partial Public Class K111RowView
        Inherits ModelRowView

        ''' <summary>
        ''' DisplayName gives System.ComponentModel consumers, such as property grids and data
        ''' binding, the unprefixed column name, while the property keeps the view column's K111_
        ''' prefix. Each getter and setter casts _container to K111View.
        ''' </summary>
        <System.ComponentModel.DisplayName("BEZEICHNUNG")>
        Public Property K111_BEZEICHNUNG As String
            Get
                Return [Get](DirectCast(_container, K111View).K111_BEZEICHNUNGColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, K111View).K111_BEZEICHNUNGColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("DATUMÄN1")>
        Public Property K111_DATUMÄN1 As Date
            Get
                Return [Get](DirectCast(_container, K111View).K111_DATUMÄN1Column)
            End Get
            Set(ByVal value As Date)
                [Set](DirectCast(_container, K111View).K111_DATUMÄN1Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("DATUMÄN2")>
        Public Property K111_DATUMÄN2 As Date
            Get
                Return [Get](DirectCast(_container, K111View).K111_DATUMÄN2Column)
            End Get
            Set(ByVal value As Date)
                [Set](DirectCast(_container, K111View).K111_DATUMÄN2Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("DATUMÄN3")>
        Public Property K111_DATUMÄN3 As Date
            Get
                Return [Get](DirectCast(_container, K111View).K111_DATUMÄN3Column)
            End Get
            Set(ByVal value As Date)
                [Set](DirectCast(_container, K111View).K111_DATUMÄN3Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("DATUMZU")>
        Public Property K111_DATUMZU As Date
            Get
                Return [Get](DirectCast(_container, K111View).K111_DATUMZUColumn)
            End Get
            Set(ByVal value As Date)
                [Set](DirectCast(_container, K111View).K111_DATUMZUColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Reads and writes PKEY through the view column. This is the key the child-row getters on
        ''' K111Row match against.
        ''' </summary>
        <System.ComponentModel.DisplayName("PKEY")>
        Public Property K111_PKEY As String
            Get
                Return [Get](DirectCast(_container, K111View).K111_PKEYColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, K111View).K111_PKEYColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("USERÄN1")>
        Public Property K111_USERÄN1 As String
            Get
                Return [Get](DirectCast(_container, K111View).K111_USERÄN1Column)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, K111View).K111_USERÄN1Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("USERÄN2")>
        Public Property K111_USERÄN2 As String
            Get
                Return [Get](DirectCast(_container, K111View).K111_USERÄN2Column)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, K111View).K111_USERÄN2Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("USERÄN3")>
        Public Property K111_USERÄN3 As String
            Get
                Return [Get](DirectCast(_container, K111View).K111_USERÄN3Column)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, K111View).K111_USERÄN3Column, value)
            End Set
        End Property

        ''' <summary>
        ''' The last of the ten view-backed properties, following the alphabetical order
        ''' CreateColumns uses rather than the table's column order.
        ''' </summary>
        <System.ComponentModel.DisplayName("USERZU")>
        Public Property K111_USERZU As String
            Get
                Return [Get](DirectCast(_container, K111View).K111_USERZUColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, K111View).K111_USERZUColumn, value)
            End Set
        End Property

    End Class

End Class
End Namespace
