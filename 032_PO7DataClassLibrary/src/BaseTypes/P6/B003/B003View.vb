' Models B003 records in three layers: B003Table holds the stored columns, B003View exposes them
' under B003_-prefixed names, and B003RowView wraps each table row for that view. Data flows from
' a B003Document into a new B003Table. Its document constructor creates the columns first, then
' three child tables, then relations from its PKEY to each child's REFPKEY. The view then binds
' its own columns to the table's in CreateColumns. B003Row reaches child rows through an index on
' the child's REFPKEY column, keyed by its own PKEY. Several of its getters create the child row
' when none is found, so reading can add rows. The two USERDATA child tables share one layout and
' differ only in their names and in the B003Row properties that read them.
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic

Imports ObroFen.Data.Attributes
Imports ObroFen.Data.Collections
Imports ObroFen.Common.CommonFunctions

Imports PatConstants
Namespace BaseTypes.P6.B003

''' <summary>
''' A view over a B003Table whose columns carry the table's values under names prefixed with B003_.
''' The types nested below define that table, its row type, two of its child tables and the row
''' wrapper this view hands out.
''' </summary>
Public Class B003View
    Inherits ObroFen.Data.Specialized.ModelView



#Region "B003 columns"
    ''' <summary>
    ''' Backing fields for the view columns. Each stays Nothing until CreateColumns assigns it, and
    ''' each wraps the table column of the same name without the B003_ prefix.
    ''' </summary>
    Protected _B003_BEZEICHNUNGColumn As ModelColumn(Of String, String)
    Protected _B003_BEZEICHNUNG01Column As ModelColumn(Of String, String)
    Protected _B003_BEZEICHNUNG02Column As ModelColumn(Of String, String)
    Protected _B003_BEZEICHNUNG03Column As ModelColumn(Of String, String)
    Protected _B003_BEZEICHNUNG04Column As ModelColumn(Of String, String)
    Protected _B003_BEZEICHNUNG05Column As ModelColumn(Of String, String)
    ''' <summary>
    ''' Wraps the table's PKEY column, which is the one column B003Table marks with IsPKey.
    ''' </summary>
    Protected _B003_PKEYColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' The four RT_FIPASPRBEZEICHNUNG fields come before the four RT_FIPASPRID fields here. In
    ''' B003Table, by contrast, each ID sits right before the BEZEICHNUNG of the same number.
    ''' </summary>
    Protected _B003_RT_FIPASPRBEZEICHNUNG1Column As ModelColumn(Of String, String)
    Protected _B003_RT_FIPASPRBEZEICHNUNG2Column As ModelColumn(Of String, String)
    Protected _B003_RT_FIPASPRBEZEICHNUNG3Column As ModelColumn(Of String, String)
    Protected _B003_RT_FIPASPRBEZEICHNUNG4Column As ModelColumn(Of String, String)
    Protected _B003_RT_FIPASPRID1Column As ModelColumn(Of String, String)
    Protected _B003_RT_FIPASPRID2Column As ModelColumn(Of String, String)
    Protected _B003_RT_FIPASPRID3Column As ModelColumn(Of String, String)
    Protected _B003_RT_FIPASPRID4Column As ModelColumn(Of String, String)
