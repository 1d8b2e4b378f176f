' Exposes records of the K541 kind through a bindable view whose columns carry the prefix "K541_"
' and map one-to-one onto a backing K541Table. The table owns two child tables, USERDATAENIDBER
' and USERDATZUIDBER, each linked to it by matching its REFPKEY column against the parent's PKEY.
' Each typed K541Row reaches its child records through accessors that look up the first matching
' child row and create one on demand. Row views read and write through the view's columns, which
' in turn point at the table's columns. A table built from a document must create its child tables
' before it defines the two relations that name them.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Common.CommonFunctions

Namespace BaseTypes.P6.K541

Partial Public Class K541View : Inherits ObroFen.Data.Specialized.ModelView

#Region "Construction"

    ''' <summary>
    ''' Builds a brand-new K541Table for the document on every call, so two views created from the
    ''' same document do not share a table. MyClass.New makes sure this class's own table
    ''' constructor runs, not an override of it.
    ''' </summary>
    Public Sub New(document As K541Document)
        MyClass.New(New K541Table(document))
    End Sub

    ''' <summary>
    ''' Wraps an existing table, so several views can share the same rows; "K541" is the name that
    ''' CreateColumns later uses to fetch this table back out of _tables.
    ''' </summary>
    Public Sub New(mt As K541Table)
        MyBase.New("K541", mt)
    End Sub

    ''' <summary>
    ''' Builds the view as a child of a parent row view, following the given relation; the base
    ''' class does the wiring, and the view name stays "K541".
    ''' </summary>
    Public Sub New(parentRow As K541RowView, relation As ModelRelation)
        MyBase.New("K541", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the row-view overload, but starts from a typed table row instead of a row view.
    ''' </summary>
    Public Sub New(parentRow As K541Table.K541Row, relation As ModelRelation)
        MyBase.New("K541", parentRow, relation)
    End Sub

#End Region

