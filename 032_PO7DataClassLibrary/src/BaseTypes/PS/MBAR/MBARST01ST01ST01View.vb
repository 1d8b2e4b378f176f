Imports ObroFen.Data.Generic
Imports ObroFen.Data
Imports ObroFen.Interfaces
Imports ObroFen.Data.Specialized
Imports ObroFen.Collections.Generic
Imports ObroFen.Data.Collections
Imports PatConstants

Namespace BaseTypes.PS.MBAR
''' <summary>
''' This view covers the MBARST01ST01ST01 table and also carries columns that read from its FUNCTION
''' and FUNCTIONICON child tables. One view row therefore shows an entry together with its function
''' and icon values.
''' </summary>
Public Class MBARST01ST01ST01View
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Tables"
    ' @GenerateCodeFrom="BaseTypes/PS/MBAR.vb"
    Public Class MBARST01ST01ST01Table
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"
        ''' <summary>
        ''' PKEY is the only key column of the table, and InitRow fills it from the row identifier.
        ''' Relation1 starts from it, and so do the relations to FUNCTION and FUNCTIONICON, so every
        ''' link to sub-entries and to child rows depends on its value.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        ''' <summary>
        ''' USERDATZUIDBER and USERDATAENIDBER are plain String columns. Apart from their row
        ''' properties, nothing in this class reads or writes them, and the view builds no column on
        ''' them, so they are reached only through a table row.
        ''' </summary>
        Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)
        Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)
        ''' <summary>
        ''' REFPKEY and REFPKEYMAIN belong to this table itself. No relation created in this class
        ''' uses either of them, because all three relations here start from PKEY and the self
        ''' relation ends on PARENTFUNCTION.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
        ''' <summary>
        ''' IDX is an Integer defaulting to 0. Child rows of FUNCTION and FUNCTIONICON get IDX from
        ''' their position when FUNCTION_Row or FUNCTIONICON_Row adds them, but rows of this table
        ''' get no such treatment here.
        ''' </summary>
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly FUNCTIONCAPTIONColumn As ModelColumn(Of String)
        Public ReadOnly FUNCTIONSTYLEColumn As ModelColumn(Of Integer)
        ''' <summary>
        ''' PARENTFUNCTION is a String that Relation1 compares with PKEY. It must hold a key value
        ''' produced by InitRow or set by a caller, not a caption or other text.
        ''' </summary>
        Public ReadOnly PARENTFUNCTIONColumn As ModelColumn(Of String)
        Public ReadOnly ISENABLEDColumn As ModelColumn(Of Integer)
        Public ReadOnly HASSUBITEMSColumn As ModelColumn(Of Integer)
        Public ReadOnly VISIBILITYColumn As ModelColumn(Of Integer)
        ''' <summary>
        ''' FNCOPARAMS and SHORTCUT are free String columns with no default text. Nothing in this
        ''' class parses or checks their content.
        ''' </summary>
        Public ReadOnly FNCOPARAMSColumn As ModelColumn(Of String)
        Public ReadOnly SHORTCUTColumn As ModelColumn(Of String)
        ''' <summary>
        ''' BUTTONTYPE is the last column declared and the last one AddColumns adds, so it has the
        ''' highest position in the table's column set.
        ''' </summary>
        Public ReadOnly BUTTONTYPEColumn As ModelColumn(Of Integer)
#End Region

#Region "Initialization"
        ''' <summary>
        ''' The parameterless constructor builds the columns only: no parent table, no child tables
        ''' and no relations. Clone uses it, so whatever a clone has beyond these columns comes from
        ''' InitClone.
        ''' </summary>
        Protected Sub New()
            ' The name passed here is the table name that Relation1 looks up for PARENTFUNCTION
            ' and that the view's CreateColumns looks up in _tables. All three places must use the
            ' same spelling.
            MyBase.New("MBARST01ST01ST01")
            ' Only PKEY is marked as key, and InitRow fills it through PrimaryKeyColumn. String
            ' columns start as Nothing and Integer columns as 0. A new entry therefore has
            ' ISENABLED, HASSUBITEMS, VISIBILITY, FUNCTIONSTYLE and BUTTONTYPE all at 0 until they
            ' are set.
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
            USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)

            ' From FUNCTIONCAPTION to BUTTONTYPE, these nine columns, together with PKEY, are
            ' exactly the ten columns the view exposes. The other four columns above are never
            ' shown through a view row.
            FUNCTIONCAPTIONColumn = New ModelColumn(Of String)("FUNCTIONCAPTION", Nothing)
            FUNCTIONSTYLEColumn = New ModelColumn(Of Integer)("FUNCTIONSTYLE", 0)
            PARENTFUNCTIONColumn = New ModelColumn(Of String)("PARENTFUNCTION", Nothing)
            ISENABLEDColumn = New ModelColumn(Of Integer)("ISENABLED", 0)
            HASSUBITEMSColumn = New ModelColumn(Of Integer)("HASSUBITEMS", 0)
            VISIBILITYColumn = New ModelColumn(Of Integer)("VISIBILITY", 0)
            FNCOPARAMSColumn = New ModelColumn(Of String)("FNCOPARAMS", Nothing)
            SHORTCUTColumn = New ModelColumn(Of String)("SHORTCUT", Nothing)
            BUTTONTYPEColumn = New ModelColumn(Of Integer)("BUTTONTYPE", 0)
            ' AddColumns adds the fields as they stand, so every column field has to be assigned
            ' before this call.
            AddColumns()
            ' InitClass runs only once the columns are in place, both here and at the end of the
            ' other constructor, where it also follows the relations.
            InitClass()
        End Sub

        ''' <summary>
        ''' This constructor places the new table under an MBARST01ST01Table. It then builds the
        ''' full shape: columns, child tables, the self relation and the two child relations, in
        ''' that order.
        ''' </summary>
        Public Sub New(ByVal parentTable As MBARST01ST01View.MBARST01ST01Table)
            ' The base constructor gets the same table name as the parameterless one, plus the
            ' parent table. That keeps the name lookups in Relation1 and CreateColumns valid for
            ' tables built either way.
            MyBase.New("MBARST01ST01ST01", parentTable)
            ' The column set here must match the parameterless constructor column for column.
            ' Clone builds its copy through that one.
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
            USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)

            FUNCTIONCAPTIONColumn = New ModelColumn(Of String)("FUNCTIONCAPTION", Nothing)
            FUNCTIONSTYLEColumn = New ModelColumn(Of Integer)("FUNCTIONSTYLE", 0)
            PARENTFUNCTIONColumn = New ModelColumn(Of String)("PARENTFUNCTION", Nothing)
            ISENABLEDColumn = New ModelColumn(Of Integer)("ISENABLED", 0)
            HASSUBITEMSColumn = New ModelColumn(Of Integer)("HASSUBITEMS", 0)
            VISIBILITYColumn = New ModelColumn(Of Integer)("VISIBILITY", 0)
            FNCOPARAMSColumn = New ModelColumn(Of String)("FNCOPARAMS", Nothing)
            SHORTCUTColumn = New ModelColumn(Of String)("SHORTCUT", Nothing)
            BUTTONTYPEColumn = New ModelColumn(Of Integer)("BUTTONTYPE", 0)
            ' AddColumns must come before the relations. Each relation reads PKEY back through
            ' MyBase.Columns.Column, and that lookup can only find columns already added to the
            ' collection.
            AddColumns()

            ' The child tables must exist before the relations below. CreateRelation finds
            ' FUNCTION.REFPKEY and FUNCTIONICON.REFPKEY by table name.
            CreateChildTables()
            ' child relations
            MyBase.CreateRelation(
                "Relation1",
                MyBase.Columns.Column("PKEY"),
                MyBase.Column("MBARST01ST01ST01", "PARENTFUNCTION"),
                False)
            ' Relation1 above links PKEY to PARENTFUNCTION inside this same table, so an entry's
            ' sub-entries are rows of this table. It is the only relation created with False; the
            ' two child relations are created with True.
            MyBase.CreateRelation(
                "MBARST01ST01ST01_FUNCTION",
                MyBase.Columns.Column("PKEY"),
                MyBase.Column("FUNCTION", "REFPKEY"),
                True)
            ' The FUNCTIONICON relation has the same form as the FUNCTION one: source column PKEY,
            ' child column REFPKEY, flag True. Each relation name joins this table's name and the
            ' child table's name with an underscore.
            MyBase.CreateRelation(
                "MBARST01ST01ST01_FUNCTIONICON",
                MyBase.Columns.Column("PKEY"),
                MyBase.Column("FUNCTIONICON", "REFPKEY"),
                True)

            ' InitClass comes after the three relations, so it sees the table with its columns,
            ' its child tables and all its relations already set up.
            InitClass()
        End Sub

        ''' <summary>
        ''' The result is typed as ModelTable. Typed access to the column fields on the copy
        ''' therefore needs a cast back to MBARST01ST01ST01Table.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New MBARST01ST01ST01Table())
        End Function

        ''' <summary>
        ''' Both constructors call this. A new column needs a field, an assignment in both
        ''' constructors and a line here.
        ''' </summary>
        Protected Sub AddColumns()
            ' Columns are added in field declaration order, with PKEY first. CreateColumns in the
            ' view adds its columns in name order instead, so a column's position in the table and
            ' its position in the view generally differ.
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(USERDATZUIDBERColumn)
            Me.Columns.Add(USERDATAENIDBERColumn)
            Me.Columns.Add(REFPKEYColumn)
            Me.Columns.Add(REFPKEYMAINColumn)
            Me.Columns.Add(IDXColumn)
            Me.Columns.Add(FUNCTIONCAPTIONColumn)
            Me.Columns.Add(FUNCTIONSTYLEColumn)
            Me.Columns.Add(PARENTFUNCTIONColumn)
            Me.Columns.Add(ISENABLEDColumn)
            Me.Columns.Add(HASSUBITEMSColumn)
            Me.Columns.Add(VISIBILITYColumn)
            Me.Columns.Add(FNCOPARAMSColumn)
            Me.Columns.Add(SHORTCUTColumn)
            Me.Columns.Add(BUTTONTYPEColumn)

        End Sub

        ''' <summary>
        ''' This is Overridable and called from the constructor, so a subclass override runs before
        ''' the subclass's own constructor body and field initializers. Any replacement must still
        ''' provide tables named FUNCTION and FUNCTIONICON, each with a REFPKEY column, for the
        ''' relations that follow.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            ' child tables
            Dim F As New FUNCTIONView.FUNCTIONTable(Me)
            ' F and FI are not used again. Passing Me to each child table's constructor is what
            ' ties that table to this one, and the relations created afterwards depend on it,
            ' since they look the tables up by name.
            Dim FI As New FUNCTIONICONView.FUNCTIONICONTable(Me)
        End Sub

        ''' <summary>
        ''' CreateView chooses a view constructor from the run-time type of parentRow. It tests the
        ''' upper level's row view and table row first, then the row view and table row of this
        ''' level.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
            ' With no parent row, the view covers the whole table and parentRelation is not used.
            If parentRow Is Nothing Then
                ' Me is the table, so this calls the view constructor that takes a table alone.
                Return New MBARST01ST01ST01View(Me)
            ElseIf TypeOf parentRow Is MBARST01ST01View.MBARST01ST01RowView Then
                ' Each branch casts parentRow to the type it has just tested, so the cast
                ' succeeds. Each branch passes parentRelation on unchanged to the matching view
                ' constructor.
                Return New MBARST01ST01ST01View(CType(CType(parentRow, MBARST01ST01View.MBARST01ST01RowView), MBARST01ST01View.MBARST01ST01RowView), parentRelation)
            ElseIf TypeOf parentRow Is MBARST01ST01View.MBARST01ST01Table.MBARST01ST01Row Then
                Return New MBARST01ST01ST01View(CType(CType(parentRow, MBARST01ST01View.MBARST01ST01Table.MBARST01ST01Row), MBARST01ST01View.MBARST01ST01Table.MBARST01ST01Row), parentRelation)
            ElseIf TypeOf parentRow Is MBARST01ST01ST01RowView Then
                ' A row view of this same level as the parent is the shape that Relation1 gives,
                ' where a sub-entry's PARENTFUNCTION points back at its entry's PKEY.
                Return New MBARST01ST01ST01View(CType(CType(parentRow, MBARST01ST01ST01RowView), MBARST01ST01ST01RowView), parentRelation)
            ElseIf TypeOf parentRow Is MBARST01ST01ST01Row Then
                ' This branch is for a plain table row of this level rather than its row view. The
                ' constructor it calls takes the MBARST01ST01ST01Row directly.
                Return New MBARST01ST01ST01View(CType(CType(parentRow, MBARST01ST01ST01Row), MBARST01ST01ST01Row), parentRelation)
            Else
                ' Any other parent type goes to the base implementation, including rows of the
                ' FUNCTION or FUNCTIONICON child tables, which none of the tests above match.
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' The row identifier becomes the primary key before any caller sees the row, so PKEY
            ' is filled when FUNCTION_Row and FUNCTIONICON_Row use it to link children.
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            ' The same row instance comes back, which lets NewRow return the result of InitRow
            ' directly.
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            ' NewRow builds and keys the row but does not add it to the table. Adding is a
            ' separate AddRow call, as the child-row properties below do for their own tables
            ' right after NewRow.
            Return InitRow(New MBARST01ST01ST01Row(Me))
        End Function

        ''' <summary>
        ''' This must name the class that NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(MBARST01ST01ST01Table.MBARST01ST01ST01Row)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                ' DefaultTable is the only kind this table reports. Nothing else in this class
                ' reads TableKind.
                Return enumTableKind.DefaultTable
            End Get
        End Property
#End Region

        ''' <summary>
        ''' This gives typed access to one row. Every property goes through the table's column
        ''' fields, so the row must belong to an MBARST01ST01ST01Table.
        ''' </summary>
        Public Class MBARST01ST01ST01Row
            Inherits ObroFen.Data.ModelRow

#Region "Columns"
            ''' <summary>
            ''' Every property below casts the row's container to MBARST01ST01ST01Table, so the
            ''' table passed here is expected to be that container.
            ''' </summary>
            Public Sub New(table As MBARST01ST01ST01Table)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    ' CType of _container throws InvalidCastException when the row is held by
                    ' another table type. The same holds for every property in this class.
                    Return [Get](CType(_container, MBARST01ST01ST01Table).PKEYColumn)
                End Get
                Set(value As String)
                    ' Nothing in this class passes a new PKEY on to linked rows. Sub-entries keep
                    ' the old value in PARENTFUNCTION, and FUNCTION and FUNCTIONICON children keep
                    ' the old value in REFPKEY.
                    [Set](CType(_container, MBARST01ST01ST01Table).PKEYColumn, value)
                End Set
            End Property

            Public Property USERDATZUIDBER As String
                Get
                    Return [Get](CType(_container, MBARST01ST01ST01Table).USERDATZUIDBERColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, MBARST01ST01ST01Table).USERDATZUIDBERColumn, value)
                End Set
            End Property

            Public Property USERDATAENIDBER As String
                Get
                    Return [Get](CType(_container, MBARST01ST01ST01Table).USERDATAENIDBERColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, MBARST01ST01ST01Table).USERDATAENIDBERColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' REFPKEY and REFPKEYMAIN are read and written here like any other column. None of the
            ''' relations built by this table relies on them.
            ''' </summary>
            Public Property REFPKEY As String
                Get
                    Return [Get](CType(_container, MBARST01ST01ST01Table).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, MBARST01ST01ST01Table).REFPKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEYMAIN As String
                Get
                    Return [Get](CType(_container, MBARST01ST01ST01Table).REFPKEYMAINColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, MBARST01ST01ST01Table).REFPKEYMAINColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Nothing in this class sets IDX for rows of this table; it stays 0 unless a caller
            ''' sets it.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return [Get](CType(_container, MBARST01ST01ST01Table).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](CType(_container, MBARST01ST01ST01Table).IDXColumn, value)
                End Set
            End Property

            Public Property FUNCTIONCAPTION As String
                Get
                    Return [Get](CType(_container, MBARST01ST01ST01Table).FUNCTIONCAPTIONColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, MBARST01ST01ST01Table).FUNCTIONCAPTIONColumn, value)
                End Set
            End Property

            Public Property FUNCTIONSTYLE As Integer
                Get
                    Return [Get](CType(_container, MBARST01ST01ST01Table).FUNCTIONSTYLEColumn)
                End Get
                Set(value As Integer)
                    [Set](CType(_container, MBARST01ST01ST01Table).FUNCTIONSTYLEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Setting PARENTFUNCTION to another row's PKEY makes this row a sub-entry of that row
            ''' under Relation1. Setting it to Nothing leaves the row with no value for that
            ''' relation to match.
            ''' </summary>
            Public Property PARENTFUNCTION As String
                Get
                    Return [Get](CType(_container, MBARST01ST01ST01Table).PARENTFUNCTIONColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, MBARST01ST01ST01Table).PARENTFUNCTIONColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' ISENABLED, HASSUBITEMS and VISIBILITY are Integer, not Boolean, and all start at 0.
            ''' </summary>
            Public Property ISENABLED As Integer
                Get
                    Return [Get](CType(_container, MBARST01ST01ST01Table).ISENABLEDColumn)
                End Get
                Set(value As Integer)
                    [Set](CType(_container, MBARST01ST01ST01Table).ISENABLEDColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' HASSUBITEMS is stored, not computed. Nothing in this class derives it from the rows
            ''' that Relation1 links, so it keeps whatever a caller last wrote.
            ''' </summary>
            Public Property HASSUBITEMS As Integer
                Get
                    Return [Get](CType(_container, MBARST01ST01ST01Table).HASSUBITEMSColumn)
                End Get
                Set(value As Integer)
                    [Set](CType(_container, MBARST01ST01ST01Table).HASSUBITEMSColumn, value)
                End Set
            End Property

            Public Property VISIBILITY As Integer
                Get
                    Return [Get](CType(_container, MBARST01ST01ST01Table).VISIBILITYColumn)
                End Get
                Set(value As Integer)
                    [Set](CType(_container, MBARST01ST01ST01Table).VISIBILITYColumn, value)
                End Set
            End Property

            Public Property FNCOPARAMS As String
                Get
                    Return [Get](CType(_container, MBARST01ST01ST01Table).FNCOPARAMSColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, MBARST01ST01ST01Table).FNCOPARAMSColumn, value)
                End Set
            End Property

            Public Property SHORTCUT As String
                Get
                    Return [Get](CType(_container, MBARST01ST01ST01Table).SHORTCUTColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, MBARST01ST01ST01Table).SHORTCUTColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' BUTTONTYPE, like the other Integer properties, reads 0 on a new row, because InitRow
            ''' fills only PKEY.
            ''' </summary>
            Public Property BUTTONTYPE As Integer
                Get
                    Return [Get](CType(_container, MBARST01ST01ST01Table).BUTTONTYPEColumn)
                End Get
                Set(value As Integer)
                    [Set](CType(_container, MBARST01ST01ST01Table).BUTTONTYPEColumn, value)
                End Set
            End Property


#End Region

#Region "Child table rows"
            ''' <summary>
            ''' This is the Default property, so row(i) on a row of this table means
            ''' FUNCTION_Row(i), never FUNCTIONICON_Row(i). With ensureRow left False it only looks
            ''' up and never adds.
            ''' </summary>
            Default Public ReadOnly Property FUNCTION_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As FUNCTIONView.FUNCTIONTable.FUNCTIONRow
                Get
                    ' The child table is fetched under the name FUNCTION, the same name the
                    ' relation to it uses. It is then cast to its typed class, and the cast throws
                    ' if a table of another type is held under that name.
                    Dim table As FUNCTIONView.FUNCTIONTable = DirectCast(MyBase.GetSafeChildTableProperties("FUNCTION"), FUNCTIONView.FUNCTIONTable)
                    ' Children are found through an index on the child table's REFPKEY, keyed by
                    ' this row's PKEY. For example, with three children, rowIndex 0 to 2 return
                    ' them, and rowIndex 3 goes on to the ensureRow test.
                    Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {Me.PKEY})

                    ' An existing child at rowIndex is returned as it is, whatever its IDX holds.
                    ' ensureRow only has an effect when rowIndex is at or beyond the current child
                    ' count.
                    If (rows.Count > rowIndex) Then Return DirectCast(rows(rowIndex), FUNCTIONView.FUNCTIONTable.FUNCTIONRow)

                    ' This branch is reached only when rowIndex is at or past the child count. For
                    ' example, with no children and rowIndex 0, it adds exactly one child, with
                    ' IDX 0, and returns it.
                    If (ensureRow) Then
                        Dim childRow As FUNCTIONView.FUNCTIONTable.FUNCTIONRow = Nothing
                        ' The body always runs at least once, which is needed here because
                        ' position rowIndex is still missing. The loop stops once the count passes
                        ' rowIndex, so it relies on rows showing each child added by AddRow.
                        Do
                            ' The cast assumes that the FUNCTION table's NewRow returns a
                            ' FUNCTIONRow. That table's NewRow also builds the row without adding
                            ' it.
                            childRow = DirectCast(table.NewRow(), FUNCTIONView.FUNCTIONTable.FUNCTIONRow)
                            ' Each created child gets a new 32-character hex GUID as its key. The
                            ' "N" format leaves out the hyphens. This overwrites any key the child
                            ' table's NewRow may have set.
                            childRow.PKEY = System.Guid.NewGuid().ToString("N")
                            ' Children are found only through REFPKEY equal to this row's PKEY. If
                            ' PKEY changes after children exist, FUNCTION_Row and FUNCTION_Rows no
                            ' longer see them.
                            childRow.REFPKEY = Me.PKEY
                            ' IDX is the child's position at the moment it is added. For example,
                            ' with one existing child and rowIndex 3, the loop adds rows with IDX
                            ' 1, 2 and 3 and returns the last one, so the gap is filled with blank
                            ' children and no position is left empty.
                            childRow.IDX = rows.Count
                            ' PKEY, REFPKEY and IDX are all set before AddRow, so the child enters
                            ' the table already carrying the key that the REFPKEY lookup uses.
                            table.AddRow(childRow)
                        Loop While (rows.Count <= rowIndex)
                        ' childRow is the last row added, which is the one at position rowIndex.
                        ' Any blank children added before it in the same call remain reachable
                        ' through FUNCTION_Row and FUNCTION_Rows.
                        Return childRow
                    End If
                    ' Without ensureRow, a position past the last child gives Nothing rather than
                    ' an exception, so callers must test the result.
                    Return Nothing
                End Get
            End Property

            ''' <summary>
            ''' FUNCTION_Rows only reads. It has no ensureRow path, so, unlike FUNCTION_Row, it
            ''' never adds children.
            ''' </summary>
            Public ReadOnly Property FUNCTION_Rows As IEnumerable(Of FUNCTIONView.FUNCTIONTable.FUNCTIONRow)
                Get
                    Dim table As FUNCTIONView.FUNCTIONTable = DirectCast(MyBase.GetSafeChildTableProperties("FUNCTION"), FUNCTIONView.FUNCTIONTable)
                    ' This uses the same REFPKEY index as FUNCTION_Row, so position n here is
                    ' rowIndex n there.
                    Return table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {Me.PKEY}).AsEnumerable(Of FUNCTIONView.FUNCTIONTable.FUNCTIONRow)()
                End Get
            End Property

            ''' <summary>
            ''' This follows the same rules as FUNCTION_Row, but for FUNCTIONICON. It is not the
            ''' default property, so it has to be named.
            ''' </summary>
            Public ReadOnly Property FUNCTIONICON_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As FUNCTIONICONView.FUNCTIONICONTable.FUNCTIONICONRow
                Get
                    ' The icon child table is looked up by the name FUNCTIONICON and searched
                    ' through its own REFPKEY index. Positions among icon children are therefore
                    ' counted apart from positions among FUNCTION children.
                    Dim table As FUNCTIONICONView.FUNCTIONICONTable = DirectCast(MyBase.GetSafeChildTableProperties("FUNCTIONICON"), FUNCTIONICONView.FUNCTIONICONTable)
                    Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {Me.PKEY})

                    ' An icon child that already exists at rowIndex is returned unchanged, so here
                    ' too ensureRow only matters at or past the count.
                    If (rows.Count > rowIndex) Then Return DirectCast(rows(rowIndex), FUNCTIONICONView.FUNCTIONICONTable.FUNCTIONICONRow)

                    ' For example, with two icon children and rowIndex 2, the loop runs once, adds
                    ' a child with IDX 2, and returns it.
                    If (ensureRow) Then
                        Dim childRow As FUNCTIONICONView.FUNCTIONICONTable.FUNCTIONICONRow = Nothing
                        Do
                            childRow = DirectCast(table.NewRow(), FUNCTIONICONView.FUNCTIONICONTable.FUNCTIONICONRow)
                            ' As in FUNCTION_Row, each new icon child gets a hyphen-free GUID key,
                            ' this row's PKEY as REFPKEY, and its position as IDX.
                            childRow.PKEY = System.Guid.NewGuid().ToString("N")
                            childRow.REFPKEY = Me.PKEY
                            ' IDX counts icon children only. An entry with two FUNCTION children
                            ' and no icon children gives its first icon child IDX 0.
                            childRow.IDX = rows.Count
                            table.AddRow(childRow)
                        Loop While (rows.Count <= rowIndex)
                        ' The returned icon child is the one at position rowIndex, the last one
                        ' the loop added.
                        Return childRow
                    End If
                    ' When ensureRow is False, a missing icon position gives Nothing, just as
                    ' FUNCTION_Row does for a missing FUNCTION position.
                    Return Nothing
                End Get
            End Property

            ''' <summary>
            ''' FUNCTIONICON_Rows reads icon children without adding any, and it lists them in the
            ''' same order that FUNCTIONICON_Row indexes.
            ''' </summary>
            Public ReadOnly Property FUNCTIONICON_Rows As IEnumerable(Of FUNCTIONICONView.FUNCTIONICONTable.FUNCTIONICONRow)
                Get
                    Dim table As FUNCTIONICONView.FUNCTIONICONTable = DirectCast(MyBase.GetSafeChildTableProperties("FUNCTIONICON"), FUNCTIONICONView.FUNCTIONICONTable)
                    ' This uses the same REFPKEY index as FUNCTIONICON_Row, so positions match
                    ' that property's rowIndex.
                    Return table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {Me.PKEY}).AsEnumerable(Of FUNCTIONICONView.FUNCTIONICONTable.FUNCTIONICONRow)()
                End Get
            End Property

#End Region
        End Class

    End Class
    ' @EndOfGeneratedCode
#End Region

    ' @GenerateCodeFrom="BaseTypes/PS/MBAR.vb"
#Region "Typed Column Accessors"
    ''' <summary>
    ''' The accessors return fields that stay Nothing until CreateColumns has run. They follow the
    ''' same ordinal name order as CreateColumns.
    ''' </summary>
    Public ReadOnly Property MBARST01ST01ST01_BUTTONTYPEColumn As ModelColumn(Of Integer, Integer)
        Get
            ' The row view's BUTTONTYPE property reads and writes through this accessor. The
            ' column's source is the table's BUTTONTYPEColumn.
            Return _MBARST01ST01ST01_BUTTONTYPEColumn
        End Get
    End Property

    Public ReadOnly Property MBARST01ST01ST01_FNCOPARAMSColumn As ModelColumn(Of String, String)
        Get
            Return _MBARST01ST01ST01_FNCOPARAMSColumn
        End Get
    End Property

    Public ReadOnly Property MBARST01ST01ST01_FUNCTIONCAPTIONColumn As ModelColumn(Of String, String)
        Get
            Return _MBARST01ST01ST01_FUNCTIONCAPTIONColumn
        End Get
    End Property

    Public ReadOnly Property MBARST01ST01ST01_FUNCTIONSTYLEColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _MBARST01ST01ST01_FUNCTIONSTYLEColumn
        End Get
    End Property

    Public ReadOnly Property MBARST01ST01ST01_HASSUBITEMSColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _MBARST01ST01ST01_HASSUBITEMSColumn
        End Get
    End Property

    Public ReadOnly Property MBARST01ST01ST01_ISENABLEDColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _MBARST01ST01ST01_ISENABLEDColumn
        End Get
    End Property

    Public ReadOnly Property MBARST01ST01ST01_PARENTFUNCTIONColumn As ModelColumn(Of String, String)
        Get
            Return _MBARST01ST01ST01_PARENTFUNCTIONColumn
        End Get
    End Property

    ''' <summary>
    ''' The PKEY view column lets a view row reach the key that Relation1 and both child relations
    ''' start from.
    ''' </summary>
    Public ReadOnly Property MBARST01ST01ST01_PKEYColumn As ModelColumn(Of String, String)
        Get
            Return _MBARST01ST01ST01_PKEYColumn
        End Get
    End Property

    Public ReadOnly Property MBARST01ST01ST01_SHORTCUTColumn As ModelColumn(Of String, String)
        Get
            Return _MBARST01ST01ST01_SHORTCUTColumn
        End Get
    End Property

    Public ReadOnly Property MBARST01ST01ST01_VISIBILITYColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _MBARST01ST01ST01_VISIBILITYColumn
        End Get
    End Property

    ''' <summary>
    ''' The FUNCTION_ accessors return view columns whose source lies in the FUNCTION child table,
    ''' not in MBARST01ST01ST01.
    ''' </summary>
    Public ReadOnly Property FUNCTION_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _FUNCTION_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property FUNCTION_VALUE1Column As ModelColumn(Of String, String)
        Get
            Return _FUNCTION_VALUE1Column
        End Get
    End Property

    Public ReadOnly Property FUNCTION_VALUE10Column As ModelColumn(Of String, String)
        Get
            Return _FUNCTION_VALUE10Column
        End Get
    End Property

    Public ReadOnly Property FUNCTION_VALUE2Column As ModelColumn(Of String, String)
        Get
            Return _FUNCTION_VALUE2Column
        End Get
    End Property

    Public ReadOnly Property FUNCTION_VALUE3Column As ModelColumn(Of String, String)
        Get
            Return _FUNCTION_VALUE3Column
        End Get
    End Property

    Public ReadOnly Property FUNCTION_VALUE4Column As ModelColumn(Of String, String)
        Get
            Return _FUNCTION_VALUE4Column
        End Get
    End Property

    Public ReadOnly Property FUNCTION_VALUE5Column As ModelColumn(Of String, String)
        Get
            Return _FUNCTION_VALUE5Column
        End Get
    End Property

    Public ReadOnly Property FUNCTION_VALUE6Column As ModelColumn(Of String, String)
        Get
            Return _FUNCTION_VALUE6Column
        End Get
    End Property

    Public ReadOnly Property FUNCTION_VALUE7Column As ModelColumn(Of String, String)
        Get
            Return _FUNCTION_VALUE7Column
        End Get
    End Property

    Public ReadOnly Property FUNCTION_VALUE8Column As ModelColumn(Of String, String)
        Get
            Return _FUNCTION_VALUE8Column
        End Get
    End Property

    Public ReadOnly Property FUNCTION_VALUE9Column As ModelColumn(Of String, String)
        Get
            Return _FUNCTION_VALUE9Column
        End Get
    End Property

    ''' <summary>
    ''' FUNCTION_VALUEDBColumn is the column behind the row view property that is displayed as plain
    ''' FUNCTION.
    ''' </summary>
    Public ReadOnly Property FUNCTION_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _FUNCTION_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property FUNCTION_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _FUNCTION_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property FUNCTION_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _FUNCTION_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property FUNCTION_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _FUNCTION_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' The FUNCTIONICON_ accessors take their source columns from the FUNCTIONICON child table.
    ''' There are seven of them, against fifteen for FUNCTION.
    ''' </summary>
    Public ReadOnly Property FUNCTIONICON_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _FUNCTIONICON_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property FUNCTIONICON_VALUE1Column As ModelColumn(Of String, String)
        Get
            Return _FUNCTIONICON_VALUE1Column
        End Get
    End Property

    Public ReadOnly Property FUNCTIONICON_VALUE2Column As ModelColumn(Of String, String)
        Get
            Return _FUNCTIONICON_VALUE2Column
        End Get
    End Property

    ''' <summary>
    ''' FUNCTIONICON_VALUEDBColumn is the column behind the row view property that is displayed as
    ''' plain FUNCTIONICON.
    ''' </summary>
    Public ReadOnly Property FUNCTIONICON_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _FUNCTIONICON_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property FUNCTIONICON_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _FUNCTIONICON_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property FUNCTIONICON_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _FUNCTIONICON_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property FUNCTIONICON_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _FUNCTIONICON_VALUEQMODEColumn
        End Get
    End Property

#End Region

#Region "Data Members"
    ''' <summary>
    ''' Only CreateColumns assigns these fields.
    ''' </summary>
    Protected _MBARST01ST01ST01_BUTTONTYPEColumn As ModelColumn(Of Integer, Integer)
    ''' <summary>
    ''' Ten fields carry the MBARST01ST01ST01_ prefix, and all of them take their source from this
    ''' level's own table. Each one is listed in name order.
    ''' </summary>
    Protected _MBARST01ST01ST01_FNCOPARAMSColumn As ModelColumn(Of String, String)
    Protected _MBARST01ST01ST01_FUNCTIONCAPTIONColumn As ModelColumn(Of String, String)
    Protected _MBARST01ST01ST01_FUNCTIONSTYLEColumn As ModelColumn(Of Integer, Integer)
    Protected _MBARST01ST01ST01_HASSUBITEMSColumn As ModelColumn(Of Integer, Integer)
    Protected _MBARST01ST01ST01_ISENABLEDColumn As ModelColumn(Of Integer, Integer)
    Protected _MBARST01ST01ST01_PARENTFUNCTIONColumn As ModelColumn(Of String, String)
    Protected _MBARST01ST01ST01_PKEYColumn As ModelColumn(Of String, String)
    Protected _MBARST01ST01ST01_SHORTCUTColumn As ModelColumn(Of String, String)
    Protected _MBARST01ST01ST01_VISIBILITYColumn As ModelColumn(Of Integer, Integer)
    ''' <summary>
    ''' The fifteen FUNCTION_ fields follow, in the same name order that CreateColumns uses to fill
    ''' them.
    ''' </summary>
    Protected _FUNCTION_VALUEColumn As ModelColumn(Of String, String)
    Protected _FUNCTION_VALUE1Column As ModelColumn(Of String, String)
    Protected _FUNCTION_VALUE10Column As ModelColumn(Of String, String)
    Protected _FUNCTION_VALUE2Column As ModelColumn(Of String, String)
    Protected _FUNCTION_VALUE3Column As ModelColumn(Of String, String)
    Protected _FUNCTION_VALUE4Column As ModelColumn(Of String, String)
    Protected _FUNCTION_VALUE5Column As ModelColumn(Of String, String)
    Protected _FUNCTION_VALUE6Column As ModelColumn(Of String, String)
    Protected _FUNCTION_VALUE7Column As ModelColumn(Of String, String)
    Protected _FUNCTION_VALUE8Column As ModelColumn(Of String, String)
    Protected _FUNCTION_VALUE9Column As ModelColumn(Of String, String)
    Protected _FUNCTION_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _FUNCTION_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _FUNCTION_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _FUNCTION_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' The seven FUNCTIONICON_ fields close the list, giving thirty-two view column fields in all.
    ''' </summary>
    Protected _FUNCTIONICON_VALUEColumn As ModelColumn(Of String, String)
    Protected _FUNCTIONICON_VALUE1Column As ModelColumn(Of String, String)
    Protected _FUNCTIONICON_VALUE2Column As ModelColumn(Of String, String)
    Protected _FUNCTIONICON_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _FUNCTIONICON_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _FUNCTIONICON_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _FUNCTIONICON_VALUEQMODEColumn As ModelColumn(Of String, String)
#End Region

    ' @EndOfGeneratedCode

#Region "Initialization"

    ''' <summary>
    ''' All five constructors pass the same view name, and only the parent differs. This one takes
    ''' the table alone, with no parent row.
    ''' </summary>
    Public Sub New(ByVal mt As MBARST01ST01ST01Table)
        ' This is the constructor that CreateView uses when parentRow is Nothing. It gives a view
        ' over the table with no parent row.
        MyBase.New("MBARST01ST01_MBARST01ST01ST01", mt)
    End Sub

    Public Sub New(ByVal parentRow As MBARST01ST01View.MBARST01ST01RowView, ByVal relation As ModelRelation)
        ' Here the parent is a row view of the upper level, passed together with the relation that
        ' links it to this table.
        MyBase.New("MBARST01ST01_MBARST01ST01ST01", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As MBARST01ST01View.MBARST01ST01Table.MBARST01ST01Row, ByVal relation As ModelRelation)
        ' Here the parent is a plain table row of the upper level rather than its row view. The
        ' relation is passed just as in the row-view case.
        MyBase.New("MBARST01ST01_MBARST01ST01ST01", parentRow, relation)
    End Sub

    ''' <summary>
    ''' CreateView uses this constructor when the parent row is an entry of this same level.
    ''' </summary>
    Public Sub New(ByVal parentRow As MBARST01ST01ST01RowView, ByVal relation As ModelRelation)
        MyBase.New("MBARST01ST01_MBARST01ST01ST01", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As MBARST01ST01ST01Table.MBARST01ST01ST01Row, ByVal relation As ModelRelation)
        ' CreateView picks this constructor when the parent is an MBARST01ST01ST01Row, a plain
        ' table row of this same level.
        MyBase.New("MBARST01ST01_MBARST01ST01ST01", parentRow, relation)
    End Sub

#End Region

    ' @GenerateCodeFrom="BaseTypes/PS/MBAR.vb"
#Region "Columns"

    ''' <summary>
    ''' CreateColumns reads the three tables from _tables and builds thirty-two view columns: ten
    ''' from this table, fifteen from FUNCTION and seven from FUNCTIONICON.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' The view's tables must be held under exactly these three names. DirectCast throws if a
        ' table is of another type.
        Dim tMBARST01ST01ST01 As MBARST01ST01ST01Table = DirectCast(_tables.Value("MBARST01ST01ST01"), MBARST01ST01ST01Table)
        Dim tFUNCTION As FUNCTIONView.FUNCTIONTable = DirectCast(_tables.Value("FUNCTION"), FUNCTIONView.FUNCTIONTable)
        Dim tFUNCTIONICON As FUNCTIONICONView.FUNCTIONICONTable = DirectCast(_tables.Value("FUNCTIONICON"), FUNCTIONICONView.FUNCTIONICONTable)
        ' Each view column is built on a source column of one of the three tables. Its default is
        ' 0 for Integer and Nothing for String, matching the source column.
        _MBARST01ST01ST01_BUTTONTYPEColumn = New ModelColumn(Of Integer, Integer)("MBARST01ST01ST01_BUTTONTYPE", tMBARST01ST01ST01.BUTTONTYPEColumn, Nothing, 0)
        ' Each field is assigned just before it is added, so the field and its entry in Columns
        ' refer to the same column object.
        Columns.Add(_MBARST01ST01ST01_BUTTONTYPEColumn)
        _MBARST01ST01ST01_FNCOPARAMSColumn = New ModelColumn(Of String, String)("MBARST01ST01ST01_FNCOPARAMS", tMBARST01ST01ST01.FNCOPARAMSColumn, Nothing, Nothing)
        Columns.Add(_MBARST01ST01ST01_FNCOPARAMSColumn)
        _MBARST01ST01ST01_FUNCTIONCAPTIONColumn = New ModelColumn(Of String, String)("MBARST01ST01ST01_FUNCTIONCAPTION", tMBARST01ST01ST01.FUNCTIONCAPTIONColumn, Nothing, Nothing)
        Columns.Add(_MBARST01ST01ST01_FUNCTIONCAPTIONColumn)
        _MBARST01ST01ST01_FUNCTIONSTYLEColumn = New ModelColumn(Of Integer, Integer)("MBARST01ST01ST01_FUNCTIONSTYLE", tMBARST01ST01ST01.FUNCTIONSTYLEColumn, Nothing, 0)
        Columns.Add(_MBARST01ST01ST01_FUNCTIONSTYLEColumn)
        _MBARST01ST01ST01_HASSUBITEMSColumn = New ModelColumn(Of Integer, Integer)("MBARST01ST01ST01_HASSUBITEMS", tMBARST01ST01ST01.HASSUBITEMSColumn, Nothing, 0)
        Columns.Add(_MBARST01ST01ST01_HASSUBITEMSColumn)
        _MBARST01ST01ST01_ISENABLEDColumn = New ModelColumn(Of Integer, Integer)("MBARST01ST01ST01_ISENABLED", tMBARST01ST01ST01.ISENABLEDColumn, Nothing, 0)
        Columns.Add(_MBARST01ST01ST01_ISENABLEDColumn)
        ' Because PARENTFUNCTION is exposed, a view row shows which entry it hangs under by
        ' Relation1, even though REFPKEY is not shown.
        _MBARST01ST01ST01_PARENTFUNCTIONColumn = New ModelColumn(Of String, String)("MBARST01ST01ST01_PARENTFUNCTION", tMBARST01ST01ST01.PARENTFUNCTIONColumn, Nothing, Nothing)
        Columns.Add(_MBARST01ST01ST01_PARENTFUNCTIONColumn)
        ' USERDATZUIDBER, USERDATAENIDBER, REFPKEY, REFPKEYMAIN and IDX get no view column, so
        ' they can be reached only through the table row.
        _MBARST01ST01ST01_PKEYColumn = New ModelColumn(Of String, String)("MBARST01ST01ST01_PKEY", tMBARST01ST01ST01.PKEYColumn, Nothing, Nothing)
        ' PKEY sits between PARENTFUNCTION and SHORTCUT here because the columns follow name
        ' order, whereas in the table it comes first.
        Columns.Add(_MBARST01ST01ST01_PKEYColumn)
        _MBARST01ST01ST01_SHORTCUTColumn = New ModelColumn(Of String, String)("MBARST01ST01ST01_SHORTCUT", tMBARST01ST01ST01.SHORTCUTColumn, Nothing, Nothing)
        Columns.Add(_MBARST01ST01ST01_SHORTCUTColumn)
        _MBARST01ST01ST01_VISIBILITYColumn = New ModelColumn(Of Integer, Integer)("MBARST01ST01ST01_VISIBILITY", tMBARST01ST01ST01.VISIBILITYColumn, Nothing, 0)
        Columns.Add(_MBARST01ST01ST01_VISIBILITYColumn)
        ' Child columns are named table_column; for example, FUNCTION.VALUE1 becomes
        ' FUNCTION_VALUE1. They are added in ordinal name order, so VALUE10 comes between VALUE1
        ' and VALUE2.
        _FUNCTION_VALUEColumn = New ModelColumn(Of String, String)("FUNCTION_VALUE", tFUNCTION.VALUEColumn, Nothing, Nothing)
        ' FUNCTION_VALUE is the column that the row view displays as FUNCTION_DESC.
        Columns.Add(_FUNCTION_VALUEColumn)
        _FUNCTION_VALUE1Column = New ModelColumn(Of String, String)("FUNCTION_VALUE1", tFUNCTION.VALUE1Column, Nothing, Nothing)
        Columns.Add(_FUNCTION_VALUE1Column)
        _FUNCTION_VALUE10Column = New ModelColumn(Of String, String)("FUNCTION_VALUE10", tFUNCTION.VALUE10Column, Nothing, Nothing)
        Columns.Add(_FUNCTION_VALUE10Column)
        _FUNCTION_VALUE2Column = New ModelColumn(Of String, String)("FUNCTION_VALUE2", tFUNCTION.VALUE2Column, Nothing, Nothing)
        Columns.Add(_FUNCTION_VALUE2Column)
        _FUNCTION_VALUE3Column = New ModelColumn(Of String, String)("FUNCTION_VALUE3", tFUNCTION.VALUE3Column, Nothing, Nothing)
        Columns.Add(_FUNCTION_VALUE3Column)
        _FUNCTION_VALUE4Column = New ModelColumn(Of String, String)("FUNCTION_VALUE4", tFUNCTION.VALUE4Column, Nothing, Nothing)
        Columns.Add(_FUNCTION_VALUE4Column)
        _FUNCTION_VALUE5Column = New ModelColumn(Of String, String)("FUNCTION_VALUE5", tFUNCTION.VALUE5Column, Nothing, Nothing)
        Columns.Add(_FUNCTION_VALUE5Column)
        _FUNCTION_VALUE6Column = New ModelColumn(Of String, String)("FUNCTION_VALUE6", tFUNCTION.VALUE6Column, Nothing, Nothing)
        Columns.Add(_FUNCTION_VALUE6Column)
        _FUNCTION_VALUE7Column = New ModelColumn(Of String, String)("FUNCTION_VALUE7", tFUNCTION.VALUE7Column, Nothing, Nothing)
        Columns.Add(_FUNCTION_VALUE7Column)
        _FUNCTION_VALUE8Column = New ModelColumn(Of String, String)("FUNCTION_VALUE8", tFUNCTION.VALUE8Column, Nothing, Nothing)
        Columns.Add(_FUNCTION_VALUE8Column)
        _FUNCTION_VALUE9Column = New ModelColumn(Of String, String)("FUNCTION_VALUE9", tFUNCTION.VALUE9Column, Nothing, Nothing)
        Columns.Add(_FUNCTION_VALUE9Column)
        ' FUNCTION_VALUEDB is the column that the row view displays as FUNCTION, so a grid that
        ' shows FUNCTION reads this column.
        _FUNCTION_VALUEDBColumn = New ModelColumn(Of String, String)("FUNCTION_VALUEDB", tFUNCTION.VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_FUNCTION_VALUEDBColumn)
        _FUNCTION_VALUEFICColumn = New ModelColumn(Of String, String)("FUNCTION_VALUEFIC", tFUNCTION.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_FUNCTION_VALUEFICColumn)
        _FUNCTION_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FUNCTION_VALUEINFOCONDPARAM", tFUNCTION.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_FUNCTION_VALUEINFOCONDPARAMColumn)
        ' This is the last of the fifteen FUNCTION columns. The FUNCTIONICON group follows.
        _FUNCTION_VALUEQMODEColumn = New ModelColumn(Of String, String)("FUNCTION_VALUEQMODE", tFUNCTION.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_FUNCTION_VALUEQMODEColumn)
        ' FUNCTIONICON contributes only VALUE, VALUE1, VALUE2, VALUEDB, VALUEFIC,
        ' VALUEINFOCONDPARAM and VALUEQMODE. It has no VALUE3 to VALUE10 here.
        _FUNCTIONICON_VALUEColumn = New ModelColumn(Of String, String)("FUNCTIONICON_VALUE", tFUNCTIONICON.VALUEColumn, Nothing, Nothing)
        ' FUNCTIONICON_VALUE is the column that the row view displays as FUNCTIONICON_DESC.
        Columns.Add(_FUNCTIONICON_VALUEColumn)
        _FUNCTIONICON_VALUE1Column = New ModelColumn(Of String, String)("FUNCTIONICON_VALUE1", tFUNCTIONICON.VALUE1Column, Nothing, Nothing)
        Columns.Add(_FUNCTIONICON_VALUE1Column)
        _FUNCTIONICON_VALUE2Column = New ModelColumn(Of String, String)("FUNCTIONICON_VALUE2", tFUNCTIONICON.VALUE2Column, Nothing, Nothing)
        Columns.Add(_FUNCTIONICON_VALUE2Column)
        ' FUNCTIONICON_VALUEDB is the column that the row view displays as FUNCTIONICON.
        _FUNCTIONICON_VALUEDBColumn = New ModelColumn(Of String, String)("FUNCTIONICON_VALUEDB", tFUNCTIONICON.VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_FUNCTIONICON_VALUEDBColumn)
        _FUNCTIONICON_VALUEFICColumn = New ModelColumn(Of String, String)("FUNCTIONICON_VALUEFIC", tFUNCTIONICON.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_FUNCTIONICON_VALUEFICColumn)
        _FUNCTIONICON_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FUNCTIONICON_VALUEINFOCONDPARAM", tFUNCTIONICON.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_FUNCTIONICON_VALUEINFOCONDPARAMColumn)
        ' This is the thirty-second and last view column. Every typed accessor now returns a
        ' column rather than Nothing.
        _FUNCTIONICON_VALUEQMODEColumn = New ModelColumn(Of String, String)("FUNCTIONICON_VALUEQMODE", tFUNCTIONICON.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_FUNCTIONICON_VALUEQMODEColumn)
    End Sub

#End Region
    ' @EndOfGeneratedCode

#Region "Mapping table and column name aliases"
    ''' <summary>
    ''' The base handler is registered first. Then Me is passed with each child table to the
    ''' two-argument overload. That overload is not this override, so there is no recursion.
    ''' </summary>
    Protected Overrides Sub AddLoadedHandler(ByVal loadable As ILoadable)
        MyBase.AddLoadedHandler(loadable)
        ' The child table is cast to ILoadable, and a table that does not implement it throws
        ' here.
        AddLoadedHandler(Me, DirectCast(Me.Tables.Value("FUNCTION"), ILoadable))
        ' Each child table gets its own registration call. A further child table added to the view
        ' would need a call of its own here.
        AddLoadedHandler(Me, DirectCast(Me.Tables.Value("FUNCTIONICON"), ILoadable))
    End Sub
#End Region

#Region "Row Class"
    ''' <summary>
    ''' innerRow must be an MBARST01ST01ST01Row, or DirectCast throws InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        ' Each inner table row gets a new MBARST01ST01ST01RowView bound to this view, which is the
        ' container its properties cast to.
        Return New MBARST01ST01ST01RowView(Me, DirectCast(innerRow, MBARST01ST01ST01Table.MBARST01ST01ST01Row))
    End Function

    ''' <summary>
    ''' This must match the type NewRow returns.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(MBARST01ST01ST01RowView)
        End Get
    End Property

    Partial Public Class MBARST01ST01ST01RowView
        Inherits ModelRowView

        ' @GenerateCodeFrom="BaseTypes/PS/MBAR.vb"

        <System.ComponentModel.DisplayName("BUTTONTYPE")>
        Public Property MBARST01ST01ST01_BUTTONTYPE As Integer
            Get
                ' Each property goes through the view column built in CreateColumns. _container
                ' must be an MBARST01ST01ST01View, or the cast throws.
                Return [Get](CType(_container, MBARST01ST01ST01View).MBARST01ST01ST01_BUTTONTYPEColumn)
            End Get
            Set(value As Integer)
                ' The setter writes through the same view column the getter reads, and that
                ' column's source is the table's BUTTONTYPEColumn.
                [Set](CType(_container, MBARST01ST01ST01View).MBARST01ST01ST01_BUTTONTYPEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Display names drop the MBARST01ST01ST01_ prefix, so FNCOPARAMS shown here is
        ''' MBARST01ST01ST01_FNCOPARAMS in code.
        ''' </summary>
        <System.ComponentModel.DisplayName("FNCOPARAMS")>
        Public Property MBARST01ST01ST01_FNCOPARAMS As String
            Get
                Return [Get](CType(_container, MBARST01ST01ST01View).MBARST01ST01ST01_FNCOPARAMSColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, MBARST01ST01ST01View).MBARST01ST01ST01_FNCOPARAMSColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("FUNCTIONCAPTION")>
        Public Property MBARST01ST01ST01_FUNCTIONCAPTION As String
            Get
                Return [Get](CType(_container, MBARST01ST01ST01View).MBARST01ST01ST01_FUNCTIONCAPTIONColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, MBARST01ST01ST01View).MBARST01ST01ST01_FUNCTIONCAPTIONColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("FUNCTIONSTYLE")>
        Public Property MBARST01ST01ST01_FUNCTIONSTYLE As Integer
            Get
                ' FUNCTIONSTYLE is an Integer whose default is 0 in both the table column and the
                ' view column.
                Return [Get](CType(_container, MBARST01ST01ST01View).MBARST01ST01ST01_FUNCTIONSTYLEColumn)
            End Get
            Set(value As Integer)
                [Set](CType(_container, MBARST01ST01ST01View).MBARST01ST01ST01_FUNCTIONSTYLEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("HASSUBITEMS")>
        Public Property MBARST01ST01ST01_HASSUBITEMS As Integer
            Get
                ' HASSUBITEMS is shown as stored in the table. This property does not count
                ' sub-entries.
                Return [Get](CType(_container, MBARST01ST01ST01View).MBARST01ST01ST01_HASSUBITEMSColumn)
            End Get
            Set(value As Integer)
                [Set](CType(_container, MBARST01ST01ST01View).MBARST01ST01ST01_HASSUBITEMSColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("ISENABLED")>
        Public Property MBARST01ST01ST01_ISENABLED As Integer
            Get
                Return [Get](CType(_container, MBARST01ST01ST01View).MBARST01ST01ST01_ISENABLEDColumn)
            End Get
            Set(value As Integer)
                [Set](CType(_container, MBARST01ST01ST01View).MBARST01ST01ST01_ISENABLEDColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("PARENTFUNCTION")>
        Public Property MBARST01ST01ST01_PARENTFUNCTION As String
            Get
                ' The source of this property is the table's PARENTFUNCTION column, the child side
                ' of Relation1.
                Return [Get](CType(_container, MBARST01ST01ST01View).MBARST01ST01ST01_PARENTFUNCTIONColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, MBARST01ST01ST01View).MBARST01ST01ST01_PARENTFUNCTIONColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("PKEY")>
        Public Property MBARST01ST01ST01_PKEY As String
            Get
                ' The source of this property is the table's PKEY column, the key from which
                ' Relation1 and both child relations start.
                Return [Get](CType(_container, MBARST01ST01ST01View).MBARST01ST01ST01_PKEYColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, MBARST01ST01ST01View).MBARST01ST01ST01_PKEYColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("SHORTCUT")>
        Public Property MBARST01ST01ST01_SHORTCUT As String
            Get
                Return [Get](CType(_container, MBARST01ST01ST01View).MBARST01ST01ST01_SHORTCUTColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, MBARST01ST01ST01View).MBARST01ST01ST01_SHORTCUTColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VISIBILITY")>
        Public Property MBARST01ST01ST01_VISIBILITY As Integer
            Get
                Return [Get](CType(_container, MBARST01ST01ST01View).MBARST01ST01ST01_VISIBILITYColumn)
            End Get
            Set(value As Integer)
                [Set](CType(_container, MBARST01ST01ST01View).MBARST01ST01ST01_VISIBILITYColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' FUNCTION_VALUE is displayed as FUNCTION_DESC, not under its own name.
        ''' </summary>
        <System.ComponentModel.DisplayName("FUNCTION_DESC")>
        Public Property FUNCTION_VALUE As String
            Get
                Return [Get](CType(_container, MBARST01ST01ST01View).FUNCTION_VALUEColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, MBARST01ST01ST01View).FUNCTION_VALUEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("FUNCTION_VALUE1")>
        Public Property FUNCTION_VALUE1 As String
            Get
                ' FUNCTION_VALUE1 to FUNCTION_VALUE10, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE
                ' keep their own names as display names. Of each child table's properties, only
                ' VALUE and VALUEDB are shown under another name.
                Return [Get](CType(_container, MBARST01ST01ST01View).FUNCTION_VALUE1Column)
            End Get
            Set(value As String)
                [Set](CType(_container, MBARST01ST01ST01View).FUNCTION_VALUE1Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("FUNCTION_VALUE10")>
        Public Property FUNCTION_VALUE10 As String
            Get
                Return [Get](CType(_container, MBARST01ST01ST01View).FUNCTION_VALUE10Column)
            End Get
            Set(value As String)
                [Set](CType(_container, MBARST01ST01ST01View).FUNCTION_VALUE10Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("FUNCTION_VALUE2")>
        Public Property FUNCTION_VALUE2 As String
            Get
                Return [Get](CType(_container, MBARST01ST01ST01View).FUNCTION_VALUE2Column)
            End Get
            Set(value As String)
                [Set](CType(_container, MBARST01ST01ST01View).FUNCTION_VALUE2Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("FUNCTION_VALUE3")>
        Public Property FUNCTION_VALUE3 As String
            Get
                Return [Get](CType(_container, MBARST01ST01ST01View).FUNCTION_VALUE3Column)
            End Get
            Set(value As String)
                [Set](CType(_container, MBARST01ST01ST01View).FUNCTION_VALUE3Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("FUNCTION_VALUE4")>
        Public Property FUNCTION_VALUE4 As String
            Get
                Return [Get](CType(_container, MBARST01ST01ST01View).FUNCTION_VALUE4Column)
            End Get
            Set(value As String)
                [Set](CType(_container, MBARST01ST01ST01View).FUNCTION_VALUE4Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("FUNCTION_VALUE5")>
        Public Property FUNCTION_VALUE5 As String
            Get
                Return [Get](CType(_container, MBARST01ST01ST01View).FUNCTION_VALUE5Column)
            End Get
            Set(value As String)
                [Set](CType(_container, MBARST01ST01ST01View).FUNCTION_VALUE5Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("FUNCTION_VALUE6")>
        Public Property FUNCTION_VALUE6 As String
            Get
                Return [Get](CType(_container, MBARST01ST01ST01View).FUNCTION_VALUE6Column)
            End Get
            Set(value As String)
                [Set](CType(_container, MBARST01ST01ST01View).FUNCTION_VALUE6Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("FUNCTION_VALUE7")>
        Public Property FUNCTION_VALUE7 As String
            Get
                Return [Get](CType(_container, MBARST01ST01ST01View).FUNCTION_VALUE7Column)
            End Get
            Set(value As String)
                [Set](CType(_container, MBARST01ST01ST01View).FUNCTION_VALUE7Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("FUNCTION_VALUE8")>
        Public Property FUNCTION_VALUE8 As String
            Get
                Return [Get](CType(_container, MBARST01ST01ST01View).FUNCTION_VALUE8Column)
            End Get
            Set(value As String)
                [Set](CType(_container, MBARST01ST01ST01View).FUNCTION_VALUE8Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("FUNCTION_VALUE9")>
        Public Property FUNCTION_VALUE9 As String
            Get
                Return [Get](CType(_container, MBARST01ST01ST01View).FUNCTION_VALUE9Column)
            End Get
            Set(value As String)
                [Set](CType(_container, MBARST01ST01ST01View).FUNCTION_VALUE9Column, value)
            End Set
        End Property

        ''' <summary>
        ''' FUNCTION_VALUEDB is the property displayed as plain FUNCTION. Binding by display name
        ''' finds this property, not FUNCTION_VALUE.
        ''' </summary>
        <System.ComponentModel.DisplayName("FUNCTION")>
        Public Property FUNCTION_VALUEDB As String
            Get
                Return [Get](CType(_container, MBARST01ST01ST01View).FUNCTION_VALUEDBColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, MBARST01ST01ST01View).FUNCTION_VALUEDBColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("FUNCTION_VALUEFIC")>
        Public Property FUNCTION_VALUEFIC As String
            Get
                ' The source is FUNCTION.VALUEFIC. Like all FUNCTION properties, it is a String
                ' with default Nothing.
                Return [Get](CType(_container, MBARST01ST01ST01View).FUNCTION_VALUEFICColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, MBARST01ST01ST01View).FUNCTION_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("FUNCTION_VALUEINFOCONDPARAM")>
        Public Property FUNCTION_VALUEINFOCONDPARAM As String
            Get
                Return [Get](CType(_container, MBARST01ST01ST01View).FUNCTION_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, MBARST01ST01ST01View).FUNCTION_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("FUNCTION_VALUEQMODE")>
        Public Property FUNCTION_VALUEQMODE As String
            Get
                ' This is the last FUNCTION property. The icon properties after it read the
                ' FUNCTIONICON table instead.
                Return [Get](CType(_container, MBARST01ST01ST01View).FUNCTION_VALUEQMODEColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, MBARST01ST01ST01View).FUNCTION_VALUEQMODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' FUNCTIONICON_VALUE is displayed as FUNCTIONICON_DESC.
        ''' </summary>
        <System.ComponentModel.DisplayName("FUNCTIONICON_DESC")>
        Public Property FUNCTIONICON_VALUE As String
            Get
                Return [Get](CType(_container, MBARST01ST01ST01View).FUNCTIONICON_VALUEColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, MBARST01ST01ST01View).FUNCTIONICON_VALUEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("FUNCTIONICON_VALUE1")>
        Public Property FUNCTIONICON_VALUE1 As String
            Get
                ' FUNCTIONICON_VALUE1 reads the icon table's VALUE1, a different column from
                ' FUNCTION_VALUE1 even though both end in the same suffix.
                Return [Get](CType(_container, MBARST01ST01ST01View).FUNCTIONICON_VALUE1Column)
            End Get
            Set(value As String)
                [Set](CType(_container, MBARST01ST01ST01View).FUNCTIONICON_VALUE1Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("FUNCTIONICON_VALUE2")>
        Public Property FUNCTIONICON_VALUE2 As String
            Get
                ' VALUE2 is the highest numbered icon value exposed here.
                Return [Get](CType(_container, MBARST01ST01ST01View).FUNCTIONICON_VALUE2Column)
            End Get
            Set(value As String)
                [Set](CType(_container, MBARST01ST01ST01View).FUNCTIONICON_VALUE2Column, value)
            End Set
        End Property

        ''' <summary>
        ''' FUNCTIONICON_VALUEDB is the property displayed as plain FUNCTIONICON, not
        ''' FUNCTIONICON_VALUE.
        ''' </summary>
        <System.ComponentModel.DisplayName("FUNCTIONICON")>
        Public Property FUNCTIONICON_VALUEDB As String
            Get
                Return [Get](CType(_container, MBARST01ST01ST01View).FUNCTIONICON_VALUEDBColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, MBARST01ST01ST01View).FUNCTIONICON_VALUEDBColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("FUNCTIONICON_VALUEFIC")>
        Public Property FUNCTIONICON_VALUEFIC As String
            Get
                ' The source is FUNCTIONICON.VALUEFIC, with its display name kept as the property
                ' name.
                Return [Get](CType(_container, MBARST01ST01ST01View).FUNCTIONICON_VALUEFICColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, MBARST01ST01ST01View).FUNCTIONICON_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("FUNCTIONICON_VALUEINFOCONDPARAM")>
        Public Property FUNCTIONICON_VALUEINFOCONDPARAM As String
            Get
                Return [Get](CType(_container, MBARST01ST01ST01View).FUNCTIONICON_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, MBARST01ST01ST01View).FUNCTIONICON_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("FUNCTIONICON_VALUEQMODE")>
        Public Property FUNCTIONICON_VALUEQMODE As String
            Get
                ' This is the last of thirty-two row view properties, one for each view column
                ' built in CreateColumns.
                Return [Get](CType(_container, MBARST01ST01ST01View).FUNCTIONICON_VALUEQMODEColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, MBARST01ST01ST01View).FUNCTIONICON_VALUEQMODEColumn, value)
            End Set
        End Property

        ' @EndOfGeneratedCode

    End Class
#End Region
End Class
End Namespace