#End Region

    ''' <summary>
    ''' Create a new view for a B003<see cref="B003Document">document</see>.
    ''' </summary>
    ''' <param name="document">The document containing the new table.</param>
    Public Sub New(ByVal document As B003Document)
        ' Builds a fresh B003Table for the document and hands it to the table constructor below.
        ' That table constructor also creates the child tables and relations, so each call of this
        ' constructor makes a new table with all of them.
        Me.New(New B003Table(document))
    End Sub

    ''' <summary>
    ''' Create a new view for a B003<see cref="B003Table">table</see>.
    ''' </summary>
    ''' <param name="mt">The table containing the new view.</param>
    Public Sub New(ByVal mt As B003Table)
        ' The name B003 passed to the base class is the same key that CreateColumns looks up in
        ' _tables to find this table again.
        MyBase.New("B003", mt)
    End Sub

    ''' <summary>
    ''' Builds the view as a child of an existing row view, reached along the given relation. The
    ''' base class receives the same B003 name as in the other constructors.
    ''' </summary>
    Public Sub New(ByVal parentRow As B003RowView, ByVal relation As ModelRelation)
        MyBase.New("B003", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the constructor above, but it starts from a raw B003Row of the table instead of its
    ''' B003RowView wrapper.
    ''' </summary>
    Public Sub New(ByVal parentRow As B003View.B003Table.B003Row, ByVal relation As ModelRelation)
        MyBase.New("B003", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Creates one view column per table column and registers each in Columns. The view columns are
    ''' added in alphabetical order of name, which differs from the order AddColumns gives the
    ''' table, so code must not assume matching column positions.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' Fetches the table registered under B003 and casts it to B003Table. Every column below is
        ' built from it, and the cast fails if that entry holds another table type.
        Dim toptable As B003View.B003Table = CType(_tables.Value("B003"), B003Table)
        ' Each view column gets its own name plus the table column it stands on. For example, view
        ' column B003_BEZEICHNUNG is bound to table column BEZEICHNUNG.
        _B003_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("B003_BEZEICHNUNG", toptable.BEZEICHNUNGColumn)
        ' Field assignment and Columns.Add go in pairs, so the public column properties and the
        ' Columns collection refer to the same column objects.
        Me.Columns.Add(_B003_BEZEICHNUNGColumn)
        _B003_BEZEICHNUNG01Column = New ModelColumn(Of String, String)("B003_BEZEICHNUNG01", toptable.BEZEICHNUNG01Column)
        Me.Columns.Add(_B003_BEZEICHNUNG01Column)
        _B003_BEZEICHNUNG02Column = New ModelColumn(Of String, String)("B003_BEZEICHNUNG02", toptable.BEZEICHNUNG02Column)
        Me.Columns.Add(_B003_BEZEICHNUNG02Column)
        _B003_BEZEICHNUNG03Column = New ModelColumn(Of String, String)("B003_BEZEICHNUNG03", toptable.BEZEICHNUNG03Column)
        Me.Columns.Add(_B003_BEZEICHNUNG03Column)
        _B003_BEZEICHNUNG04Column = New ModelColumn(Of String, String)("B003_BEZEICHNUNG04", toptable.BEZEICHNUNG04Column)
        Me.Columns.Add(_B003_BEZEICHNUNG04Column)
        _B003_BEZEICHNUNG05Column = New ModelColumn(Of String, String)("B003_BEZEICHNUNG05", toptable.BEZEICHNUNG05Column)
        Me.Columns.Add(_B003_BEZEICHNUNG05Column)
        ' The key column is bound in the middle of the list, between BEZEICHNUNG05 and the RT_
        ' columns, using the same two steps as every other column.
        _B003_PKEYColumn = New ModelColumn(Of String, String)("B003_PKEY", toptable.PKEYColumn)
        Me.Columns.Add(_B003_PKEYColumn)
        _B003_RT_FIPASPRBEZEICHNUNG1Column = New ModelColumn(Of String, String)("B003_RT_FIPASPRBEZEICHNUNG1", toptable.RT_FIPASPRBEZEICHNUNG1Column)
        Me.Columns.Add(_B003_RT_FIPASPRBEZEICHNUNG1Column)
        _B003_RT_FIPASPRBEZEICHNUNG2Column = New ModelColumn(Of String, String)("B003_RT_FIPASPRBEZEICHNUNG2", toptable.RT_FIPASPRBEZEICHNUNG2Column)
        Me.Columns.Add(_B003_RT_FIPASPRBEZEICHNUNG2Column)
        _B003_RT_FIPASPRBEZEICHNUNG3Column = New ModelColumn(Of String, String)("B003_RT_FIPASPRBEZEICHNUNG3", toptable.RT_FIPASPRBEZEICHNUNG3Column)
        Me.Columns.Add(_B003_RT_FIPASPRBEZEICHNUNG3Column)
        _B003_RT_FIPASPRBEZEICHNUNG4Column = New ModelColumn(Of String, String)("B003_RT_FIPASPRBEZEICHNUNG4", toptable.RT_FIPASPRBEZEICHNUNG4Column)
        Me.Columns.Add(_B003_RT_FIPASPRBEZEICHNUNG4Column)
        ' From here the four ID columns follow the four BEZEICHNUNG columns, unlike the table,
        ' where each ID comes right before its BEZEICHNUNG.
        _B003_RT_FIPASPRID1Column = New ModelColumn(Of String, String)("B003_RT_FIPASPRID1", toptable.RT_FIPASPRID1Column)
        Me.Columns.Add(_B003_RT_FIPASPRID1Column)
        _B003_RT_FIPASPRID2Column = New ModelColumn(Of String, String)("B003_RT_FIPASPRID2", toptable.RT_FIPASPRID2Column)
        Me.Columns.Add(_B003_RT_FIPASPRID2Column)
        _B003_RT_FIPASPRID3Column = New ModelColumn(Of String, String)("B003_RT_FIPASPRID3", toptable.RT_FIPASPRID3Column)
        Me.Columns.Add(_B003_RT_FIPASPRID3Column)
        _B003_RT_FIPASPRID4Column = New ModelColumn(Of String, String)("B003_RT_FIPASPRID4", toptable.RT_FIPASPRID4Column)
        Me.Columns.Add(_B003_RT_FIPASPRID4Column)
    End Sub

#Region "B003 column properties"

    ''' <summary>
    ''' Read-only accessors for the view columns. They return Nothing until CreateColumns has
    ''' assigned the fields, and B003RowView reads and writes every value through them.
    ''' </summary>
    Public ReadOnly Property B003_BEZEICHNUNGColumn As ModelColumn(Of String, String)
        Get
            Return _B003_BEZEICHNUNGColumn
        End Get
    End Property
    Public ReadOnly Property B003_BEZEICHNUNG01Column As ModelColumn(Of String, String)
        Get
            Return _B003_BEZEICHNUNG01Column
        End Get
    End Property
    Public ReadOnly Property B003_BEZEICHNUNG02Column As ModelColumn(Of String, String)
        Get
            Return _B003_BEZEICHNUNG02Column
        End Get
    End Property
    Public ReadOnly Property B003_BEZEICHNUNG03Column As ModelColumn(Of String, String)
        Get
            Return _B003_BEZEICHNUNG03Column
        End Get
    End Property
    Public ReadOnly Property B003_BEZEICHNUNG04Column As ModelColumn(Of String, String)
        Get
            Return _B003_BEZEICHNUNG04Column
        End Get
    End Property
    Public ReadOnly Property B003_BEZEICHNUNG05Column As ModelColumn(Of String, String)
        Get
            Return _B003_BEZEICHNUNG05Column
        End Get
    End Property
    ''' <summary>
    ''' Returns the view column bound to the table key, which B003RowView.B003_PKEY reads and
    ''' writes.
    ''' </summary>
    Public ReadOnly Property B003_PKEYColumn As ModelColumn(Of String, String)
        Get
            Return _B003_PKEYColumn
        End Get
    End Property
    Public ReadOnly Property B003_RT_FIPASPRBEZEICHNUNG1Column As ModelColumn(Of String, String)
        Get
            Return _B003_RT_FIPASPRBEZEICHNUNG1Column
        End Get
    End Property
    Public ReadOnly Property B003_RT_FIPASPRBEZEICHNUNG2Column As ModelColumn(Of String, String)
        Get
            Return _B003_RT_FIPASPRBEZEICHNUNG2Column
        End Get
    End Property
    Public ReadOnly Property B003_RT_FIPASPRBEZEICHNUNG3Column As ModelColumn(Of String, String)
        Get
            Return _B003_RT_FIPASPRBEZEICHNUNG3Column
        End Get
    End Property
    Public ReadOnly Property B003_RT_FIPASPRBEZEICHNUNG4Column As ModelColumn(Of String, String)
        Get
            Return _B003_RT_FIPASPRBEZEICHNUNG4Column
        End Get
    End Property
    ''' <summary>
    ''' The four ID accessors mirror the four RT_FIPASPRID view columns that CreateColumns bound to
    ''' the table columns of the same number.
    ''' </summary>
    Public ReadOnly Property B003_RT_FIPASPRID1Column As ModelColumn(Of String, String)
        Get
            Return _B003_RT_FIPASPRID1Column
        End Get
    End Property
    Public ReadOnly Property B003_RT_FIPASPRID2Column As ModelColumn(Of String, String)
        Get
            Return _B003_RT_FIPASPRID2Column
        End Get
    End Property
    Public ReadOnly Property B003_RT_FIPASPRID3Column As ModelColumn(Of String, String)
        Get
            Return _B003_RT_FIPASPRID3Column
        End Get
    End Property
    Public ReadOnly Property B003_RT_FIPASPRID4Column As ModelColumn(Of String, String)
        Get
            Return _B003_RT_FIPASPRID4Column
        End Get
    End Property
#End Region

    ''' <summary>
    ''' Wraps a row of the underlying table in a B003RowView bound to this view. The cast requires
    ''' the inner row to be a B003Row, which is the type B003Table.NewRow produces.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New B003RowView(Me, CType(innerRow, B003Table.B003Row))
    End Function

    ''' <summary>
    ''' Reports B003RowView as the row type, matching the wrapper that NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(B003View.B003RowView)
        End Get
    End Property

    ''' <summary>
    ''' Represents the table storing B003 data.
    ''' </summary>
    Public Class B003Table
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"
        ''' <summary>
        ''' identifier
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        ''' <summary>
        ''' These column fields are ReadOnly, so only constructors can assign them. That is why both
        ''' constructors below repeat the same fifteen assignments.
        ''' </summary>
        Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)
        Public ReadOnly BEZEICHNUNG01Column As ModelColumn(Of String)
        Public ReadOnly BEZEICHNUNG02Column As ModelColumn(Of String)
        Public ReadOnly BEZEICHNUNG03Column As ModelColumn(Of String)
        Public ReadOnly BEZEICHNUNG04Column As ModelColumn(Of String)
        Public ReadOnly BEZEICHNUNG05Column As ModelColumn(Of String)
        ''' <summary>
        ''' ID and BEZEICHNUNG fields alternate for each number from 1 to 4, in the same order
        ''' AddColumns uses to add them.
        ''' </summary>
        Public ReadOnly RT_FIPASPRID1Column As ModelColumn(Of String)
        Public ReadOnly RT_FIPASPRBEZEICHNUNG1Column As ModelColumn(Of String)
        Public ReadOnly RT_FIPASPRID2Column As ModelColumn(Of String)
        Public ReadOnly RT_FIPASPRBEZEICHNUNG2Column As ModelColumn(Of String)
        Public ReadOnly RT_FIPASPRID3Column As ModelColumn(Of String)
        Public ReadOnly RT_FIPASPRBEZEICHNUNG3Column As ModelColumn(Of String)
        Public ReadOnly RT_FIPASPRID4Column As ModelColumn(Of String)
        Public ReadOnly RT_FIPASPRBEZEICHNUNG4Column As ModelColumn(Of String)

#End Region

        ''' <summary>
        ''' Create a new table.
        ''' </summary>
        Protected Sub New()
            ' Parameterless form used by Clone. It builds the columns and calls InitClass, but
            ' unlike the document constructor it creates no child tables and no relations.
            MyBase.New("B003")
            ' Only PKEY is flagged with IsPKey True. The second constructor argument is Nothing
            ' for every table column in this file.
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
            BEZEICHNUNG01Column = New ModelColumn(Of String)("BEZEICHNUNG01", Nothing)
            BEZEICHNUNG02Column = New ModelColumn(Of String)("BEZEICHNUNG02", Nothing)
            BEZEICHNUNG03Column = New ModelColumn(Of String)("BEZEICHNUNG03", Nothing)
            BEZEICHNUNG04Column = New ModelColumn(Of String)("BEZEICHNUNG04", Nothing)
            BEZEICHNUNG05Column = New ModelColumn(Of String)("BEZEICHNUNG05", Nothing)
            RT_FIPASPRID1Column = New ModelColumn(Of String)("RT_FIPASPRID1", Nothing)
            RT_FIPASPRBEZEICHNUNG1Column = New ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG1", Nothing)
            RT_FIPASPRID2Column = New ModelColumn(Of String)("RT_FIPASPRID2", Nothing)
            RT_FIPASPRBEZEICHNUNG2Column = New ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG2", Nothing)
            RT_FIPASPRID3Column = New ModelColumn(Of String)("RT_FIPASPRID3", Nothing)
            RT_FIPASPRBEZEICHNUNG3Column = New ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG3", Nothing)
            RT_FIPASPRID4Column = New ModelColumn(Of String)("RT_FIPASPRID4", Nothing)
            RT_FIPASPRBEZEICHNUNG4Column = New ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG4", Nothing)

            ' AddColumns must come after the assignments above because it adds the field values
            ' themselves; called earlier, it would add Nothing for each column.
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Create a new table.
        ''' </summary>
        Public Sub New(ByVal document As B003Document)
            ' The constructor B003View uses for a document. It passes the document to the base
            ' class together with the table name B003.
            MyBase.New("B003", document)

            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
            BEZEICHNUNG01Column = New ModelColumn(Of String)("BEZEICHNUNG01", Nothing)
            BEZEICHNUNG02Column = New ModelColumn(Of String)("BEZEICHNUNG02", Nothing)
            BEZEICHNUNG03Column = New ModelColumn(Of String)("BEZEICHNUNG03", Nothing)
            BEZEICHNUNG04Column = New ModelColumn(Of String)("BEZEICHNUNG04", Nothing)
            BEZEICHNUNG05Column = New ModelColumn(Of String)("BEZEICHNUNG05", Nothing)
            RT_FIPASPRID1Column = New ModelColumn(Of String)("RT_FIPASPRID1", Nothing)
            RT_FIPASPRBEZEICHNUNG1Column = New ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG1", Nothing)
            RT_FIPASPRID2Column = New ModelColumn(Of String)("RT_FIPASPRID2", Nothing)
            RT_FIPASPRBEZEICHNUNG2Column = New ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG2", Nothing)
            RT_FIPASPRID3Column = New ModelColumn(Of String)("RT_FIPASPRID3", Nothing)
            RT_FIPASPRBEZEICHNUNG3Column = New ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG3", Nothing)
            RT_FIPASPRID4Column = New ModelColumn(Of String)("RT_FIPASPRID4", Nothing)
            RT_FIPASPRBEZEICHNUNG4Column = New ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG4", Nothing)


            ' Order matters here: columns first, then child tables, then relations. Each
            ' CreateRelation looks up PKEY in this table and REFPKEY in a child table by name, so
            ' both must already exist when it runs.
            AddColumns()
            CreateChildTables()
            ' Links this table's PKEY to REFPKEY in child table VGARTBER. B003Row finds child rows
            ' by the same pair, through an index on REFPKEY keyed by PKEY.
            CreateRelation("B003_VGARTBER", Columns.Column("PKEY"), Column("VGARTBER", "REFPKEY"), True)
            ' Same link for child table USERDATAENIDBER, whose rows B003Row reads through
            ' USERDATAENIDBER_Row.
            CreateRelation("B003_USERDATAENIDBER", Columns.Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)
            ' Same link for child table USERDATZUIDBER, whose rows B003Row reads through
            ' USERDATZUIDBER_Row.
            CreateRelation("B003_USERDATZUIDBER", Columns.Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)
            ' InitClass runs last in both constructors; here that means after the relations exist.
            InitClass()
        End Sub

        ''' <summary>
        ''' Copies through the parameterless constructor. The new table therefore starts with its
        ''' columns, but its own constructor adds none of the child tables or relations that the
        ''' document constructor adds.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New B003Table())
        End Function

        ''' <summary>
        ''' Add all columns to the table.
        ''' </summary>
        Protected Sub AddColumns()
            ' The order of these Adds fixes the table's column order: PKEY, BEZEICHNUNG,
            ' BEZEICHNUNG01 to 05, then the ID and BEZEICHNUNG pairs 1 to 4.
            Columns.Add(PKEYColumn)
            Columns.Add(BEZEICHNUNGColumn)
            Columns.Add(BEZEICHNUNG01Column)
            Columns.Add(BEZEICHNUNG02Column)
            Columns.Add(BEZEICHNUNG03Column)
            Columns.Add(BEZEICHNUNG04Column)
            Columns.Add(BEZEICHNUNG05Column)
            Columns.Add(RT_FIPASPRID1Column)
            Columns.Add(RT_FIPASPRBEZEICHNUNG1Column)
            Columns.Add(RT_FIPASPRID2Column)
            Columns.Add(RT_FIPASPRBEZEICHNUNG2Column)
            Columns.Add(RT_FIPASPRID3Column)
            Columns.Add(RT_FIPASPRBEZEICHNUNG3Column)
            Columns.Add(RT_FIPASPRID4Column)
            Columns.Add(RT_FIPASPRBEZEICHNUNG4Column)
        End Sub
        ''' <summary>
        ''' Each child table receives this table as its parent when constructed. The new tables are
        ''' not stored in fields; later code reaches them only by name, through Column and
        ''' GetSafeChildTableProperties.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            ' VGARTBER's table type comes from VGARTBERView, while the two USERDATA table types
            ' are nested in B003View further down this file.
            Dim TVGARTBER As New VGARTBERView.VGARTBERTable(Me)
            Dim TUSERDATAENIDBER As New B003View.USERDATAENIDBERTable(Me)
            Dim TUSERDATZUIDBER As New B003View.USERDATZUIDBERTable(Me)
        End Sub
        ''' <summary>
        ''' Create a view for the table.
        ''' </summary>
        ''' <param name="parentRelation">The parent relation containing this table.</param>
        ''' <returns>The view.</returns>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            ' Returns a view built from this table alone, whatever parent relation and parent row
            ' are passed in.
            Return New B003View(Me)
        End Function

        ''' <summary>
        ''' Gives each new row the key held in initialPrimaryKeyValue. The two USERDATA child tables
        ''' instead key each new row by its RowIdentifier.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = initialPrimaryKeyValue
            Return result
        End Function

        ''' <summary>
        ''' Creates a B003Row for this table and passes it through InitRow, so the returned row
        ''' already carries the initial key value.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New B003Row(Me))
        End Function

        ''' <summary>
        ''' Names B003Row, the type that NewRow builds.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(B003Table.B003Row)
            End Get
        End Property
        ''' <summary>
        ''' Reports Undefinded as this table's kind, while both USERDATA child tables report
        ''' NotCustImportand.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.Undefinded
            End Get
        End Property

#Region "B003Row"

        ''' <summary>
        ''' Represents one B003 row in the table.
        ''' </summary>
        Public Class B003Row
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' A row is tied to a B003Table. Every property below casts _container to B003Table to
            ''' reach its column, so those casts fail for a row held by any other table type.
            ''' </summary>
            Public Sub New(ByVal table As B003Table)
                MyBase.New(table)
            End Sub