#Region "Columns"

    ''' <summary>
    ''' Each field holds a view column built once in CreateColumns; a field is Nothing until
    ''' CreateColumns has run.
    ''' </summary>
    Protected _K541_BESCHREIBUNGEL01Column As ModelColumn(Of String, String)
    Protected _K541_BESCHREIBUNGEL02Column As ModelColumn(Of String, String)
    Protected _K541_BESCHREIBUNGEL03Column As ModelColumn(Of String, String)
    Protected _K541_BESCHREIBUNGEL04Column As ModelColumn(Of String, String)
    Protected _K541_BESCHREIBUNGEL05Column As ModelColumn(Of String, String)
    Protected _K541_BEZEICHNUNGColumn As ModelColumn(Of String, String)
    Protected _K541_PKEYColumn As ModelColumn(Of String, String)
    Protected _K541_RT_FIPASPRBEZEICHNUNG1Column As ModelColumn(Of String, String)
    Protected _K541_RT_FIPASPRBEZEICHNUNG2Column As ModelColumn(Of String, String)
    Protected _K541_RT_FIPASPRBEZEICHNUNG3Column As ModelColumn(Of String, String)
    Protected _K541_RT_FIPASPRBEZEICHNUNG4Column As ModelColumn(Of String, String)
    Protected _K541_RT_FIPASPRID1Column As ModelColumn(Of String, String)
    Protected _K541_RT_FIPASPRID2Column As ModelColumn(Of String, String)
    Protected _K541_RT_FIPASPRID3Column As ModelColumn(Of String, String)
    Protected _K541_RT_FIPASPRID4Column As ModelColumn(Of String, String)

    ''' <summary>
    ''' Fetches the backing table by its name and builds one view column for each table column, in
    ''' alphabetical order, unlike the order the table uses. Each view column is handed the table
    ''' column object itself, so it binds to that column and not to a position. The two trailing
    ''' Nothing arguments are the same for every column.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' CType throws InvalidCastException if the entry named "K541" is not a K541Table. If the
        ' entry is Nothing, the first use of td below throws NullReferenceException.
        Dim td As K541Table = CType(_tables.Value("K541"), K541Table)

        ' The view column's name is the table column's name with "K541_" in front. For example,
        ' BESCHREIBUNGEL01 becomes K541_BESCHREIBUNGEL01, and the row-view properties below use
        ' that prefixed name.
        _K541_BESCHREIBUNGEL01Column = New ModelColumn(Of String, String)("K541_BESCHREIBUNGEL01", td.BESCHREIBUNGEL01Column, Nothing, Nothing)
        Columns.Add(_K541_BESCHREIBUNGEL01Column)
        _K541_BESCHREIBUNGEL02Column = New ModelColumn(Of String, String)("K541_BESCHREIBUNGEL02", td.BESCHREIBUNGEL02Column, Nothing, Nothing)
        Columns.Add(_K541_BESCHREIBUNGEL02Column)
        _K541_BESCHREIBUNGEL03Column = New ModelColumn(Of String, String)("K541_BESCHREIBUNGEL03", td.BESCHREIBUNGEL03Column, Nothing, Nothing)
        Columns.Add(_K541_BESCHREIBUNGEL03Column)
        _K541_BESCHREIBUNGEL04Column = New ModelColumn(Of String, String)("K541_BESCHREIBUNGEL04", td.BESCHREIBUNGEL04Column, Nothing, Nothing)
        Columns.Add(_K541_BESCHREIBUNGEL04Column)
        _K541_BESCHREIBUNGEL05Column = New ModelColumn(Of String, String)("K541_BESCHREIBUNGEL05", td.BESCHREIBUNGEL05Column, Nothing, Nothing)
        Columns.Add(_K541_BESCHREIBUNGEL05Column)
        _K541_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("K541_BEZEICHNUNG", td.BEZEICHNUNGColumn, Nothing, Nothing)
        Columns.Add(_K541_BEZEICHNUNGColumn)
        ' The view exposes the key column like any other editable string column; nothing here
        ' marks it as a key on the view side.
        _K541_PKEYColumn = New ModelColumn(Of String, String)("K541_PKEY", td.PKEYColumn, Nothing, Nothing)
        Columns.Add(_K541_PKEYColumn)
        _K541_RT_FIPASPRBEZEICHNUNG1Column = New ModelColumn(Of String, String)("K541_RT_FIPASPRBEZEICHNUNG1", td.RT_FIPASPRBEZEICHNUNG1Column, Nothing, Nothing)
        Columns.Add(_K541_RT_FIPASPRBEZEICHNUNG1Column)
        _K541_RT_FIPASPRBEZEICHNUNG2Column = New ModelColumn(Of String, String)("K541_RT_FIPASPRBEZEICHNUNG2", td.RT_FIPASPRBEZEICHNUNG2Column, Nothing, Nothing)
        Columns.Add(_K541_RT_FIPASPRBEZEICHNUNG2Column)
        _K541_RT_FIPASPRBEZEICHNUNG3Column = New ModelColumn(Of String, String)("K541_RT_FIPASPRBEZEICHNUNG3", td.RT_FIPASPRBEZEICHNUNG3Column, Nothing, Nothing)
        Columns.Add(_K541_RT_FIPASPRBEZEICHNUNG3Column)
        _K541_RT_FIPASPRBEZEICHNUNG4Column = New ModelColumn(Of String, String)("K541_RT_FIPASPRBEZEICHNUNG4", td.RT_FIPASPRBEZEICHNUNG4Column, Nothing, Nothing)
        Columns.Add(_K541_RT_FIPASPRBEZEICHNUNG4Column)
        _K541_RT_FIPASPRID1Column = New ModelColumn(Of String, String)("K541_RT_FIPASPRID1", td.RT_FIPASPRID1Column, Nothing, Nothing)
        Columns.Add(_K541_RT_FIPASPRID1Column)
        _K541_RT_FIPASPRID2Column = New ModelColumn(Of String, String)("K541_RT_FIPASPRID2", td.RT_FIPASPRID2Column, Nothing, Nothing)
        Columns.Add(_K541_RT_FIPASPRID2Column)
        _K541_RT_FIPASPRID3Column = New ModelColumn(Of String, String)("K541_RT_FIPASPRID3", td.RT_FIPASPRID3Column, Nothing, Nothing)
        Columns.Add(_K541_RT_FIPASPRID3Column)
        _K541_RT_FIPASPRID4Column = New ModelColumn(Of String, String)("K541_RT_FIPASPRID4", td.RT_FIPASPRID4Column, Nothing, Nothing)
        Columns.Add(_K541_RT_FIPASPRID4Column)
    End Sub

    ''' <summary>
    ''' These read-only accessors return the fields filled by CreateColumns. K541RowView uses them
    ''' to find the column to read or write.
    ''' </summary>
    Public ReadOnly Property K541_BESCHREIBUNGEL01Column As ModelColumn(Of String, String)
        Get
            Return _K541_BESCHREIBUNGEL01Column
        End Get
    End Property
    Public ReadOnly Property K541_BESCHREIBUNGEL02Column As ModelColumn(Of String, String)
        Get
            Return _K541_BESCHREIBUNGEL02Column
        End Get
    End Property
    Public ReadOnly Property K541_BESCHREIBUNGEL03Column As ModelColumn(Of String, String)
        Get
            Return _K541_BESCHREIBUNGEL03Column
        End Get
    End Property
    Public ReadOnly Property K541_BESCHREIBUNGEL04Column As ModelColumn(Of String, String)
        Get
            Return _K541_BESCHREIBUNGEL04Column
        End Get
    End Property
    Public ReadOnly Property K541_BESCHREIBUNGEL05Column As ModelColumn(Of String, String)
        Get
            Return _K541_BESCHREIBUNGEL05Column
        End Get
    End Property
    Public ReadOnly Property K541_BEZEICHNUNGColumn As ModelColumn(Of String, String)
        Get
            Return _K541_BEZEICHNUNGColumn
        End Get
    End Property
    Public ReadOnly Property K541_PKEYColumn As ModelColumn(Of String, String)
        Get
            Return _K541_PKEYColumn
        End Get
    End Property
    Public ReadOnly Property K541_RT_FIPASPRBEZEICHNUNG1Column As ModelColumn(Of String, String)
        Get
            Return _K541_RT_FIPASPRBEZEICHNUNG1Column
        End Get
    End Property
    Public ReadOnly Property K541_RT_FIPASPRBEZEICHNUNG2Column As ModelColumn(Of String, String)
        Get
            Return _K541_RT_FIPASPRBEZEICHNUNG2Column
        End Get
    End Property
    Public ReadOnly Property K541_RT_FIPASPRBEZEICHNUNG3Column As ModelColumn(Of String, String)
        Get
            Return _K541_RT_FIPASPRBEZEICHNUNG3Column
        End Get
    End Property
    Public ReadOnly Property K541_RT_FIPASPRBEZEICHNUNG4Column As ModelColumn(Of String, String)
        Get
            Return _K541_RT_FIPASPRBEZEICHNUNG4Column
        End Get
    End Property
    Public ReadOnly Property K541_RT_FIPASPRID1Column As ModelColumn(Of String, String)
        Get
            Return _K541_RT_FIPASPRID1Column
        End Get
    End Property
    Public ReadOnly Property K541_RT_FIPASPRID2Column As ModelColumn(Of String, String)
        Get
            Return _K541_RT_FIPASPRID2Column
        End Get
    End Property
    Public ReadOnly Property K541_RT_FIPASPRID3Column As ModelColumn(Of String, String)
        Get
            Return _K541_RT_FIPASPRID3Column
        End Get
    End Property
    Public ReadOnly Property K541_RT_FIPASPRID4Column As ModelColumn(Of String, String)
        Get
            Return _K541_RT_FIPASPRID4Column
        End Get
    End Property

#End Region

#Region "Rows"

    ''' <summary>
    ''' The base class calls this to wrap an inner row. The cast requires the inner row to be a
    ''' K541Table.K541Row, otherwise it throws InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        Return New K541RowView(Me, CType(innerRow, K541Table.K541Row))
    End Function

    ''' <summary>
    ''' Reports the row-view type so callers can inspect the columns as typed properties; it must
    ''' agree with what NewRow builds.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(K541RowView)
        End Get
    End Property

#End Region

#Region "Table"

    ''' <summary>
    ''' Holds the K541 rows themselves. It declares fifteen string columns, PKEY being the primary
    ''' key, and, when built from a document, owns the two child tables and the relations to them.
    ''' </summary>
    Public Class K541Table : Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"

        ''' <summary>
        ''' The only column flagged IsPKey. InitRow below writes a new row's key through
        ''' PrimaryKeyColumn, which is expected to resolve to this column.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly BESCHREIBUNGEL01Column As New ModelColumn(Of String)("BESCHREIBUNGEL01", Nothing)
        Public ReadOnly BEZEICHNUNGColumn As New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
        Public ReadOnly BESCHREIBUNGEL02Column As New ModelColumn(Of String)("BESCHREIBUNGEL02", Nothing)
        Public ReadOnly BESCHREIBUNGEL03Column As New ModelColumn(Of String)("BESCHREIBUNGEL03", Nothing)
        Public ReadOnly BESCHREIBUNGEL04Column As New ModelColumn(Of String)("BESCHREIBUNGEL04", Nothing)
        Public ReadOnly BESCHREIBUNGEL05Column As New ModelColumn(Of String)("BESCHREIBUNGEL05", Nothing)
        ''' <summary>
        ''' The RT_FIPASPRID and RT_FIPASPRBEZEICHNUNG columns come in four numbered pairs. Here
        ''' they are registered pair by pair, while the view lists them grouped by kind.
        ''' </summary>
        Public ReadOnly RT_FIPASPRID1Column As New ModelColumn(Of String)("RT_FIPASPRID1", Nothing)
        Public ReadOnly RT_FIPASPRBEZEICHNUNG1Column As New ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG1", Nothing)
        Public ReadOnly RT_FIPASPRID2Column As New ModelColumn(Of String)("RT_FIPASPRID2", Nothing)
        Public ReadOnly RT_FIPASPRBEZEICHNUNG2Column As New ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG2", Nothing)
        Public ReadOnly RT_FIPASPRID3Column As New ModelColumn(Of String)("RT_FIPASPRID3", Nothing)
        Public ReadOnly RT_FIPASPRBEZEICHNUNG3Column As New ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG3", Nothing)
        Public ReadOnly RT_FIPASPRID4Column As New ModelColumn(Of String)("RT_FIPASPRID4", Nothing)
        Public ReadOnly RT_FIPASPRBEZEICHNUNG4Column As New ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG4", Nothing)

