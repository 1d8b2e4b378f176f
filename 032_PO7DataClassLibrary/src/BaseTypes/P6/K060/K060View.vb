' Defines a typed model over the K060 root table and two child tables, USERDATAENIDBER and
' USERDATZUIDBER, built on the ObroFen.Data model classes, plus a view layer that exposes the root
' table's ten columns under K060_-prefixed names. When built for a K060Document, the K060Table
' adds its columns, creates both child tables, links each child's REFPKEY to the root PKEY through
' a relation, and calls InitClass last. K060View wraps that table, mirrors each table column in
' CreateColumns, and turns inner K060Row objects into K060RowView wrappers through NewRow. K060Row
' reads and writes through the column objects of its containing table. Its LastModifiedBy and
' Author properties each reach one child row per parent, creating that row on first access.
Imports PatConstants
Imports ObroFen

Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.K060

Partial Public Class K060View
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' View-side columns, each assigned once in CreateColumns and read back through the matching
    ''' read-only properties and by K060RowView. They stay Nothing until CreateColumns has run, so
    ''' every K060RowView accessor depends on that step.
    ''' </summary>
    Protected _K060_BEZEICHNUNGColumn As ModelColumn(Of String, String)
    Protected _K060_DATUMÄN1Column As ModelColumn(Of Date, Date)
    Protected _K060_DATUMÄN2Column As ModelColumn(Of Date, Date)
    Protected _K060_DATUMÄN3Column As ModelColumn(Of Date, Date)
    Protected _K060_DATUMZUColumn As ModelColumn(Of Date, Date)
    Protected _K060_PKEYColumn As ModelColumn(Of String, String)
    Protected _K060_USERÄN1Column As ModelColumn(Of String, String)
    Protected _K060_USERÄN2Column As ModelColumn(Of String, String)
    Protected _K060_USERÄN3Column As ModelColumn(Of String, String)
    Protected _K060_USERZUColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds a fresh K060Table for the document and delegates to the table constructor. Each view
    ''' made this way therefore gets a separate table with its own child tables and relations,
    ''' rather than sharing one.
    ''' </summary>
    Public Sub New(ByVal document As K060Document)
        Me.New(New K060Table(document))
    End Sub

    ''' <summary>
    ''' Passes the table under the name "K060", the same key CreateColumns later uses to look it up
    ''' in _tables, so the two strings have to stay identical.
    ''' </summary>
    Public Sub New(ByVal mt As K060Table)
        MyBase.New("K060", mt)
    End Sub

    ''' <summary>
    ''' Creates a view scoped to a parent row view and a relation, and gives the base class the same
    ''' "K060" name as the table-based constructors.
    ''' </summary>
    Public Sub New(ByVal parentRow As K060RowView, ByVal relation As ModelRelation)
        MyBase.New("K060", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the previous constructor, but takes the underlying K060Row instead of its
    ''' K060RowView wrapper.
    ''' </summary>
    Public Sub New(ByVal parentRow As K060Table.K060Row, ByVal relation As ModelRelation)
        MyBase.New("K060", parentRow, relation)
    End Sub


    ''' <summary>
    ''' Wraps each K060Table column in a view column named with a "K060_" prefix, stores it in the
    ''' matching field, and adds it to the view's Columns. The view order is BEZEICHNUNG, the four
    ''' DATUM columns, PKEY, then the four USER columns. In the table, PKEY comes first, so code
    ''' that reads view columns by position must follow this list and not AddColumns.
    ''' </summary>
    Protected Overrides Sub CreateColumns()

        ' The cast requires that the table registered under "K060" is a K060Table; any other table
        ' type makes it throw InvalidCastException.
        Dim mt As K060Table = DirectCast(_tables.Value("K060"), K060Table)

        ' Each call pairs the prefixed view name with the table column it reads through. Every
        ' column here passes Nothing for the last two arguments.
        _K060_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("K060_BEZEICHNUNG", mt.BEZEICHNUNGColumn, Nothing, Nothing)
        Columns.Add(_K060_BEZEICHNUNGColumn)

        _K060_DATUMÄN1Column = New ModelColumn(Of Date, Date)("K060_DATUMÄN1", mt.DATUMÄN1Column, Nothing, Nothing)
        Columns.Add(_K060_DATUMÄN1Column)

        _K060_DATUMÄN2Column = New ModelColumn(Of Date, Date)("K060_DATUMÄN2", mt.DATUMÄN2Column, Nothing, Nothing)
        Columns.Add(_K060_DATUMÄN2Column)

        _K060_DATUMÄN3Column = New ModelColumn(Of Date, Date)("K060_DATUMÄN3", mt.DATUMÄN3Column, Nothing, Nothing)
        Columns.Add(_K060_DATUMÄN3Column)

        _K060_DATUMZUColumn = New ModelColumn(Of Date, Date)("K060_DATUMZU", mt.DATUMZUColumn, Nothing, Nothing)
        Columns.Add(_K060_DATUMZUColumn)

        ' The PKEY view column gets no key flag here; IsPKey is set only on the table column, in
        ' the K060Table constructors.
        _K060_PKEYColumn = New ModelColumn(Of String, String)("K060_PKEY", mt.PKEYColumn, Nothing, Nothing)
        Columns.Add(_K060_PKEYColumn)

        _K060_USERÄN1Column = New ModelColumn(Of String, String)("K060_USERÄN1", mt.USERÄN1Column, Nothing, Nothing)
        Columns.Add(_K060_USERÄN1Column)

        _K060_USERÄN2Column = New ModelColumn(Of String, String)("K060_USERÄN2", mt.USERÄN2Column, Nothing, Nothing)
        Columns.Add(_K060_USERÄN2Column)

        _K060_USERÄN3Column = New ModelColumn(Of String, String)("K060_USERÄN3", mt.USERÄN3Column, Nothing, Nothing)
        Columns.Add(_K060_USERÄN3Column)

        _K060_USERZUColumn = New ModelColumn(Of String, String)("K060_USERZU", mt.USERZUColumn, Nothing, Nothing)
        Columns.Add(_K060_USERZUColumn)

    End Sub

    ''' <summary>
    ''' Read-only accessors for the view columns. K060RowView casts these to ModelColumn(Of T) to
    ''' read and write values, so they return Nothing until CreateColumns has run.
    ''' </summary>
    Public ReadOnly Property K060_BEZEICHNUNGColumn As ModelColumn(Of String, String)
        Get
            Return _K060_BEZEICHNUNGColumn
        End Get
    End Property

    Public ReadOnly Property K060_DATUMÄN1Column As ModelColumn(Of Date, Date)
        Get
            Return _K060_DATUMÄN1Column
        End Get
    End Property

    Public ReadOnly Property K060_DATUMÄN2Column As ModelColumn(Of Date, Date)
        Get
            Return _K060_DATUMÄN2Column
        End Get
    End Property

    Public ReadOnly Property K060_DATUMÄN3Column As ModelColumn(Of Date, Date)
        Get
            Return _K060_DATUMÄN3Column
        End Get
    End Property

    Public ReadOnly Property K060_DATUMZUColumn As ModelColumn(Of Date, Date)
        Get
            Return _K060_DATUMZUColumn
        End Get
    End Property

    Public ReadOnly Property K060_PKEYColumn As ModelColumn(Of String, String)
        Get
            Return _K060_PKEYColumn
        End Get
    End Property

    Public ReadOnly Property K060_USERÄN1Column As ModelColumn(Of String, String)
        Get
            Return _K060_USERÄN1Column
        End Get
    End Property

    Public ReadOnly Property K060_USERÄN2Column As ModelColumn(Of String, String)
        Get
            Return _K060_USERÄN2Column
        End Get
    End Property

    Public ReadOnly Property K060_USERÄN3Column As ModelColumn(Of String, String)
        Get
            Return _K060_USERÄN3Column
        End Get
    End Property

    Public ReadOnly Property K060_USERZUColumn As ModelColumn(Of String, String)
        Get
            Return _K060_USERZUColumn
        End Get
    End Property

    ''' <summary>
    ''' DirectCast requires the inner row to be a K060Table.K060Row. This view is passed as the
    ''' wrapper's container, and K060RowView later casts its _container back to K060View to find the
    ''' K060_ columns.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New K060RowView(Me, DirectCast(innerRow, K060Table.K060Row))
    End Function

    ''' <summary>
    ''' Reports K060RowView as the row type, matching the wrapper that NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(K060RowView)
        End Get
    End Property

    ''' <summary>
    ''' Root table with ten columns and PKEY as primary key. When built for a document, it also
    ''' creates the two child tables and the relations from their REFPKEY columns to its PKEY.
    ''' </summary>
    Public Class K060Table
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' The column fields are ReadOnly and are assigned in each constructor before AddColumns
        ''' runs; if AddColumns ran first, it would add Nothing for each of them.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)

        Public ReadOnly DATUMÄN1Column As ModelColumn(Of Date)

        Public ReadOnly USERÄN1Column As ModelColumn(Of String)

        Public ReadOnly DATUMÄN2Column As ModelColumn(Of Date)

        Public ReadOnly USERÄN2Column As ModelColumn(Of String)

        Public ReadOnly DATUMÄN3Column As ModelColumn(Of Date)

        Public ReadOnly USERÄN3Column As ModelColumn(Of String)

        Public ReadOnly DATUMZUColumn As ModelColumn(Of Date)

        Public ReadOnly USERZUColumn As ModelColumn(Of String)

        Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)

        ''' <summary>
        ''' Parameterless constructor used by Clone. It adds the same columns but creates no child
        ''' tables and declares no relations, so an instance built this way carries only the column
        ''' schema.
        ''' </summary>
        Protected Sub New()
            MyBase.New("K060")
            ' PKEY is the only column of this table flagged with IsPKey.
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            DATUMÄN1Column = New ModelColumn(Of Date)("DATUMÄN1", Nothing)
            USERÄN1Column = New ModelColumn(Of String)("USERÄN1", Nothing)
            DATUMÄN2Column = New ModelColumn(Of Date)("DATUMÄN2", Nothing)
            USERÄN2Column = New ModelColumn(Of String)("USERÄN2", Nothing)
            DATUMÄN3Column = New ModelColumn(Of Date)("DATUMÄN3", Nothing)
            USERÄN3Column = New ModelColumn(Of String)("USERÄN3", Nothing)
            DATUMZUColumn = New ModelColumn(Of Date)("DATUMZU", Nothing)
            USERZUColumn = New ModelColumn(Of String)("USERZU", Nothing)
            BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Document constructor with a fixed order. Columns are created, then added, then the child
        ''' tables are built, then the relations are declared, and InitClass runs last with
        ''' everything in place.
        ''' </summary>
        Public Sub New(ByVal document As K060Document)
            MyBase.New("K060", document)
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            DATUMÄN1Column = New ModelColumn(Of Date)("DATUMÄN1", Nothing)
            USERÄN1Column = New ModelColumn(Of String)("USERÄN1", Nothing)
            DATUMÄN2Column = New ModelColumn(Of Date)("DATUMÄN2", Nothing)
            USERÄN2Column = New ModelColumn(Of String)("USERÄN2", Nothing)
            DATUMÄN3Column = New ModelColumn(Of Date)("DATUMÄN3", Nothing)
            USERÄN3Column = New ModelColumn(Of String)("USERÄN3", Nothing)
            DATUMZUColumn = New ModelColumn(Of Date)("DATUMZU", Nothing)
            USERZUColumn = New ModelColumn(Of String)("USERZU", Nothing)
            BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)

            AddColumns()
            ' Must run before the CreateRelation calls, because those look up each child's REFPKEY
            ' column by table name and would find no such table if it had not yet been created.
            CreateChildTables()

            'Child table relations:

            CreateRelation("K060_USERDATAENIDBER", Columns.Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)
            ' Declares the same PKEY-to-REFPKEY link for USERDATZUIDBER that the line above
            ' declares for USERDATAENIDBER.
            CreateRelation("K060_USERDATZUIDBER", Columns.Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)
            ' InitClass is the last step in both constructors, after columns and, here, the child
            ' tables and relations exist.
            InitClass()
        End Sub

        ''' <summary>
        ''' Clones through the parameterless constructor, so the instance handed to InitClone starts
        ''' with columns only and no child tables or relations.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New K060Table)
        End Function

        ''' <summary>
        ''' Adds the ten column objects in declaration order, PKEY first. This is the table's column
        ''' order and is independent of the order used in K060View.CreateColumns.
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
        ''' Overridable so a derived table can build different children. The new tables are not kept
        ''' in fields here; K060Row later reaches them by name through GetSafeChildTableProperties.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()

            Dim userdataenidber_Table = New USERDATAENIDBERTable(Me)
            Dim userdatzuidber_Table = New USERDATZUIDBERTable(Me)
        End Sub

        ''' <summary>
        ''' Returns a view over this table through the K060View(K060Table) constructor, which
        ''' registers it under the name "K060".
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            Return New K060View(Me)
        End Function

        ''' <summary>
        ''' Every new K060 row starts with its primary key set to initialPrimaryKeyValue from the
        ''' base class. Unlike the child tables, it does not take the row's RowIdentifier.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = initialPrimaryKeyValue
            Return result
        End Function

        ''' <summary>
        ''' Creates the row and applies InitRow, so the key is set before any caller receives it.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New K060Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(K060Row)
            End Get
        End Property

        ''' <summary>
        ''' Marks this as a ROOT table, while both child tables report CHILD_C.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.ROOT
            End Get
        End Property

        ''' <summary>
        ''' Typed row whose properties read and write through the column objects of its containing
        ''' K060Table. Every accessor casts _container to K060Table, so a row held by another table
        ''' type throws InvalidCastException on access.
        ''' </summary>
        Public Class K060Row
            Inherits ObroFen.Data.ModelRow
            Public Sub New(ByVal table As K060Table)
                MyBase.New(DirectCast(table, ObroFen.Data.ModelTable))
            End Sub


            ''' <summary>
            ''' Each accessor casts _container on every call and passes the typed column to the base
            ''' [Get] or [Set]; the brackets escape the Visual Basic Get and Set keywords.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return [Get](DirectCast(_container, K060Table).PKEYColumn)
                End Get

                Set(ByVal Value As String)
                    [Set](DirectCast(_container, K060Table).PKEYColumn, Value)
                End Set
            End Property

            Public Property DATUMÄN1 As Date
                Get
                    Return [Get](DirectCast(_container, K060Table).DATUMÄN1Column)
                End Get

                Set(ByVal Value As Date)
                    [Set](DirectCast(_container, K060Table).DATUMÄN1Column, Value)
                End Set
            End Property


            Public Property USERÄN1 As String
                Get
                    Return [Get](DirectCast(_container, K060Table).USERÄN1Column)
                End Get

                Set(ByVal Value As String)
                    [Set](DirectCast(_container, K060Table).USERÄN1Column, Value)
                End Set
            End Property

            Public Property DATUMÄN2 As Date
                Get
                    Return [Get](DirectCast(_container, K060Table).DATUMÄN2Column)
                End Get

                Set(ByVal Value As Date)
                    [Set](DirectCast(_container, K060Table).DATUMÄN2Column, Value)
                End Set
            End Property

            Public Property USERÄN2 As String
                Get
                    Return [Get](DirectCast(_container, K060Table).USERÄN2Column)
                End Get

                Set(ByVal Value As String)
                    [Set](DirectCast(_container, K060Table).USERÄN2Column, Value)
                End Set
            End Property

            Public Property DATUMÄN3 As Date
                Get
                    Return [Get](DirectCast(_container, K060Table).DATUMÄN3Column)
                End Get

                Set(ByVal Value As Date)
                    [Set](DirectCast(_container, K060Table).DATUMÄN3Column, Value)
                End Set
            End Property

            Public Property USERÄN3 As String
                Get
                    Return [Get](DirectCast(_container, K060Table).USERÄN3Column)
                End Get

                Set(ByVal Value As String)
                    [Set](DirectCast(_container, K060Table).USERÄN3Column, Value)
                End Set
            End Property

            Public Property DATUMZU As Date
                Get
                    Return [Get](DirectCast(_container, K060Table).DATUMZUColumn)
                End Get

                Set(ByVal Value As Date)
                    [Set](DirectCast(_container, K060Table).DATUMZUColumn, Value)
                End Set
            End Property

            Public Property USERZU As String
                Get
                    Return [Get](DirectCast(_container, K060Table).USERZUColumn)
                End Get

                Set(ByVal Value As String)
                    [Set](DirectCast(_container, K060Table).USERZUColumn, Value)
                End Set
            End Property

            Public Property BEZEICHNUNG As String
                Get
                    Return [Get](DirectCast(_container, K060Table).BEZEICHNUNGColumn)
                End Get

                Set(ByVal Value As String)
                    [Set](DirectCast(_container, K060Table).BEZEICHNUNGColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' Returns the USERDATAENIDBER child whose REFPKEY equals this row's PKEY, using the
            ''' child table's REFPKEY index, and creates one when none exists. Reading this property
            ''' can therefore add a row to the child table, and when several rows match, only the
            ''' first is returned. Example: for a parent with PKEY "A" and no child yet, the getter
            ''' makes a row with a fresh 32-digit key, sets REFPKEY to "A", adds it and returns it.
            ''' The next read finds that row and adds nothing.
            ''' </summary>
            Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
                Get
                    ' GetSafeChildTableProperties looks the child table up by name, and the cast
                    ' requires the object found under "USERDATAENIDBER" to be a
                    ' USERDATAENIDBERTable.
                    Dim childTable As USERDATAENIDBERTable =
                        DirectCast(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)

                    ' The lookup is by value: this parent's current PKEY is matched against the
                    ' REFPKEY column index of the child table.
                    Dim rc = childTable.IndexContainer _
                            .GetIndex(childTable.REFPKEYColumn) _
                            .Rows(PKEY)

                    If rc.Count <> 0 Then
                        Return DirectCast(rc(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                    Else
                        ' NewRow already runs the child table's InitRow, which sets PKEY to the
                        ' row's RowIdentifier; the next line replaces that key.
                        Dim newChild = DirectCast(childTable.NewRow, USERDATAENIDBERTable.USERDATAENIDBERRow)

                        ' Format "N" gives 32 hexadecimal digits with no hyphens or braces, so
                        ' every child key created here is 32 characters long.
                        newChild.PKEY = System.Guid.NewGuid().ToString("N")
                        ' REFPKEY is set before AddRow so the row is tied to this parent from the
                        ' moment it joins the table. The next read finds it only through this
                        ' copied value.
                        newChild.REFPKEY = PKEY

                        ' The lookup above searches the table's index, so a child that was never
                        ' added would not be found, and each read would create yet another row.
                        childTable.AddRow(newChild)

                        Return newChild
                    End If
                End Get

            End Property

            ''' <summary>
            ''' last modified by
            ''' </summary>
            Public Property LastModifiedBy As String
                Get
                    ' Even a read goes through USERDATAENIDBER_Row, so for a parent with no child
                    ' it first adds one and then returns that row's VALUEDB.
                    Return USERDATAENIDBER_Row.VALUEDB
                End Get
                Set(value As String)
                    ' With evaluates USERDATAENIDBER_Row once, so the lookup or creation happens a
                    ' single time per assignment, and both writes below go to the same child row.
                    With USERDATAENIDBER_Row
                        ' Writes happen only when Compare.String reports the stored VALUEDB and
                        ' the new value as different. Example: stored "abc", assigned "abc", so
                        ' nothing is written, though the With above may still have created the
                        ' child row.
                        If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                            ' VALUEDB and VALUE receive the same value, so after any write through
                            ' this setter, LastModifiedBy and LastModifiedBy_DESC agree until
                            ' something sets VALUE directly on the child.
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' last modified by
            ''' </summary>
            Public ReadOnly Property LastModifiedBy_DESC As String
                Get
                    ' Returns VALUE rather than VALUEDB, so it differs from LastModifiedBy only
                    ' when VALUE was changed on the child without this row's setter. Like the
                    ' getter, it creates the child on first read.
                    Return USERDATAENIDBER_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Same get-or-create lookup as USERDATAENIDBER_Row, against the USERDATZUIDBER table.
            ''' It returns the first child whose REFPKEY equals PKEY, or else a newly added child
            ''' with a GUID key.
            ''' </summary>
            Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
                Get
                    Dim childTable As USERDATZUIDBERTable =
                        DirectCast(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)

                    ' Matches this parent's current PKEY against the REFPKEY index of
                    ' USERDATZUIDBER.
                    Dim rc = childTable.IndexContainer _
                            .GetIndex(childTable.REFPKEYColumn) _
                            .Rows(PKEY)

                    If rc.Count <> 0 Then
                        Return DirectCast(rc(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                    Else
                        ' NewRow gives the child its RowIdentifier as key, and the next line
                        ' replaces that with a GUID string.
                        Dim newChild = DirectCast(childTable.NewRow, USERDATZUIDBERTable.USERDATZUIDBERRow)

                        newChild.PKEY = System.Guid.NewGuid().ToString("N")
                        newChild.REFPKEY = PKEY

                        ' Added before returning, so later reads find this row through the REFPKEY
                        ' index instead of creating a second one.
                        childTable.AddRow(newChild)

                        Return newChild
                    End If
                End Get

            End Property

            ''' <summary>
            ''' Author
            ''' </summary>
            Public Property Author As String
                Get
                    ' Author reads VALUEDB of the USERDATZUIDBER child, creating that child first
                    ' if the parent has none.
                    Return USERDATZUIDBER_Row.VALUEDB
                End Get
                Set(value As String)
                    ' Evaluated once, as in LastModifiedBy, so the comparison and both writes act
                    ' on one child row.
                    With USERDATZUIDBER_Row
                        ' An unchanged value writes nothing. A changed value is written to VALUEDB
                        ' and then to VALUE, keeping Author and Author_DESC equal.
                        If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Author
            ''' </summary>
            Public ReadOnly Property Author_DESC As String
                Get
                    ' Reads VALUE of the same child, so it matches Author after any write through
                    ' that setter, and it also creates the child on first read.
                    Return USERDATZUIDBER_Row.VALUE
                End Get
            End Property

        End Class

    End Class

    ''' <summary>
    ''' Child table of K060 with thirteen columns. PKEY is its own key, and REFPKEY holds the
    ''' parent's K060 PKEY. K060Row reaches this table by name and uses only the first row found for
    ''' each parent.
    ''' </summary>
    Public Class USERDATAENIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As ModelColumn(Of String)

        ''' <summary>
        ''' REFPKEY is a plain string column without a key flag. The parent link comes from the
        ''' relation declared in K060Table and from the index K060Row queries.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

        ''' <summary>
        ''' IDX is the only column given 0 rather than Nothing as its second argument, and the only
        ''' Integer column in the table.
        ''' </summary>
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)

        Public ReadOnly IDColumn As ModelColumn(Of String)

        Public ReadOnly IDFICColumn As ModelColumn(Of String)

        Public ReadOnly IDQMODEColumn As ModelColumn(Of String)

        Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)

        Public ReadOnly IDDBColumn As ModelColumn(Of String)

        Public ReadOnly VALUEColumn As ModelColumn(Of String)

        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)

        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)

        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)

        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

        ''' <summary>
        ''' Parameterless form used by Clone. It has no parent table but builds the same thirteen
        ''' columns.
        ''' </summary>
        Protected Sub New()
            MyBase.New("USERDATAENIDBER")
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            IDColumn = New ModelColumn(Of String)("ID", Nothing)
            IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
            IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
            IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Builds the table as a child of the given K060Table and is called from
        ''' K060Table.CreateChildTables. Unlike the root, it creates no further children or
        ''' relations.
        ''' </summary>
        Public Sub New(ByVal parentTable As K060Table)
            MyBase.New("USERDATAENIDBER", parentTable)
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            IDColumn = New ModelColumn(Of String)("ID", Nothing)
            IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
            IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
            IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

            ' All column fields are assigned above before AddColumns, which adds the field values
            ' as they stand at that moment.
            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New USERDATAENIDBERTable)
        End Function

        ''' <summary>
        ''' Adds the thirteen columns in declaration order, PKEY first and REFPKEY second.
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
        ''' Child rows start with their primary key equal to the base row's RowIdentifier, not the
        ''' initialPrimaryKeyValue the root table uses. K060Row's getters then overwrite PKEY with a
        ''' GUID string.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

            result.Item(PrimaryKeyColumn) = result.RowIdentifier

            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New USERDATAENIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(USERDATAENIDBERRow)
            End Get
        End Property

        ''' <summary>
        ''' CHILD_C kind, as opposed to the ROOT kind of K060Table.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.CHILD_C
            End Get
        End Property

        ''' <summary>
        ''' Typed row over the thirteen columns. Each accessor casts _container to
        ''' USERDATAENIDBERTable, so the row must belong to that table type.
        ''' </summary>
        Public Class USERDATAENIDBERRow
            Inherits ObroFen.Data.ModelRow
            Public Sub New(ByVal table As USERDATAENIDBERTable)
                MyBase.New(DirectCast(table, ObroFen.Data.ModelTable))
            End Sub


            Public Property PKEY As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
                End Get

                Set(ByVal Value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' Holds the parent's PKEY as copied in by K060Row when it creates this child; the
            ''' child lookup matches on this value.
            ''' </summary>
            Public Property REFPKEY As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
                End Get

                Set(ByVal Value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' IDX is an Integer, while every other property of this row is a String.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
                End Get

                Set(ByVal Value As Integer)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).IDXColumn, Value)
                End Set
            End Property

            Public Property ID As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDColumn)
                End Get

                Set(ByVal Value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).IDColumn, Value)
                End Set
            End Property

            Public Property IDFIC As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
                End Get

                Set(ByVal Value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, Value)
                End Set
            End Property

            Public Property IDQMODE As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
                End Get

                Set(ByVal Value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, Value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                End Get

                Set(ByVal Value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, Value)
                End Set
            End Property

            Public Property IDDB As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
                End Get

                Set(ByVal Value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE and VALUEDB are the two columns K060Row writes. Its setter gives both the same
            ''' value, and LastModifiedBy_DESC reads this one.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
                End Get

                Set(ByVal newValue As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, newValue)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
                End Get

                Set(ByVal Value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, Value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                End Get

                Set(ByVal Value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, Value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get

                Set(ByVal Value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' Read by LastModifiedBy and compared against the incoming value before any write.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
                End Get

                Set(ByVal Value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, Value)
                End Set
            End Property

        End Class

    End Class


    ''' <summary>
    ''' Second child of K060, with the same thirteen-column layout as USERDATAENIDBERTable but
    ''' registered under "USERDATZUIDBER". K060Row's Author and Author_DESC read its first row for
    ''' each parent.
    ''' </summary>
    Public Class USERDATZUIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As ModelColumn(Of String)

        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

        Public ReadOnly IDXColumn As ModelColumn(Of Integer)

        Public ReadOnly IDColumn As ModelColumn(Of String)

        Public ReadOnly IDFICColumn As ModelColumn(Of String)

        Public ReadOnly IDQMODEColumn As ModelColumn(Of String)

        Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)

        Public ReadOnly IDDBColumn As ModelColumn(Of String)

        Public ReadOnly VALUEColumn As ModelColumn(Of String)

        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)

        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)

        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)

        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Parameterless form used by Clone, without a parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("USERDATZUIDBER")
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            IDColumn = New ModelColumn(Of String)("ID", Nothing)
            IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
            IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
            IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Called from K060Table.CreateChildTables with the root table as parent.
        ''' </summary>
        Public Sub New(ByVal parentTable As K060Table)
            MyBase.New("USERDATZUIDBER", parentTable)
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            IDColumn = New ModelColumn(Of String)("ID", Nothing)
            IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
            IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
            IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New USERDATZUIDBERTable)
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
        ''' Same rule as the other child table: the initial key is the row's RowIdentifier, which
        ''' K060Row replaces with a GUID string when it creates the child.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

            result.Item(PrimaryKeyColumn) = result.RowIdentifier

            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New USERDATZUIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(USERDATZUIDBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Reports CHILD_C, the same kind as USERDATAENIDBERTable.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.CHILD_C
            End Get
        End Property

        ''' <summary>
        ''' Typed row over USERDATZUIDBERTable. Its accessors throw InvalidCastException if
        ''' _container is a different table type.
        ''' </summary>
        Public Class USERDATZUIDBERRow
            Inherits ObroFen.Data.ModelRow
            Public Sub New(ByVal table As USERDATZUIDBERTable)
                MyBase.New(DirectCast(table, ObroFen.Data.ModelTable))
            End Sub


            Public Property PKEY As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
                End Get

                Set(ByVal Value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, Value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
                End Get

                Set(ByVal Value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, Value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
                End Get

                Set(ByVal Value As Integer)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).IDXColumn, Value)
                End Set
            End Property

            Public Property ID As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDColumn)
                End Get

                Set(ByVal Value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).IDColumn, Value)
                End Set
            End Property

            Public Property IDFIC As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
                End Get

                Set(ByVal Value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, Value)
                End Set
            End Property

            Public Property IDQMODE As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
                End Get

                Set(ByVal Value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, Value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                End Get

                Set(ByVal Value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, Value)
                End Set
            End Property

            Public Property IDDB As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
                End Get

                Set(ByVal Value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' Written together with VALUEDB by K060Row.Author and read by Author_DESC.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
                End Get

                Set(ByVal newValue As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, newValue)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
                End Get

                Set(ByVal Value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, Value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                End Get

                Set(ByVal Value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, Value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get

                Set(ByVal Value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' Read by Author and compared to the incoming value before Author writes anything.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
                End Get

                Set(ByVal Value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, Value)
                End Set
            End Property

        End Class

    End Class


    Partial Public Class K060RowView
        Inherits ObroFen.Data.ModelRowView

        ''' <summary>
        ''' DisplayName gives System.ComponentModel consumers, such as property grids and data
        ''' binding, the bare table column name without the K060_ prefix. The getter casts
        ''' _container to K060View, takes its view column, and casts that to ModelColumn(Of String),
        ''' which requires the view column type to derive from it.
        ''' </summary>
        <System.ComponentModel.DisplayName("BEZEICHNUNG")> _
        Public Property K060_BEZEICHNUNG As String
            Get
                Return [Get](DirectCast(DirectCast(_container, K060View).K060_BEZEICHNUNGColumn, ModelColumn(Of String)))
            End Get

            Set(ByVal Value As String)
                [Set](DirectCast(DirectCast(_container, K060View).K060_BEZEICHNUNGColumn, ModelColumn(Of String)), Value)
            End Set
        End Property

        ''' <summary>
        ''' Date properties follow the same pattern, casting the view column to ModelColumn(Of
        ''' Date).
        ''' </summary>
        <System.ComponentModel.DisplayName("DATUMÄN1")> _
        Public Property K060_DATUMÄN1 As Date
            Get
                Return [Get](DirectCast(DirectCast(_container, K060View).K060_DATUMÄN1Column, ModelColumn(Of Date)))
            End Get

            Set(ByVal Value As Date)
                [Set](DirectCast(DirectCast(_container, K060View).K060_DATUMÄN1Column, ModelColumn(Of Date)), Value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("DATUMÄN2")> _
        Public Property K060_DATUMÄN2 As Date
            Get
                Return [Get](DirectCast(DirectCast(_container, K060View).K060_DATUMÄN2Column, ModelColumn(Of Date)))
            End Get

            Set(ByVal Value As Date)
                [Set](DirectCast(DirectCast(_container, K060View).K060_DATUMÄN2Column, ModelColumn(Of Date)), Value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("DATUMÄN3")> _
        Public Property K060_DATUMÄN3 As Date
            Get
                Return [Get](DirectCast(DirectCast(_container, K060View).K060_DATUMÄN3Column, ModelColumn(Of Date)))
            End Get

            Set(ByVal Value As Date)
                [Set](DirectCast(DirectCast(_container, K060View).K060_DATUMÄN3Column, ModelColumn(Of Date)), Value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("DATUMZU")> _
        Public Property K060_DATUMZU As Date
            Get
                Return [Get](DirectCast(DirectCast(_container, K060View).K060_DATUMZUColumn, ModelColumn(Of Date)))
            End Get

            Set(ByVal Value As Date)
                [Set](DirectCast(DirectCast(_container, K060View).K060_DATUMZUColumn, ModelColumn(Of Date)), Value)
            End Set
        End Property

        ''' <summary>
        ''' Writable like any other column here. The IsPKey flag sits on the K060Table column, not
        ''' on the view column this property goes through.
        ''' </summary>
        <System.ComponentModel.DisplayName("PKEY")> _
        Public Property K060_PKEY As String
            Get
                Return [Get](DirectCast(DirectCast(_container, K060View).K060_PKEYColumn, ModelColumn(Of String)))
            End Get

            Set(ByVal Value As String)
                [Set](DirectCast(DirectCast(_container, K060View).K060_PKEYColumn, ModelColumn(Of String)), Value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("USERÄN1")> _
        Public Property K060_USERÄN1 As String
            Get
                Return [Get](DirectCast(DirectCast(_container, K060View).K060_USERÄN1Column, ModelColumn(Of String)))
            End Get

            Set(ByVal Value As String)
                [Set](DirectCast(DirectCast(_container, K060View).K060_USERÄN1Column, ModelColumn(Of String)), Value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("USERÄN2")> _
        Public Property K060_USERÄN2 As String
            Get
                Return [Get](DirectCast(DirectCast(_container, K060View).K060_USERÄN2Column, ModelColumn(Of String)))
            End Get

            Set(ByVal Value As String)
                [Set](DirectCast(DirectCast(_container, K060View).K060_USERÄN2Column, ModelColumn(Of String)), Value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("USERÄN3")> _
        Public Property K060_USERÄN3 As String
            Get
                Return [Get](DirectCast(DirectCast(_container, K060View).K060_USERÄN3Column, ModelColumn(Of String)))
            End Get

            Set(ByVal Value As String)
                [Set](DirectCast(DirectCast(_container, K060View).K060_USERÄN3Column, ModelColumn(Of String)), Value)
            End Set
        End Property

        ''' <summary>
        ''' Last of the ten view-backed properties. Each one has a matching field set in
        ''' K060View.CreateColumns, so adding a property here means adding that column there as
        ''' well.
        ''' </summary>
        <System.ComponentModel.DisplayName("USERZU")> _
        Public Property K060_USERZU As String
            Get
                Return [Get](DirectCast(DirectCast(_container, K060View).K060_USERZUColumn, ModelColumn(Of String)))
            End Get

            Set(ByVal Value As String)
                [Set](DirectCast(DirectCast(_container, K060View).K060_USERZUColumn, ModelColumn(Of String)), Value)
            End Set
        End Property

    End Class

End Class

End Namespace