#Region "properties"
            ''' <summary>
            ''' identifier
            ''' </summary>
            Public Property PKEY As String
                Get
                    ' PKEY is the value the child-row properties below look up in the REFPKEY
                    ' index. Changing it therefore changes which child rows those properties find,
                    ' and which rows they create.
                    Return [Get](Of String)(CType(_container, B003Table).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, B003Table).PKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The column properties follow one pattern: read and write one column of this row
            ''' through the base row's typed Get and Set.
            ''' </summary>
            Public Property BEZEICHNUNG As String
                Get
                    Return [Get](Of String)(CType(_container, B003Table).BEZEICHNUNGColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, B003Table).BEZEICHNUNGColumn, value)
                End Set
            End Property
            Public Property BEZEICHNUNG01 As String
                Get
                    Return [Get](Of String)(CType(_container, B003Table).BEZEICHNUNG01Column)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, B003Table).BEZEICHNUNG01Column, value)
                End Set
            End Property
            Public Property BEZEICHNUNG02 As String
                Get
                    Return [Get](Of String)(CType(_container, B003Table).BEZEICHNUNG02Column)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, B003Table).BEZEICHNUNG02Column, value)
                End Set
            End Property
            Public Property BEZEICHNUNG03 As String
                Get
                    Return [Get](Of String)(CType(_container, B003Table).BEZEICHNUNG03Column)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, B003Table).BEZEICHNUNG03Column, value)
                End Set
            End Property
            Public Property BEZEICHNUNG04 As String
                Get
                    Return [Get](Of String)(CType(_container, B003Table).BEZEICHNUNG04Column)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, B003Table).BEZEICHNUNG04Column, value)
                End Set
            End Property
            Public Property BEZEICHNUNG05 As String
                Get
                    Return [Get](Of String)(CType(_container, B003Table).BEZEICHNUNG05Column)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, B003Table).BEZEICHNUNG05Column, value)
                End Set
            End Property
            ''' <summary>
            ''' RT_FIPASPRID and RT_FIPASPRBEZEICHNUNG properties for numbers 1 to 4 each map to the
            ''' table column of the same name.
            ''' </summary>
            Public Property RT_FIPASPRID1 As String
                Get
                    Return [Get](Of String)(CType(_container, B003Table).RT_FIPASPRID1Column)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, B003Table).RT_FIPASPRID1Column, value)
                End Set
            End Property
            Public Property RT_FIPASPRBEZEICHNUNG1 As String
                Get
                    Return [Get](Of String)(CType(_container, B003Table).RT_FIPASPRBEZEICHNUNG1Column)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, B003Table).RT_FIPASPRBEZEICHNUNG1Column, value)
                End Set
            End Property
            Public Property RT_FIPASPRID2 As String
                Get
                    Return [Get](Of String)(CType(_container, B003Table).RT_FIPASPRID2Column)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, B003Table).RT_FIPASPRID2Column, value)
                End Set
            End Property
            Public Property RT_FIPASPRBEZEICHNUNG2 As String
                Get
                    Return [Get](Of String)(CType(_container, B003Table).RT_FIPASPRBEZEICHNUNG2Column)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, B003Table).RT_FIPASPRBEZEICHNUNG2Column, value)
                End Set
            End Property
            Public Property RT_FIPASPRID3 As String
                Get
                    Return [Get](Of String)(CType(_container, B003Table).RT_FIPASPRID3Column)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, B003Table).RT_FIPASPRID3Column, value)
                End Set
            End Property
            Public Property RT_FIPASPRBEZEICHNUNG3 As String
                Get
                    Return [Get](Of String)(CType(_container, B003Table).RT_FIPASPRBEZEICHNUNG3Column)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, B003Table).RT_FIPASPRBEZEICHNUNG3Column, value)
                End Set
            End Property
            Public Property RT_FIPASPRID4 As String
                Get
                    Return [Get](Of String)(CType(_container, B003Table).RT_FIPASPRID4Column)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, B003Table).RT_FIPASPRID4Column, value)
                End Set
            End Property
            Public Property RT_FIPASPRBEZEICHNUNG4 As String
                Get
                    Return [Get](Of String)(CType(_container, B003Table).RT_FIPASPRBEZEICHNUNG4Column)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, B003Table).RT_FIPASPRBEZEICHNUNG4Column, value)
                End Set
            End Property


            ''' <summary>
            ''' Get row number index of VGARTBER_Row.
            ''' </summary>
            Default Public ReadOnly Property VGARTBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As VGARTBERView.VGARTBERTable.VGARTBERRow
                Get
                    ' Looks up the child table registered as VGARTBER and casts it. The cast needs
                    ' that table to be a VGARTBERTable, which is the type CreateChildTables gives
                    ' it.
                    Dim table As VGARTBERView.VGARTBERTable = CType(GetSafeChildTableProperties("VGARTBER"), VGARTBERView.VGARTBERTable)
                    ' Asks the index over REFPKEY for the rows whose REFPKEY equals this row's
                    ' PKEY. This is the same column pair that the B003_VGARTBER relation links.
                    Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
                    Dim result As VGARTBERView.VGARTBERTable.VGARTBERRow
                    ' Three outcomes: an existing row at rowIndex; new rows created up to rowIndex
                    ' when ensureRow is True; or Nothing otherwise.
                    If rows.Count > rowIndex Then
                        ' rowIndex is a position in the collection the index returns, not a value
                        ' of IDX, so rows are picked in the index's order.
                        result = CType(rows(rowIndex), VGARTBERView.VGARTBERTable.VGARTBERRow)
                    ElseIf ensureRow Then
                        ' Keeps adding rows while the collection is too short. For example,
                        ' rowIndex 2 with no rows yet creates rows with IDX 0, 1 and 2, and the
                        ' last one created is returned.
                        While rows.Count <= rowIndex
                            ' Each new child row comes from the child table's NewRow, so that
                            ' table's InitRow runs on it first.
                            result = CType(table.NewRow(), VGARTBERView.VGARTBERTable.VGARTBERRow)
                            ' Each created row gets a fresh key in the N format, 32 hex digits
                            ' without hyphens, which replaces any key NewRow set.
                            result.PKEY = System.Guid.NewGuid().ToString("N")
                            ' Setting REFPKEY to this parent's PKEY is what makes the index lookup
                            ' above return the new row.
                            result.REFPKEY = PKEY
                            ' IDX takes the count from before the add, so it matches the row's
                            ' position in rows when rows are only added here.
                            result.IDX = rows.Count
                            ' AddRow puts the row into the table. The loop depends on the new row
                            ' appearing in rows, because rows.Count is read again before each
                            ' pass.
                            table.AddRow(result)
                        End While
                    Else
                        ' Without ensureRow, a missing position reads as Nothing and no row is
                        ' created.
                        result = Nothing
                    End If
                    Return result
                End Get
            End Property

            ''' <summary>
            ''' Returns every VGARTBER child row whose REFPKEY equals this PKEY, typed as
            ''' VGARTBERRow. Unlike the indexed property, it creates nothing when there are none.
            ''' </summary>
            Public ReadOnly Property VGARTBER_Rows As IEnumerable(Of VGARTBERView.VGARTBERTable.VGARTBERRow)
                Get
                    Dim table As VGARTBERView.VGARTBERTable = CType(GetSafeChildTableProperties("VGARTBER"), VGARTBERView.VGARTBERTable)
                    Return table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of VGARTBERView.VGARTBERTable.VGARTBERRow)()
                End Get
            End Property


            ''' <summary>
            ''' Indexed access to VALUEDB of the child row at a position. Reading never creates
            ''' rows; writing first creates any missing rows up to the index.
            ''' </summary>
            Public Property VGARTEl(index As Integer) As String
                Get
                    Dim x As VGARTBERView.VGARTBERTable.VGARTBERRow = VGARTBER_Row(index, False)
                    ' A missing row reads as Nothing, the same result as an existing row whose
                    ' VALUEDB is Nothing.
                    If x Is Nothing Then Return Nothing
                    Return x.VALUEDB
                End Get
                Set(value As String)
                    ' Passing ensureRow True guarantees the assignment has a row to write to. For
                    ' example, setting index 1 on a parent with no children adds two rows but
                    ' writes only to the second.
                    VGARTBER_Row(index, True).VALUEDB = value
                End Set
            End Property

            ''' <summary>
            ''' Returns the one USERDATAENIDBER child row for this PKEY, creating and adding it when
            ''' none exists. Even a read can therefore add a row to the child table.
            ''' </summary>
            Public ReadOnly Property USERDATAENIDBER_Row As B003View.USERDATAENIDBERTable.USERDATAENIDBERRow
                Get
                    Dim table As B003View.USERDATAENIDBERTable = CType(GetSafeChildTableProperties("USERDATAENIDBER"), B003View.USERDATAENIDBERTable)
                    Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
                    Dim result As B003View.USERDATAENIDBERTable.USERDATAENIDBERRow
                    ' When several rows share this REFPKEY, only the first one in the index's
                    ' order is used.
                    If rows.Count <> 0 Then
                        result = CType(rows(0), B003View.USERDATAENIDBERTable.USERDATAENIDBERRow)
                    Else
                        ' Same creation steps as VGARTBER_Row, except that IDX is left unset,
                        ' since only one row per parent is expected here.
                        result = CType(table.NewRow(), B003View.USERDATAENIDBERTable.USERDATAENIDBERRow)
                        result.PKEY = System.Guid.NewGuid().ToString("N")
                        result.REFPKEY = PKEY
                        table.AddRow(result)
                    End If
                    Return result
                End Get
            End Property
            ''' <summary>
            ''' Value kept in VALUEDB of the USERDATAENIDBER child row. Reading it goes through
            ''' USERDATAENIDBER_Row, so it creates that row if it is missing.
            ''' </summary>
            Public Property LastModifiedBy As String
                Get
                    Return USERDATAENIDBER_Row.VALUEDB
                End Get
                Set(value As String)
                    ' The With block evaluates USERDATAENIDBER_Row once, so the comparison and
                    ' both assignments act on the same child row.
                    With USERDATAENIDBER_Row
                        ' Skips the write when Compare.String finds the stored VALUEDB equal to
                        ' the new value, so setting an unchanged value leaves both columns
                        ' untouched.
                        If Not Compare.String(.VALUEDB, value) Then
                            ' VALUEDB and VALUE are set together to the same value. LastModifiedBy
                            ' reads VALUEDB, and LastModifiedBy_DESC reads VALUE.
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' Returns VALUE of the same child row. The setter above keeps it equal to VALUEDB, but
            ''' code that writes VALUE directly can make the two differ.
            ''' </summary>
            Public ReadOnly Property LastModifiedBy_DESC() As String
                Get
                    Return USERDATAENIDBER_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' Twin of USERDATAENIDBER_Row for the USERDATZUIDBER table, with the same
            ''' find-or-create steps and the same first-row rule.
            ''' </summary>
            Public ReadOnly Property USERDATZUIDBER_Row As B003View.USERDATZUIDBERTable.USERDATZUIDBERRow
                Get
                    Dim table As B003View.USERDATZUIDBERTable = CType(GetSafeChildTableProperties("USERDATZUIDBER"), B003View.USERDATZUIDBERTable)
                    Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
                    Dim result As B003View.USERDATZUIDBERTable.USERDATZUIDBERRow
                    If rows.Count <> 0 Then
                        result = CType(rows(0), B003View.USERDATZUIDBERTable.USERDATZUIDBERRow)
                    Else
                        result = CType(table.NewRow(), B003View.USERDATZUIDBERTable.USERDATZUIDBERRow)
                        result.PKEY = System.Guid.NewGuid().ToString("N")
                        result.REFPKEY = PKEY
                        table.AddRow(result)
                    End If
                    Return result
                End Get
            End Property
            ''' <summary>
            ''' Same pattern as LastModifiedBy, but stored in the USERDATZUIDBER child row, so a
            ''' read through the getter may add that row.
            ''' </summary>
            Public Property Author As String
                Get
                    Return USERDATZUIDBER_Row.VALUEDB
                End Get
                Set(value As String)
                    ' Same single evaluation and equality check as LastModifiedBy: one child row,
                    ' and no write when the value is unchanged.
                    With USERDATZUIDBER_Row
                        If Not Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' Returns VALUE of the USERDATZUIDBER row, which Author's setter keeps equal to its
            ''' VALUEDB.
            ''' </summary>
            Public ReadOnly Property Author_DESC() As String
                Get
                    Return USERDATZUIDBER_Row.VALUE
                End Get
            End Property