#End Region

#Region "Construction"

        ''' <summary>
        ''' Builds the table without a document: columns only, with no child tables and no
        ''' relations. Clone uses this form.
        ''' </summary>
        Protected Sub New()
            MyBase.New("K541")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' This is the full form used for a document. The order of steps is fixed: columns first,
        ''' then child tables, then relations, then InitClass.
        ''' </summary>
        Public Sub New(document As K541Document)
            MyBase.New("K541", document)
            AddColumns()
            ' Must run before the CreateRelation calls, because those look up the child tables by
            ' name through Column("USERDATAENIDBER", ...) and Column("USERDATZUIDBER", ...).
            CreateChildTables()

            ' Links PKEY of this table to REFPKEY of the child table under the relation name
            ' "K541_USERDATAENIDBER". The trailing True has the same value in both relations. The
            ' child-row accessors in K541Row rely on the same pairing, using an index on REFPKEY.
            CreateRelation("K541_USERDATAENIDBER", Columns.Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)
            ' Same pairing for the second child table, under the relation name
            ' "K541_USERDATZUIDBER".
            CreateRelation("K541_USERDATZUIDBER", Columns.Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)
            InitClass()
        End Sub

        ''' <summary>
        ''' Starts from the document-less constructor, so the new table has columns but no child
        ''' tables or relations of its own. Whatever else a clone holds depends on InitClone.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New K541Table())
        End Function

#End Region

#Region "Columns"

        ''' <summary>
        ''' Registers the declared column fields with the table. Each field is a ReadOnly instance
        ''' per table, so every table object gets its own column objects.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(BESCHREIBUNGEL01Column)
            Columns.Add(BEZEICHNUNGColumn)
            Columns.Add(BESCHREIBUNGEL02Column)
            Columns.Add(BESCHREIBUNGEL03Column)
            Columns.Add(BESCHREIBUNGEL04Column)
            Columns.Add(BESCHREIBUNGEL05Column)
            Columns.Add(RT_FIPASPRID1Column)
            Columns.Add(RT_FIPASPRBEZEICHNUNG1Column)
            Columns.Add(RT_FIPASPRID2Column)
            Columns.Add(RT_FIPASPRBEZEICHNUNG2Column)
            Columns.Add(RT_FIPASPRID3Column)
            Columns.Add(RT_FIPASPRBEZEICHNUNG3Column)
            Columns.Add(RT_FIPASPRID4Column)
            Columns.Add(RT_FIPASPRBEZEICHNUNG4Column)
        End Sub

#End Region

#Region "Childtables"

        ''' <summary>
        ''' Creates one instance of each child table, handing it this table as its parent. The local
        ''' variables are dropped at once. Afterwards the tables can only be reached through
        ''' whatever their constructors record on the parent, which is how the later lookups by name
        ''' find them.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim lookupTable As USERDATAENIDBERTable
            lookupTable = New USERDATAENIDBERTable(Me)
            Dim lookupTable2 As USERDATZUIDBERTable
            lookupTable2 = New USERDATZUIDBERTable(Me)
        End Sub

#End Region

#Region "PopupViews"

        ''' <summary>
        ''' Builds a fresh view over this table. Neither parentRelation nor parentRow is passed on,
        ''' so the view sees this whole table and not just a row's related subset.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
            Return New K541View(Me)
        End Function

#End Region

#Region "Rows"

        ''' <summary>
        ''' Every new row gets its key set to initialPrimaryKeyValue, which comes from the base
        ''' class. The child tables key their rows differently, by RowIdentifier.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = initialPrimaryKeyValue
            Return result
        End Function

        ''' <summary>
        ''' Creates the typed K541Row and runs it through InitRow before returning it. The row is
        ''' only created here; this call does not add it to the table.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New K541Row(Me))
        End Function

        ''' <summary>
        ''' Must match the class NewRow creates, so that code which inspects the row type sees
        ''' K541Row.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(K541Row)
            End Get
        End Property

#End Region

#Region "TableKind"

        ''' <summary>
        ''' Marks this table as Relevant, while both child tables report Standard.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.Relevant
            End Get
        End Property

#End Region

#Region "Rows"

        ''' <summary>
        ''' A typed row. Every property casts _container to K541Table and reads or writes through
        ''' that table's column field, so a K541Row works only inside a K541Table; any other
        ''' container makes the cast throw InvalidCastException.
        ''' </summary>
        Public Class K541Row : Inherits ObroFen.Data.ModelRow

            Public Sub New(table As K541Table)
                MyBase.New(table)
            End Sub