#End Region


        End Class
#End Region
    End Class


#Region "B003ChildTables"
#Region "USERDATAENIDBERTable"
    ''' <summary>
    ''' Child table of B003 with its own key, a REFPKEY holding the parent's PKEY, an IDX, and
    ''' parallel ID and VALUE column families. B003Row uses its REFPKEY index and its VALUE and
    ''' VALUEDB columns.
    ''' </summary>
    Public Class USERDATAENIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        ''' <summary>
        ''' IDX is the one Integer column; all the other columns are strings.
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
        ''' Create a new USERDATAENIDBER table.
        ''' </summary>
        Protected Sub New()
            ' Parameterless form used by Clone. It gets no parent table, only the columns and
            ' InitClass.
            MyBase.New("USERDATAENIDBER")
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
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
        ''' Create a new USERDATAENIDBER table.
        ''' </summary>
        Public Sub New(parentTable As B003Table)
            ' The name passed here, USERDATAENIDBER, is the one B003Table uses in CreateRelation
            ' and B003Row uses in GetSafeChildTableProperties.
            MyBase.New("USERDATAENIDBER", parentTable)

            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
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

            ' Same column order and the same InitClass step as the parameterless form.
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Copies through the parameterless constructor, so the copy is built without a parent
        ''' table.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New USERDATAENIDBERTable())
        End Function

        ''' <summary>
        ''' Add all columns to the USERDATAENIDBER table.
        ''' </summary>
        Protected Sub AddColumns()
            ' Fixes the column order: key, REFPKEY and IDX, then the five ID columns, then the
            ' five VALUE columns.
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
        ''' New rows take their RowIdentifier as the key. B003Row's find-or-create getter then
        ''' overwrites that key with a GUID string.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Builds a USERDATAENIDBERRow and keys it through InitRow before returning it.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New USERDATAENIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(USERDATAENIDBERRow)
            End Get
        End Property

        ''' <summary>
        ''' NotCustImportand is the kind shared by both USERDATA tables, unlike the parent's
        ''' Undefinded.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.NotCustImportand
            End Get
        End Property

        ''' <summary>
        ''' Typed row for USERDATAENIDBERTable. Every property casts _container to that table to
        ''' reach its column.
        ''' </summary>
        Public Class USERDATAENIDBERRow
            Inherits ObroFen.Data.ModelRow
            Public Sub New(ByVal table As USERDATAENIDBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATAENIDBERTable).PKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' REFPKEY holds the parent's PKEY and is the key of the index B003Row searches.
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
            ''' Integer-valued column, so it is read and written with Get(Of Integer) and Set(Of
            ''' Integer) rather than the string forms.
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
            ''' VALUE is what LastModifiedBy_DESC returns.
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
            ''' VALUEDB is what LastModifiedBy returns, and its setter compares against it before
            ''' writing.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class
    End Class
#End Region

#Region "USERDATZUIDBERTable"
    ''' <summary>
    ''' Same layout and behavior as USERDATAENIDBERTable, under the name USERDATZUIDBER. B003Row
    ''' exposes its VALUEDB and VALUE as Author and Author_DESC.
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
        ''' Create a new USERDATZUIDBER table.
        ''' </summary>
        Protected Sub New()
            ' Parameterless form used by Clone, without a parent table.
            MyBase.New("USERDATZUIDBER")
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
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
        ''' Create a new USERDATZUIDBER table.
        ''' </summary>
        Public Sub New(parentTable As B003Table)
            ' The name USERDATZUIDBER must match the lookups in B003Table's CreateRelation and in
            ' B003Row.
            MyBase.New("USERDATZUIDBER", parentTable)

            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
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
        ''' Copies through the parameterless constructor, so the copy has no parent table from its
        ''' constructor.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New USERDATZUIDBERTable())
        End Function

        ''' <summary>
        ''' Add all columns to the USERDATZUIDBER table.
        ''' </summary>
        Protected Sub AddColumns()
            ' Same column order as in USERDATAENIDBERTable.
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
        ''' Keys new rows by RowIdentifier; USERDATZUIDBER_Row then replaces that key with a GUID
        ''' string.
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
        ''' Same kind as USERDATAENIDBERTable.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.NotCustImportand
            End Get
        End Property

        ''' <summary>
        ''' Typed row for USERDATZUIDBERTable. Each property casts _container to that table to reach
        ''' its column.
        ''' </summary>
        Public Class USERDATZUIDBERRow
            Inherits ObroFen.Data.ModelRow
            Public Sub New(ByVal table As USERDATZUIDBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATZUIDBERTable).PKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Parent link searched by USERDATZUIDBER_Row through the REFPKEY index.
            ''' </summary>
            Public Property REFPKEY As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Integer column, left unset by USERDATZUIDBER_Row when it creates a row.
            ''' </summary>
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
            ''' Returned by Author_DESC and kept equal to VALUEDB by Author's setter.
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
            ''' Returned by Author and compared with the incoming value before any write.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class
    End Class