#Region "mapped Columns"

            ''' <summary>
            ''' The child-row accessors below use this value both as the lookup key and as the
            ''' REFPKEY written into a newly created child row.
            ''' </summary>
            Public Property PKEY As String
                Get
                    ' Get(Of String) is typed by the column's declared type; all K541 columns are
                    ' strings.
                    Return [Get](Of String)(CType(_container, K541Table).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, K541Table).PKEYColumn, value)
                End Set
            End Property

            Public Property BESCHREIBUNGEL01 As String
                Get
                    Return [Get](Of String)(CType(_container, K541Table).BESCHREIBUNGEL01Column)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, K541Table).BESCHREIBUNGEL01Column, value)
                End Set
            End Property

            Public Property BEZEICHNUNG As String
                Get
                    Return [Get](Of String)(CType(_container, K541Table).BEZEICHNUNGColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, K541Table).BEZEICHNUNGColumn, value)
                End Set
            End Property

            Public Property BESCHREIBUNGEL02 As String
                Get
                    Return [Get](Of String)(CType(_container, K541Table).BESCHREIBUNGEL02Column)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, K541Table).BESCHREIBUNGEL02Column, value)
                End Set
            End Property

            Public Property BESCHREIBUNGEL03 As String
                Get
                    Return [Get](Of String)(CType(_container, K541Table).BESCHREIBUNGEL03Column)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, K541Table).BESCHREIBUNGEL03Column, value)
                End Set
            End Property

            Public Property BESCHREIBUNGEL04 As String
                Get
                    Return [Get](Of String)(CType(_container, K541Table).BESCHREIBUNGEL04Column)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, K541Table).BESCHREIBUNGEL04Column, value)
                End Set
            End Property

            Public Property BESCHREIBUNGEL05 As String
                Get
                    Return [Get](Of String)(CType(_container, K541Table).BESCHREIBUNGEL05Column)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, K541Table).BESCHREIBUNGEL05Column, value)
                End Set
            End Property

            ''' <summary>
            ''' The numbered ID and BEZEICHNUNG properties follow the same cast-then-Get/Set pattern
            ''' as the columns above, one property per table column.
            ''' </summary>
            Public Property RT_FIPASPRID1 As String
                Get
                    Return [Get](Of String)(CType(_container, K541Table).RT_FIPASPRID1Column)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, K541Table).RT_FIPASPRID1Column, value)
                End Set
            End Property

            Public Property RT_FIPASPRBEZEICHNUNG1 As String
                Get
                    Return [Get](Of String)(CType(_container, K541Table).RT_FIPASPRBEZEICHNUNG1Column)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, K541Table).RT_FIPASPRBEZEICHNUNG1Column, value)
                End Set
            End Property

            Public Property RT_FIPASPRID2 As String
                Get
                    Return [Get](Of String)(CType(_container, K541Table).RT_FIPASPRID2Column)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, K541Table).RT_FIPASPRID2Column, value)
                End Set
            End Property

            Public Property RT_FIPASPRBEZEICHNUNG2 As String
                Get
                    Return [Get](Of String)(CType(_container, K541Table).RT_FIPASPRBEZEICHNUNG2Column)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, K541Table).RT_FIPASPRBEZEICHNUNG2Column, value)
                End Set
            End Property

            Public Property RT_FIPASPRID3 As String
                Get
                    Return [Get](Of String)(CType(_container, K541Table).RT_FIPASPRID3Column)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, K541Table).RT_FIPASPRID3Column, value)
                End Set
            End Property

            Public Property RT_FIPASPRBEZEICHNUNG3 As String
                Get
                    Return [Get](Of String)(CType(_container, K541Table).RT_FIPASPRBEZEICHNUNG3Column)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, K541Table).RT_FIPASPRBEZEICHNUNG3Column, value)
                End Set
            End Property

            Public Property RT_FIPASPRID4 As String
                Get
                    Return [Get](Of String)(CType(_container, K541Table).RT_FIPASPRID4Column)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, K541Table).RT_FIPASPRID4Column, value)
                End Set
            End Property

            Public Property RT_FIPASPRBEZEICHNUNG4 As String
                Get
                    Return [Get](Of String)(CType(_container, K541Table).RT_FIPASPRBEZEICHNUNG4Column)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, K541Table).RT_FIPASPRBEZEICHNUNG4Column, value)
                End Set
            End Property
#End Region

#Region "Relation USERDATAENIDBER"

            ''' <summary>
            ''' Returns the first child row whose REFPKEY equals this row's PKEY. If there is none,
            ''' it creates, links and adds one. Reading this property can therefore change the child
            ''' table, and LastModifiedBy and LastModifiedBy_DESC go through it on every access.
            ''' </summary>
            Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
                Get
                    Dim result As USERDATAENIDBERTable.USERDATAENIDBERRow
                    ' The child table is looked up by its table name on each call; nothing is
                    ' cached on the row.
                    Dim t As USERDATAENIDBERTable = CType(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
                    ' Looks up rows by the index on REFPKEY, using this row's current PKEY as the
                    ' key; the result is a collection, possibly empty.
                    Dim rows As ObroFen.Data.Collections.ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY)
                    ' Several child rows can share a REFPKEY. Only the one at position 0 is ever
                    ' used; the others are left untouched.
                    If rows.Count <> 0 Then
                        result = CType(rows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                    Else
                        ' NewRow on the child table already sets the child's key to its
                        ' RowIdentifier through InitRow, and the next line replaces that value.
                        result = CType(t.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
                        ' Format "N" gives 32 hexadecimal digits with no hyphens or braces, so
                        ' each newly created child row gets a fresh key.
                        result.PKEY = Guid.NewGuid.ToString("N")
                        ' Copies the parent key by value. The link lasts only as long as this
                        ' row's PKEY keeps the value it had at this moment.
                        result.REFPKEY = Me.PKEY
                        ' The row is added before being returned, so a later access should find it
                        ' through the REFPKEY index instead of creating another one.
                        t.AddRow(result)
                    End If
                    Return result
                End Get
            End Property

            ''' <summary>
            ''' The getter returns VALUEDB of the linked child row, creating that row first if
            ''' needed. A fresh child row has Nothing in VALUEDB, because the column's default is
            ''' Nothing.
            ''' </summary>
            Public Property LastModifiedBy As String
                Get
                    Return USERDATAENIDBER_Row.VALUEDB
                End Get
                Set(v As String)
                    ' With evaluates USERDATAENIDBER_Row once, so the comparison and both
                    ' assignments act on the same child row and the lookup runs only once.
                    With USERDATAENIDBER_Row
                        ' Writes nothing when Compare.String reports the values as equal. For
                        ' example, if VALUEDB is "A", setting "A" leaves the row as it was, while
                        ' setting "B" changes the row.
                        If Not Compare.String(.VALUEDB, v) Then
                            .VALUEDB = v
                            ' VALUE receives the same text as VALUEDB, so right after this setter
                            ' runs, LastModifiedBy and LastModifiedBy_DESC return the same string.
                            .VALUE = v
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Reads VALUE rather than VALUEDB. It differs from LastModifiedBy only when VALUE was
            ''' set some other way than through the setter above.
            ''' </summary>
            Public ReadOnly Property LastModifiedBy_DESC As String
                Get
                    Return USERDATAENIDBER_Row.VALUE
                End Get
            End Property

#End Region

#Region "Relation USERDATZUIDBER"

            ''' <summary>
            ''' Works like USERDATAENIDBER_Row but against the USERDATZUIDBER child table. It
            ''' returns the first match on REFPKEY, or creates, links and adds a new row with a
            ''' fresh key.
            ''' </summary>
            Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
                Get
                    Dim result As USERDATZUIDBERTable.USERDATZUIDBERRow
                    ' The child table name here must match the one used in CreateChildTables and
                    ' in the relation created in the table constructor.
                    Dim t As USERDATZUIDBERTable = CType(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
                    ' The same index lookup on REFPKEY, keyed by this row's current PKEY.
                    Dim rows As ObroFen.Data.Collections.ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY)
                    If rows.Count <> 0 Then
                        result = CType(rows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                    Else
                        ' As with the other child table, InitRow's RowIdentifier key is
                        ' overwritten just below by a fresh value.
                        result = CType(t.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
                        result.PKEY = Guid.NewGuid.ToString("N")
                        result.REFPKEY = Me.PKEY
                        t.AddRow(result)
                    End If
                    Return result
                End Get
            End Property

            ''' <summary>
            ''' Stores its text in VALUEDB of the USERDATZUIDBER child row. The setter updates VALUE
            ''' along with it, following the same pattern as LastModifiedBy.
            ''' </summary>
            Public Property Author As String
                Get
                    Return USERDATZUIDBER_Row.VALUEDB
                End Get
                Set(v As String)
                    With USERDATZUIDBER_Row
                        ' The single With evaluation means one lookup. Nothing is written when
                        ' Compare.String reports the old and new values as equal.
                        If Not Compare.String(.VALUEDB, v) Then
                            .VALUEDB = v
                            .VALUE = v
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Returns VALUE of the second child row, which the Author setter keeps equal to
            ''' VALUEDB.
            ''' </summary>
            Public ReadOnly Property Author_DESC As String
                Get
                    Return USERDATZUIDBER_Row.VALUE
                End Get
            End Property

#End Region

        End Class

#End Region

    End Class

#End Region

    ''' <summary>
    ''' Child table for K541. Its REFPKEY holds the PKEY of the owning K541Row, and K541Row uses the
    ''' first matching row's VALUEDB and VALUE.
    ''' </summary>
    Public Class USERDATAENIDBERTable : Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"

        ''' <summary>
        ''' Flagged as primary key. InitRow fills it with the row identifier, and K541Row overwrites
        ''' it with a GUID string when it creates a row.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        ''' <summary>
        ''' Holds the parent row's PKEY. It is the column indexed by the lookup in K541Row and the
        ''' target of the relation defined in K541Table.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        ''' <summary>
        ''' The only non-string column; its default is 0 rather than Nothing.
        ''' </summary>
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)
        Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing)
        Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing)
        Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing)
        ''' <summary>
        ''' The VALUE and VALUEDB columns are the pair that the K541Row setters keep equal.
        ''' </summary>
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        ''' <summary>
        ''' The column K541Row compares against before it writes; it is the stored side of the pair.
        ''' </summary>
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

#End Region

#Region "Construction"

        ''' <summary>
        ''' Document-less form used by Clone; it registers columns but has no parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("USERDATAENIDBER")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Attaches the table to its K541 parent under the name that K541Table later uses to find
        ''' it for the relation and the row lookups.
        ''' </summary>
        Public Sub New(parentTable As K541Table)
            MyBase.New("USERDATAENIDBER", parentTable)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The clone starts with no parent table, and whatever else it holds depends on InitClone.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New USERDATAENIDBERTable())
        End Function

#End Region

#Region "Columns"

        ''' <summary>
        ''' The order here matches the order the columns are declared in.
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

#End Region