#End Region
#End Region

    Partial Public Class B003RowView
        Inherits ModelRowView

#Region "Properties"
        ''' <summary>
        ''' DisplayName supplies the label that component-model consumers such as property grids and
        ''' data binding show. Here that label is the table column name without the B003_ prefix.
        ''' </summary>
        <System.ComponentModel.DisplayName("BEZEICHNUNG")>
        Public Property B003_BEZEICHNUNG As String
            Get
                ' Reads through the view column that CreateColumns bound to BEZEICHNUNG. The cast
                ' requires this row view to belong to a B003View.
                Return [Get](Of String)(CType(_container, B003View).B003_BEZEICHNUNGColumn)
            End Get
            Set(value As String)
                ' Writes go through the same view column, so the view columns must already exist
                ' when values are set.
                [Set](Of String)(CType(_container, B003View).B003_BEZEICHNUNGColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("BEZEICHNUNG01")>
        Public Property B003_BEZEICHNUNG01 As String
            Get
                Return [Get](Of String)(CType(_container, B003View).B003_BEZEICHNUNG01Column)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, B003View).B003_BEZEICHNUNG01Column, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("BEZEICHNUNG02")>
        Public Property B003_BEZEICHNUNG02 As String
            Get
                Return [Get](Of String)(CType(_container, B003View).B003_BEZEICHNUNG02Column)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, B003View).B003_BEZEICHNUNG02Column, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("BEZEICHNUNG03")>
        Public Property B003_BEZEICHNUNG03 As String
            Get
                Return [Get](Of String)(CType(_container, B003View).B003_BEZEICHNUNG03Column)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, B003View).B003_BEZEICHNUNG03Column, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("BEZEICHNUNG04")>
        Public Property B003_BEZEICHNUNG04 As String
            Get
                Return [Get](Of String)(CType(_container, B003View).B003_BEZEICHNUNG04Column)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, B003View).B003_BEZEICHNUNG04Column, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("BEZEICHNUNG05")>
        Public Property B003_BEZEICHNUNG05 As String
            Get
                Return [Get](Of String)(CType(_container, B003View).B003_BEZEICHNUNG05Column)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, B003View).B003_BEZEICHNUNG05Column, value)
            End Set
        End Property
        ''' <summary>
        ''' Reads and writes the view column that CreateColumns bound to the table key.
        ''' </summary>
        <System.ComponentModel.DisplayName("PKEY")>
        Public Property B003_PKEY As String
            Get
                Return [Get](Of String)(CType(_container, B003View).B003_PKEYColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, B003View).B003_PKEYColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' Each RT_FIPASPRBEZEICHNUNG property uses the view column of the same number.
        ''' </summary>
        <System.ComponentModel.DisplayName("RT_FIPASPRBEZEICHNUNG1")>
        Public Property B003_RT_FIPASPRBEZEICHNUNG1 As String
            Get
                Return [Get](Of String)(CType(_container, B003View).B003_RT_FIPASPRBEZEICHNUNG1Column)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, B003View).B003_RT_FIPASPRBEZEICHNUNG1Column, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("RT_FIPASPRBEZEICHNUNG2")>
        Public Property B003_RT_FIPASPRBEZEICHNUNG2 As String
            Get
                Return [Get](Of String)(CType(_container, B003View).B003_RT_FIPASPRBEZEICHNUNG2Column)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, B003View).B003_RT_FIPASPRBEZEICHNUNG2Column, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("RT_FIPASPRBEZEICHNUNG3")>
        Public Property B003_RT_FIPASPRBEZEICHNUNG3 As String
            Get
                Return [Get](Of String)(CType(_container, B003View).B003_RT_FIPASPRBEZEICHNUNG3Column)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, B003View).B003_RT_FIPASPRBEZEICHNUNG3Column, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("RT_FIPASPRBEZEICHNUNG4")>
        Public Property B003_RT_FIPASPRBEZEICHNUNG4 As String
            Get
                Return [Get](Of String)(CType(_container, B003View).B003_RT_FIPASPRBEZEICHNUNG4Column)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, B003View).B003_RT_FIPASPRBEZEICHNUNG4Column, value)
            End Set
        End Property
        ''' <summary>
        ''' Each RT_FIPASPRID property uses the view column of the same number.
        ''' </summary>
        <System.ComponentModel.DisplayName("RT_FIPASPRID1")>
        Public Property B003_RT_FIPASPRID1 As String
            Get
                Return [Get](Of String)(CType(_container, B003View).B003_RT_FIPASPRID1Column)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, B003View).B003_RT_FIPASPRID1Column, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("RT_FIPASPRID2")>
        Public Property B003_RT_FIPASPRID2 As String
            Get
                Return [Get](Of String)(CType(_container, B003View).B003_RT_FIPASPRID2Column)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, B003View).B003_RT_FIPASPRID2Column, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("RT_FIPASPRID3")>
        Public Property B003_RT_FIPASPRID3 As String
            Get
                Return [Get](Of String)(CType(_container, B003View).B003_RT_FIPASPRID3Column)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, B003View).B003_RT_FIPASPRID3Column, value)
            End Set
        End Property
        ''' <summary>
        ''' Last property of the wrapper. None of its properties reach the child tables; those are
        ''' reached through B003Row.
        ''' </summary>
        <System.ComponentModel.DisplayName("RT_FIPASPRID4")>
        Public Property B003_RT_FIPASPRID4 As String
            Get
                Return [Get](Of String)(CType(_container, B003View).B003_RT_FIPASPRID4Column)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, B003View).B003_RT_FIPASPRID4Column, value)
            End Set
        End Property



#End Region


    End Class

End Class

End Namespace