#Region "Rows"

        ''' <summary>
        ''' Keys each new child row by its RowIdentifier, which differs from the K541 table's use of
        ''' initialPrimaryKeyValue. Code that creates a child row through K541Row then replaces this
        ''' key with a GUID.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' InitRow runs as part of creating the row, so a row from NewRow already has a key before
        ''' a caller adds it with AddRow.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New USERDATAENIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(USERDATAENIDBERRow)
            End Get
        End Property

#End Region

#Region "TableKind"

        ''' <summary>
        ''' Standard, as opposed to the Relevant kind of the parent table.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.Standard
            End Get
        End Property

#End Region

#Region "Rows"

        ''' <summary>
        ''' A typed child row. Every accessor casts _container to USERDATAENIDBERTable, so the row
        ''' works only inside that table.
        ''' </summary>
        Public Class USERDATAENIDBERRow : Inherits ObroFen.Data.ModelRow

            Public Sub New(table As USERDATAENIDBERTable)
                MyBase.New(table)
            End Sub

#Region "mapped Columns"

            ''' <summary>
            ''' This key is set twice when K541Row creates a row: first by InitRow and then by the
            ''' GUID assignment.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATAENIDBERTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The parent's PKEY value. Changing it moves this row to another parent as far as the
            ''' REFPKEY index lookup is concerned.
            ''' </summary>
            Public Property REFPKEY As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Typed as Integer to match the column. An unset value reads as the column default of
            ''' 0.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return [Get](Of Integer)(CType(_container, USERDATAENIDBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(CType(_container, USERDATAENIDBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property ID As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).IDColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATAENIDBERTable).IDColumn, value)
                End Set
            End Property

            Public Property IDFIC As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).IDFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATAENIDBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).IDQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property IDDB As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).IDDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATAENIDBERTable).IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Holds the same text as VALUEDB whenever it was last written through the
            ''' LastModifiedBy setter.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The value that LastModifiedBy returns and compares against in its setter.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                End Set
            End Property
#End Region

        End Class

#End Region

    End Class

    ''' <summary>
    ''' Second child table of K541, with the same shape as USERDATAENIDBERTable. K541Row reads and
    ''' writes it through Author and Author_DESC.
    ''' </summary>
    Public Class USERDATZUIDBERTable : Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"

        ''' <summary>
        ''' Primary key, filled by InitRow and replaced with a GUID string when K541Row creates the
        ''' row.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)
        Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing)
        Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing)
        Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing)
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

#End Region

#Region "Construction"

        Protected Sub New()
            MyBase.New("USERDATZUIDBER")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Registers under the name "USERDATZUIDBER", which K541Table's relation and K541Row's
        ''' lookup must use exactly.
        ''' </summary>
        Public Sub New(parentTable As K541Table)
            MyBase.New("USERDATZUIDBER", parentTable)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Like the other child table, the clone is built without a parent.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New USERDATZUIDBERTable())
        End Function

#End Region

#Region "Columns"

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

#End Region


#Region "Rows"

        ''' <summary>
        ''' Same keying rule as the other child table: the row identifier becomes the initial
        ''' primary key.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Returns an initialised row but does not add it. K541Row calls AddRow itself after
        ''' setting PKEY and REFPKEY.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New USERDATZUIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(USERDATZUIDBERRow)
            End Get
        End Property

#End Region

#Region "TableKind"

        ''' <summary>
        ''' Standard, like the other child table.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.Standard
            End Get
        End Property

#End Region

#Region "Rows"

        ''' <summary>
        ''' A typed row for the second child table. Its accessors cast _container to
        ''' USERDATZUIDBERTable and throw InvalidCastException in any other container.
        ''' </summary>
        Public Class USERDATZUIDBERRow : Inherits ObroFen.Data.ModelRow

            Public Sub New(table As USERDATZUIDBERTable)
                MyBase.New(table)
            End Sub

#Region "mapped Columns"

            Public Property PKEY As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATZUIDBERTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Must equal the owning K541Row's PKEY for that row to find this one.
            ''' </summary>
            Public Property REFPKEY As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return [Get](Of Integer)(CType(_container, USERDATZUIDBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(CType(_container, USERDATZUIDBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property ID As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).IDColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATZUIDBERTable).IDColumn, value)
                End Set
            End Property

            Public Property IDFIC As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).IDFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATZUIDBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).IDQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property IDDB As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).IDDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATZUIDBERTable).IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The Author setter writes this together with VALUEDB, and Author_DESC reads it.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATZUIDBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The stored value that the Author getter returns and the setter compares first.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                End Set
            End Property
#End Region

        End Class

#End Region

    End Class

#Region "RowView"

    Partial Public Class K541RowView : Inherits ModelRowView

        ''' <summary>
        ''' DisplayName, from System.ComponentModel, gives property grids and binding the table
        ''' column's own name, without the "K541_" prefix that the property name carries.
        ''' </summary>
        <DisplayName("BESCHREIBUNGEL01")>
        Public Property K541_BESCHREIBUNGEL01 As String
            Get
                ' Casts _container to K541View to reach the view column. The column field is
                ' filled only by CreateColumns, so that must have run on the view before this is
                ' read.
                Return MyBase.Get(Of String)(CType(_container, K541View).K541_BESCHREIBUNGEL01Column)
            End Get
            Set(value As String)
                ' Writes through the view column, which points at the backing table's column; the
                ' change therefore lands in the underlying K541Row.
                [Set](Of String)(CType(_container, K541View).K541_BESCHREIBUNGEL01Column, value)
            End Set
        End Property

        <DisplayName("BESCHREIBUNGEL02")>
        Public Property K541_BESCHREIBUNGEL02 As String
            Get
                Return MyBase.Get(Of String)(CType(_container, K541View).K541_BESCHREIBUNGEL02Column)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, K541View).K541_BESCHREIBUNGEL02Column, value)
            End Set
        End Property

        <DisplayName("BESCHREIBUNGEL03")>
        Public Property K541_BESCHREIBUNGEL03 As String
            Get
                Return MyBase.Get(Of String)(CType(_container, K541View).K541_BESCHREIBUNGEL03Column)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, K541View).K541_BESCHREIBUNGEL03Column, value)
            End Set
        End Property

        <DisplayName("BESCHREIBUNGEL04")>
        Public Property K541_BESCHREIBUNGEL04 As String
            Get
                Return MyBase.Get(Of String)(CType(_container, K541View).K541_BESCHREIBUNGEL04Column)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, K541View).K541_BESCHREIBUNGEL04Column, value)
            End Set
        End Property

        <DisplayName("BESCHREIBUNGEL05")>
        Public Property K541_BESCHREIBUNGEL05 As String
            Get
                Return MyBase.Get(Of String)(CType(_container, K541View).K541_BESCHREIBUNGEL05Column)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, K541View).K541_BESCHREIBUNGEL05Column, value)
            End Set
        End Property

        <DisplayName("BEZEICHNUNG")>
        Public Property K541_BEZEICHNUNG As String
            Get
                Return MyBase.Get(Of String)(CType(_container, K541View).K541_BEZEICHNUNGColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, K541View).K541_BEZEICHNUNGColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Exposes the key as an ordinary read-write property. Changing it changes which child rows
        ''' the underlying K541Row finds through its REFPKEY lookups.
        ''' </summary>
        <DisplayName("PKEY")>
        Public Property K541_PKEY As String
            Get
                Return MyBase.Get(Of String)(CType(_container, K541View).K541_PKEYColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, K541View).K541_PKEYColumn, value)
            End Set
        End Property

        <DisplayName("RT_FIPASPRBEZEICHNUNG1")>
        Public Property K541_RT_FIPASPRBEZEICHNUNG1 As String
            Get
                Return MyBase.Get(Of String)(CType(_container, K541View).K541_RT_FIPASPRBEZEICHNUNG1Column)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, K541View).K541_RT_FIPASPRBEZEICHNUNG1Column, value)
            End Set
        End Property

        <DisplayName("RT_FIPASPRBEZEICHNUNG2")>
        Public Property K541_RT_FIPASPRBEZEICHNUNG2 As String
            Get
                Return MyBase.Get(Of String)(CType(_container, K541View).K541_RT_FIPASPRBEZEICHNUNG2Column)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, K541View).K541_RT_FIPASPRBEZEICHNUNG2Column, value)
            End Set
        End Property

        <DisplayName("RT_FIPASPRBEZEICHNUNG3")>
        Public Property K541_RT_FIPASPRBEZEICHNUNG3 As String
            Get
                Return MyBase.Get(Of String)(CType(_container, K541View).K541_RT_FIPASPRBEZEICHNUNG3Column)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, K541View).K541_RT_FIPASPRBEZEICHNUNG3Column, value)
            End Set
        End Property

        <DisplayName("RT_FIPASPRBEZEICHNUNG4")>
        Public Property K541_RT_FIPASPRBEZEICHNUNG4 As String
            Get
                Return MyBase.Get(Of String)(CType(_container, K541View).K541_RT_FIPASPRBEZEICHNUNG4Column)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, K541View).K541_RT_FIPASPRBEZEICHNUNG4Column, value)
            End Set
        End Property

        ''' <summary>
        ''' The RT_FIPASPRID properties pair by number with the RT_FIPASPRBEZEICHNUNG properties
        ''' above, mirroring the four column pairs of the table.
        ''' </summary>
        <DisplayName("RT_FIPASPRID1")>
        Public Property K541_RT_FIPASPRID1 As String
            Get
                Return MyBase.Get(Of String)(CType(_container, K541View).K541_RT_FIPASPRID1Column)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, K541View).K541_RT_FIPASPRID1Column, value)
            End Set
        End Property

        <DisplayName("RT_FIPASPRID2")>
        Public Property K541_RT_FIPASPRID2 As String
            Get
                Return MyBase.Get(Of String)(CType(_container, K541View).K541_RT_FIPASPRID2Column)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, K541View).K541_RT_FIPASPRID2Column, value)
            End Set
        End Property

        <DisplayName("RT_FIPASPRID3")>
        Public Property K541_RT_FIPASPRID3 As String
            Get
                Return MyBase.Get(Of String)(CType(_container, K541View).K541_RT_FIPASPRID3Column)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, K541View).K541_RT_FIPASPRID3Column, value)
            End Set
        End Property

        ''' <summary>
        ''' The last of the fifteen row-view properties; each of the fifteen view columns created in
        ''' CreateColumns has exactly one property here.
        ''' </summary>
        <DisplayName("RT_FIPASPRID4")>
        Public Property K541_RT_FIPASPRID4 As String
            Get
                Return MyBase.Get(Of String)(CType(_container, K541View).K541_RT_FIPASPRID4Column)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, K541View).K541_RT_FIPASPRID4Column, value)
            End Set
        End Property

    End Class

#End Region

End Class

End Namespace
