' Holds an in-memory model of WIDG records: a six-column table keyed by PKEY, four child tables
' joined to it through REFPKEY, and a view whose rows flatten the WIDG columns and the
' WIDGETDBQERYCNTX columns into one shape. Building a WIDGView from a document creates the WIDG
' table. That table creates its columns, then its child tables, then one relation per child from
' PKEY to REFPKEY, and that order has to be kept. WIDGRow finds its children through an index on
' REFPKEY. Its single-child accessors create a child with a GUID key when none exists, so even
' reading LastModifiedBy, Author or WIDGETDBQERYCNTX can add a row. The string setters on those
' three write one value into both VALUEDB and VALUE, and a changed WIDGETDBQERYCNTX also clears
' VALUE1 and VALUE2.
Namespace BaseTypes.PO.WIDG
''' <summary>
''' A view over the WIDG table whose rows are WIDGRowView objects. Its columns are built in
''' CreateColumns from two source tables looked up by name, WIDG and WIDGETDBQERYCNTX. The nested
''' table classes below supply the source column objects those view columns are bound to.
''' </summary>
Public Class WIDGView
    Inherits ObroFen.Data.Specialized.ModelView


#Region "CTOR"

    ''' <summary>
    ''' Builds a new WIDGTable for the document and hands it to the table overload. MyClass.New
    ''' calls this class's own overload, so the view wraps the freshly built table together with its
    ''' child tables and relations.
    ''' </summary>
    Public Sub New(document As WIDGDocument)
        MyClass.New(New WIDGTable(document))
    End Sub

    ''' <summary>
    ''' Wraps an existing WIDGTable under the view name "WIDG". WIDGTable.CreateView uses this
    ''' overload, so that view is built over the same table instance instead of a new one.
    ''' </summary>
    Public Sub New(mt As WIDGTable)
        MyBase.New("WIDG", mt)
    End Sub

    ''' <summary>
    ''' Builds a WIDG view under a parent row view reached through relation. The row view is cast to
    ''' ModelRowBase, so this overload and the next one end in the same base constructor with the
    ''' same view name.
    ''' </summary>
    Public Sub New(parentRow As WIDGRowView, relation As ObroFen.Data.ModelRelation)
        MyBase.New("WIDG", CType(parentRow, ObroFen.Data.ModelRowBase), relation)
    End Sub

    ''' <summary>
    ''' Same as the overload above, except the parent is a raw WIDGRow instead of its row view. Both
    ''' are passed on as ModelRowBase.
    ''' </summary>
    Public Sub New(parentRow As WIDGTable.WIDGRow, relation As ObroFen.Data.ModelRelation)
        MyBase.New("WIDG", CType(parentRow, ObroFen.Data.ModelRowBase), relation)
    End Sub

#End Region

#Region "Columns Definition"

    ''' <summary>
    ''' Creates thirteen view columns: six over WIDG and seven over WIDGETDBQERYCNTX. Each view
    ''' column is named by its table prefix plus the source column name and is added to Columns in
    ''' the order written. The PKEY, REFPKEY and IDX columns of WIDGETDBQERYCNTX get no view column,
    ''' and neither user-data child table appears here. The backing fields below are assigned only
    ''' in this method, so the column properties return Nothing until it has run.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' Both source tables are fetched from _tables by name. DirectCast raises an
        ' InvalidCastException when the stored entry is of another type, rather than yielding
        ' Nothing.
        Dim parentT = DirectCast(_tables.Value("WIDG"), WIDGTable)
        ' curT2 supplies the source columns for every WIDGETDBQERYCNTX_ view column below.
        Dim curT2 = DirectCast(_tables.Value("WIDGETDBQERYCNTX"), WIDGETDBQERYCNTXTable)
        ' The second argument is the source column object in the inner table that this view column
        ' is bound to. Each string view column passes Nothing as its last argument.
        _WIDG_BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("WIDG_BEZEICHNUNG", parentT.BEZEICHNUNGColumn, Nothing, Nothing)
        Me.Columns.Add(_WIDG_BEZEICHNUNGColumn)
        ' COPYMODE is the only view column given 0 as its last argument and the only one typed
        ' Integer. This matches the 0 that WIDGTable passes when it creates COPYMODEColumn.
        _WIDG_COPYMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("WIDG_COPYMODE", parentT.COPYMODEColumn, Nothing, 0)
        Me.Columns.Add(_WIDG_COPYMODEColumn)
        _WIDG_PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("WIDG_PKEY", parentT.PKEYColumn, Nothing, Nothing)
        Me.Columns.Add(_WIDG_PKEYColumn)
        _WIDG_WIDGETCONFIGColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("WIDG_WIDGETCONFIG", parentT.WIDGETCONFIGColumn, Nothing, Nothing)
        Me.Columns.Add(_WIDG_WIDGETCONFIGColumn)
        _WIDG_WIDGETDBQERYColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("WIDG_WIDGETDBQERY", parentT.WIDGETDBQERYColumn, Nothing, Nothing)
        Me.Columns.Add(_WIDG_WIDGETDBQERYColumn)
        _WIDG_WIDGETIDColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("WIDG_WIDGETID", parentT.WIDGETIDColumn, Nothing, Nothing)
        Me.Columns.Add(_WIDG_WIDGETIDColumn)
        ' From here on the columns come from curT2. That is the table the WIDG_WIDGETDBQERYCNTX
        ' relation joins to WIDG on REFPKEY = PKEY.
        _WIDGETDBQERYCNTX_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("WIDGETDBQERYCNTX_VALUE", curT2.VALUEColumn, Nothing, Nothing)
        Me.Columns.Add(_WIDGETDBQERYCNTX_VALUEColumn)
        ' VALUE1 and VALUE2 are the columns tagged GALBETO and QMODE in
        ' WIDGETDBQERYCNTXTable.AddColumns. Those tags are written on the source column objects in
        ' curT2, not in this method.
        _WIDGETDBQERYCNTX_VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("WIDGETDBQERYCNTX_VALUE1", curT2.VALUE1Column, Nothing, Nothing)
        Me.Columns.Add(_WIDGETDBQERYCNTX_VALUE1Column)
        _WIDGETDBQERYCNTX_VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("WIDGETDBQERYCNTX_VALUE2", curT2.VALUE2Column, Nothing, Nothing)
        Me.Columns.Add(_WIDGETDBQERYCNTX_VALUE2Column)
        _WIDGETDBQERYCNTX_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("WIDGETDBQERYCNTX_VALUEDB", curT2.VALUEDBColumn, Nothing, Nothing)
        Me.Columns.Add(_WIDGETDBQERYCNTX_VALUEDBColumn)
        _WIDGETDBQERYCNTX_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("WIDGETDBQERYCNTX_VALUEFIC", curT2.VALUEFICColumn, Nothing, Nothing)
        Me.Columns.Add(_WIDGETDBQERYCNTX_VALUEFICColumn)
        _WIDGETDBQERYCNTX_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("WIDGETDBQERYCNTX_VALUEINFOCONDPARAM", curT2.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Me.Columns.Add(_WIDGETDBQERYCNTX_VALUEINFOCONDPARAMColumn)
        _WIDGETDBQERYCNTX_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("WIDGETDBQERYCNTX_VALUEQMODE", curT2.VALUEQMODEColumn, Nothing, Nothing)
        Me.Columns.Add(_WIDGETDBQERYCNTX_VALUEQMODEColumn)
    End Sub

    ''' <summary>
    ''' Each backing field below is Protected, so derived views can reach it. It is filled by
    ''' CreateColumns, and its read-only property only returns it.
    ''' </summary>
    Protected _WIDG_BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property WIDG_BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _WIDG_BEZEICHNUNGColumn
        End Get
    End Property

    ''' <summary>
    ''' Typed Integer, so the WIDG_COPYMODE property of WIDGRowView reads and writes Integer as
    ''' well.
    ''' </summary>
    Protected _WIDG_COPYMODEColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
    Public ReadOnly Property WIDG_COPYMODEColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
        Get
            Return _WIDG_COPYMODEColumn
        End Get
    End Property

    Protected _WIDG_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property WIDG_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _WIDG_PKEYColumn
        End Get
    End Property

    Protected _WIDG_WIDGETCONFIGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property WIDG_WIDGETCONFIGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _WIDG_WIDGETCONFIGColumn
        End Get
    End Property

    Protected _WIDG_WIDGETDBQERYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property WIDG_WIDGETDBQERYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _WIDG_WIDGETDBQERYColumn
        End Get
    End Property

    Protected _WIDG_WIDGETIDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property WIDG_WIDGETIDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _WIDG_WIDGETIDColumn
        End Get
    End Property

    ''' <summary>
    ''' The seven WIDGETDBQERYCNTX_ fields follow the same field-and-property pattern, bound to
    ''' curT2 instead of the WIDG table.
    ''' </summary>
    Protected _WIDGETDBQERYCNTX_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property WIDGETDBQERYCNTX_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _WIDGETDBQERYCNTX_VALUEColumn
        End Get
    End Property

    Protected _WIDGETDBQERYCNTX_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property WIDGETDBQERYCNTX_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _WIDGETDBQERYCNTX_VALUE1Column
        End Get
    End Property

    Protected _WIDGETDBQERYCNTX_VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property WIDGETDBQERYCNTX_VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _WIDGETDBQERYCNTX_VALUE2Column
        End Get
    End Property

    Protected _WIDGETDBQERYCNTX_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property WIDGETDBQERYCNTX_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _WIDGETDBQERYCNTX_VALUEDBColumn
        End Get
    End Property

    Protected _WIDGETDBQERYCNTX_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property WIDGETDBQERYCNTX_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _WIDGETDBQERYCNTX_VALUEFICColumn
        End Get
    End Property

    Protected _WIDGETDBQERYCNTX_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property WIDGETDBQERYCNTX_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _WIDGETDBQERYCNTX_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Protected _WIDGETDBQERYCNTX_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property WIDGETDBQERYCNTX_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _WIDGETDBQERYCNTX_VALUEQMODEColumn
        End Get
    End Property

#End Region

#Region "Row Handling"

    ''' <summary>
    ''' Wraps each inner row in a WIDGRowView bound to this view. The CType conversion raises an
    ''' InvalidCastException for an inner row that is not a WIDGTable.WIDGRow.
    ''' </summary>
    Protected Overloads Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New WIDGRowView(Me, CType(innerRow, WIDGTable.WIDGRow))
    End Function

    ''' <summary>
    ''' Reports WIDGRowView, the type NewRow produces, so the two must change together.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(WIDGRowView)
        End Get
    End Property

#End Region

#Region "Inner Table"

    ''' <summary>
    ''' The WIDG source table: six columns keyed by PKEY. Its public constructor attaches four child
    ''' tables, each linked back through its REFPKEY column.
    ''' </summary>
    Public Class WIDGTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' PKEY is the only column here marked IsPKey. InitRow seeds it on every new row, and child
        ''' rows copy its value into REFPKEY when the WIDGRow accessors create them.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly BEZEICHNUNGColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG", Nothing)
        Public ReadOnly WIDGETIDColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("WIDGETID", Nothing)
        Public ReadOnly WIDGETCONFIGColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("WIDGETCONFIG", Nothing)
        Public ReadOnly WIDGETDBQERYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("WIDGETDBQERY", Nothing)
        ''' <summary>
        ''' COPYMODE is the only Integer column and passes 0 where the string columns pass Nothing.
        ''' </summary>
        Public ReadOnly COPYMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("COPYMODE", 0)

        ''' <summary>
        ''' Clone builds on this constructor. It adds the columns and calls InitClass, but it takes
        ''' no document and creates no child tables or relations.
        ''' </summary>
        Protected Sub New()
            MyBase.New("WIDG")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Builds the full table for a document in a fixed order. Columns come first, so
        ''' Me.Columns.Column("PKEY") can be found for the relations. Child tables come next, so
        ''' each one exists before a relation names it through Me.Column. InitClass runs last, as in
        ''' the protected constructor.
        ''' </summary>
        Public Sub New(document As WIDGDocument)
            MyBase.New("WIDG", document)
            AddColumns()
            CreateChildTables()

            'Relations
            CreateRelation("WIDG_WIDGST01", Me.Columns.Column("PKEY"), Me.Column("WIDGST01", "REFPKEY"), True)
            ' Like the WIDGST01 relation above it, this relation and the next two join PKEY to one
            ' child's REFPKEY. There are four relations for the four child tables made in
            ' CreateChildTables, so a child added there needs its own relation here as well.
            CreateRelation("WIDG_USERDATAENIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATAENIDBER", "REFPKEY"), True)
            CreateRelation("WIDG_USERDATZUIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATZUIDBER", "REFPKEY"), True)
            CreateRelation("WIDG_WIDGETDBQERYCNTX", Me.Columns.Column("PKEY"), Me.Column("WIDGETDBQERYCNTX", "REFPKEY"), True)

            InitClass()
        End Sub

        ''' <summary>
        ''' Starts the clone from the protected constructor, so the new instance begins with columns
        ''' only. InitClone, in the base class, completes it.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New WIDGTable())
        End Function

        ''' <summary>
        ''' Adds the six column fields in a fixed order. Both constructors call it first, before
        ''' anything else reads Columns.
        ''' </summary>
        Protected Sub AddColumns()
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(BEZEICHNUNGColumn)
            Me.Columns.Add(WIDGETIDColumn)
            Me.Columns.Add(WIDGETCONFIGColumn)
            Me.Columns.Add(WIDGETDBQERYColumn)
            Me.Columns.Add(COPYMODEColumn)
        End Sub

        ''' <summary>
        ''' Overridable, so a derived table can attach a different set of children. Each child
        ''' constructor receives this table as its parent. After this method returns, the relations
        ''' in the constructor expect tables named WIDGST01, USERDATAENIDBER, USERDATZUIDBER and
        ''' WIDGETDBQERYCNTX to exist.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()

            ' The WIDGST01 table type is nested in WIDGST01View. The other three child table types
            ' are nested in this view.
            Dim childWIDGST01 As New WIDGST01View.WIDGST01Table(Me)
            Dim childUSERDATAENIDBER As New WIDGView.USERDATAENIDBERTable(Me)
            Dim childUSERDATZUIDBER As New WIDGView.USERDATZUIDBERTable(Me)
            Dim childWIDGETDBQERYCNTX As New WIDGETDBQERYCNTXTable(Me)
        End Sub

        ''' <summary>
        ''' Returns a fresh WIDGView over this table through the table constructor. parentRelation
        ''' and parentRow are not passed on, so the returned view is not scoped to a parent row.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            Return New WIDGView(Me)
        End Function

        ''' <summary>
        ''' Seeds the key of each new WIDG row with initialPrimaryKeyValue from the base class,
        ''' whereas the child tables seed theirs with the row's RowIdentifier. Child accessors copy
        ''' PKEY into REFPKEY at the moment they create a child. A child created before PKEY is
        ''' changed therefore keeps the old value in REFPKEY.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(Me.PrimaryKeyColumn) = initialPrimaryKeyValue
            Return result
        End Function

        ''' <summary>
        ''' Every new row passes through InitRow, so PKEY already holds a value when the caller
        ''' first sees the row.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New WIDGRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(WIDGRow)
            End Get
        End Property

        ''' <summary>
        ''' WIDG reports Generic, while its three child tables defined in this class report Value.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Generic
            End Get
        End Property

#Region "Row"

        ''' <summary>
        ''' Typed row over WIDGTable. The plain properties read and write through the table's column
        ''' fields. The child accessors look up rows of a child table by REFPKEY = PKEY, and most of
        ''' them add a row when none is found.
        ''' </summary>
        Public Class WIDGRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As WIDGTable)
                MyBase.New(table)

            End Sub

            ''' <summary>
            ''' Each typed property casts _container to WIDGTable to reach its column field.
            ''' DirectCast raises an InvalidCastException if the row's container is another table
            ''' type.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return MyBase.Get(DirectCast(_container, WIDGTable).PKEYColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, WIDGTable).PKEYColumn, value)
                End Set
            End Property

            Public Property BEZEICHNUNG As String
                Get
                    Return MyBase.Get(DirectCast(_container, WIDGTable).BEZEICHNUNGColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, WIDGTable).BEZEICHNUNGColumn, value)
                End Set
            End Property

            Public Property WIDGETID As String
                Get
                    Return MyBase.Get(DirectCast(_container, WIDGTable).WIDGETIDColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, WIDGTable).WIDGETIDColumn, value)
                End Set
            End Property

            Public Property WIDGETCONFIG As String
                Get
                    Return MyBase.Get(DirectCast(_container, WIDGTable).WIDGETCONFIGColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, WIDGTable).WIDGETCONFIGColumn, value)
                End Set
            End Property

            Public Property WIDGETDBQERY As String
                Get
                    Return MyBase.Get(DirectCast(_container, WIDGTable).WIDGETDBQERYColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, WIDGTable).WIDGETDBQERYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Integer property over COPYMODEColumn, which was created with 0 where the string
            ''' columns have Nothing.
            ''' </summary>
            Public Property COPYMODE As Integer
                Get
                    Return MyBase.Get(DirectCast(_container, WIDGTable).COPYMODEColumn)
                End Get
                Set(value As Integer)
                    MyBase.Set(DirectCast(_container, WIDGTable).COPYMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Default indexed accessor for the rowIndex-th WIDGST01 child, so row(i) reads it. The
            ''' children are the rows of the REFPKEY index that match this PKEY, in the order the
            ''' index returns them. With ensureRow False, an index past the end gives Nothing. With
            ''' True, the gap is filled with new rows. Example: two children exist, and row(4, True)
            ''' adds rows with IDX 2, 3 and 4 and returns the one with IDX 4.
            ''' </summary>
            Default Public ReadOnly Property WIDGST01_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As WIDGST01View.WIDGST01Table.WIDGST01Row
                Get
                    Dim result As WIDGST01View.WIDGST01Table.WIDGST01Row
                    ' GetSafeChildTableProperties finds the child table by name. The CType then
                    ' requires it to be the WIDGST01Table type created in CreateChildTables.
                    Dim t = CType(GetSafeChildTableProperties("WIDGST01"), WIDGST01View.WIDGST01Table)
                    ' cRows holds the rows whose REFPKEY equals this PKEY. The loop below re-reads
                    ' cRows.Count after each AddRow, so it relies on this collection growing as
                    ' rows are added.
                    Dim cRows As ObroFen.Data.Collections.ModelRowCollection = t.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {t.REFPKEYColumn}).Rows(New Object() {PKEY})
                    ' Count > rowIndex is the in-range test. A negative rowIndex also passes it
                    ' and is handed to Item as it is.
                    If cRows.Count > rowIndex Then
                        result = DirectCast(cRows.Item(rowIndex), WIDGST01View.WIDGST01Table.WIDGST01Row)
                    Else
                        If ensureRow Then
                            ' Do...Loop While runs the body at least once. That fits here because
                            ' this branch is reached only when rowIndex >= cRows.Count, so at
                            ' least one row is missing.
                            Do
                                result = DirectCast(t.NewRow(), WIDGST01View.WIDGST01Table.WIDGST01Row)
                                ' Format "N" yields 32 hexadecimal digits without hyphens. Every
                                ' child row created in this class gets its key in this form.
                                result.PKEY = Guid.NewGuid.ToString("N")
                                result.REFPKEY = Me.PKEY
                                ' IDX takes the child count before the row is added, so it equals
                                ' the position the new row fills. With existing IDX values 0 and
                                ' 1, the next row gets 2.
                                result.IDX = cRows.Count
                                t.AddRow(result)
                            Loop While cRows.Count <= rowIndex
                        Else
                            ' Nothing is created when ensureRow is False, so callers must handle a
                            ' Nothing result for an index past the end.
                            result = Nothing
                        End If
                    End If
                    Return result
                End Get
            End Property

            ''' <summary>
            ''' Uses the same REFPKEY lookup as the default accessor but never creates rows. With no
            ''' children, the sequence is empty.
            ''' </summary>
            Public ReadOnly Property WIDGST01_Rows As IEnumerable(Of WIDGST01View.WIDGST01Table.WIDGST01Row)
                Get
                    Dim t = CType(GetSafeChildTableProperties("WIDGST01"), WIDGST01View.WIDGST01Table)
                    Return t.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {t.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of WIDGST01View.WIDGST01Table.WIDGST01Row)
                End Get
            End Property

            ''' <summary>
            ''' Returns this row's USERDATAENIDBER child and creates it when none exists, so a plain
            ''' read can add a row to the child table. When several children match, only the first
            ''' one the index returns is used. A new child gets a GUID key and REFPKEY = PKEY. IDX
            ''' is not set here.
            ''' </summary>
            Public ReadOnly Property USERDATAENIDBER_Row As WIDGView.USERDATAENIDBERTable.USERDATAENIDBERRow
                Get
                    Dim result As WIDGView.USERDATAENIDBERTable.USERDATAENIDBERRow
                    Dim t = CType(GetSafeChildTableProperties("USERDATAENIDBER"), WIDGView.USERDATAENIDBERTable)
                    Dim cRows As ObroFen.Data.Collections.ModelRowCollection = t.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {t.REFPKEYColumn}).Rows(New Object() {PKEY})
                    ' Zero matches is the only case that adds a row. Any count of one or more
                    ' returns the first match.
                    If cRows.Count <> 0 Then
                        result = DirectCast(cRows.Item(0), WIDGView.USERDATAENIDBERTable.USERDATAENIDBERRow)
                    Else
                        result = DirectCast(t.NewRow(), WIDGView.USERDATAENIDBERTable.USERDATAENIDBERRow)
                        ' Overwrites the RowIdentifier key that USERDATAENIDBERTable.InitRow put
                        ' on the row.
                        result.PKEY = Guid.NewGuid().ToString("N")
                        result.REFPKEY = PKEY
                        ' The row is added to the child table only after PKEY and REFPKEY are set,
                        ' so the REFPKEY index sees it under this parent's key.
                        t.AddRow(result)
                    End If
                    Return result
                End Get
            End Property

            ''' <summary>
            ''' Maps to VALUEDB of the USERDATAENIDBER child. Both getter and setter go through
            ''' USERDATAENIDBER_Row, so either one creates the child if it is missing.
            ''' </summary>
            Public Property LastModifiedBy As String
                Get
                    Return USERDATAENIDBER_Row.VALUEDB
                End Get
                Set(value As String)
                    Dim c As WIDGView.USERDATAENIDBERTable.USERDATAENIDBERRow = USERDATAENIDBER_Row
                    ' Writes only when Compare.String reports a difference, so assigning the
                    ' current value leaves the row untouched. A change sets VALUE to the same
                    ' string as VALUEDB and replaces whatever text VALUE held.
                    If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(c.VALUEDB, value) Then
                        c.VALUEDB = value
                        c.VALUE = value
                    End If
                End Set
            End Property

            ''' <summary>
            ''' Reads VALUE of the same child. After a set through LastModifiedBy it equals VALUEDB,
            ''' and it differs only if VALUE was written some other way.
            ''' </summary>
            Public ReadOnly Property LastModifiedBy_DESC As String
                Get
                    Return USERDATAENIDBER_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Same lookup-or-create steps as USERDATAENIDBER_Row, applied to the USERDATZUIDBER
            ''' table. This accessor backs Author and Author_DESC.
            ''' </summary>
            Public ReadOnly Property USERDATZUIDBER_Row As WIDGView.USERDATZUIDBERTable.USERDATZUIDBERRow
                Get
                    Dim result As WIDGView.USERDATZUIDBERTable.USERDATZUIDBERRow
                    Dim t = CType(GetSafeChildTableProperties("USERDATZUIDBER"), WIDGView.USERDATZUIDBERTable)
                    Dim cRows As ObroFen.Data.Collections.ModelRowCollection = t.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {t.REFPKEYColumn}).Rows(New Object() {PKEY})
                    If cRows.Count <> 0 Then
                        result = DirectCast(cRows.Item(0), WIDGView.USERDATZUIDBERTable.USERDATZUIDBERRow)
                    Else
                        result = DirectCast(t.NewRow(), WIDGView.USERDATZUIDBERTable.USERDATZUIDBERRow)
                        result.PKEY = Guid.NewGuid().ToString("N")
                        result.REFPKEY = PKEY
                        t.AddRow(result)
                    End If
                    Return result
                End Get
            End Property

            ''' <summary>
            ''' Maps to VALUEDB of the USERDATZUIDBER child and creates that child on first access,
            ''' whether that access is a read or a write.
            ''' </summary>
            Public Property Author As String
                Get
                    Return USERDATZUIDBER_Row.VALUEDB
                End Get
                Set(value As String)
                    Dim c As WIDGView.USERDATZUIDBERTable.USERDATZUIDBERRow = USERDATZUIDBER_Row
                    ' Same change test as LastModifiedBy: an equal value is ignored, and a
                    ' different one goes into both VALUEDB and VALUE.
                    If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(c.VALUEDB, value) Then
                        c.VALUEDB = value
                        c.VALUE = value
                    End If
                End Set
            End Property

            ''' <summary>
            ''' VALUE of the USERDATZUIDBER child. The Author setter keeps it equal to VALUEDB.
            ''' </summary>
            Public ReadOnly Property Author_DESC As String
                Get
                    Return USERDATZUIDBER_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Lookup-or-create for the WIDGETDBQERYCNTX child. WIDGView exposes this same child
            ''' table's columns with the WIDGETDBQERYCNTX_ prefix.
            ''' </summary>
            Public ReadOnly Property WIDGETDBQERYCNTX_Row As WIDGView.WIDGETDBQERYCNTXTable.WIDGETDBQERYCNTXRow
                Get
                    Dim result As WIDGView.WIDGETDBQERYCNTXTable.WIDGETDBQERYCNTXRow
                    Dim t = CType(GetSafeChildTableProperties("WIDGETDBQERYCNTX"), WIDGView.WIDGETDBQERYCNTXTable)
                    Dim cRows As ObroFen.Data.Collections.ModelRowCollection = t.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {t.REFPKEYColumn}).Rows(New Object() {PKEY})
                    If cRows.Count <> 0 Then
                        result = DirectCast(cRows.Item(0), WIDGView.WIDGETDBQERYCNTXTable.WIDGETDBQERYCNTXRow)
                    Else
                        result = DirectCast(t.NewRow(), WIDGView.WIDGETDBQERYCNTXTable.WIDGETDBQERYCNTXRow)
                        result.PKEY = Guid.NewGuid().ToString("N")
                        result.REFPKEY = PKEY
                        t.AddRow(result)
                    End If
                    Return result
                End Get
            End Property

            ''' <summary>
            ''' Maps to VALUEDB of the WIDGETDBQERYCNTX child. The getter alone can already add that
            ''' child.
            ''' </summary>
            Public Property WIDGETDBQERYCNTX As String
                Get
                    Return WIDGETDBQERYCNTX_Row.VALUEDB
                End Get
                Set(value As String)
                    Dim c As WIDGView.WIDGETDBQERYCNTXTable.WIDGETDBQERYCNTXRow = WIDGETDBQERYCNTX_Row
                    ' An unchanged value skips the whole block, so VALUE1 and VALUE2 survive when
                    ' the same context is assigned again. Example: VALUEDB is A and VALUE1 is X.
                    ' Setting A keeps X. Setting B stores B in VALUEDB and VALUE and sets both
                    ' VALUE1 and VALUE2 to Nothing.
                    If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(c.VALUEDB, value) Then
                        c.VALUEDB = value
                        c.VALUE = value
                        ' A changed context resets VALUE1 and VALUE2, the columns tagged GALBETO and
                        ' QMODE. Values entered for the previous context never carry over to the
                        ' new one.
                        c.VALUE1 = Nothing
                        c.VALUE2 = Nothing
                    End If
                End Set
            End Property

            ''' <summary>
            ''' VALUE of the WIDGETDBQERYCNTX child. WIDGRowView shows the same source column under
            ''' the display name WIDGETDBQERYCNTX_DESC.
            ''' </summary>
            Public ReadOnly Property WIDGETDBQERYCNTX_DESC As String
                Get
                    Return WIDGETDBQERYCNTX_Row.VALUE
                End Get
            End Property

        End Class

#End Region

    End Class
#End Region

    ''' <summary>
    ''' Child table of WIDG that WIDGRow reads as a single entry through USERDATAENIDBER_Row, which
    ''' takes the first match. Its rows carry an ID group and a VALUE group of columns. The WIDGRow
    ''' accessors touch only PKEY, REFPKEY, VALUE and VALUEDB.
    ''' </summary>
    Public Class USERDATAENIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        ''' <summary>
        ''' REFPKEY holds the parent WIDG row's PKEY. Both the WIDG_USERDATAENIDBER relation and the
        ''' index lookup in WIDGRow join on it.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        ''' <summary>
        ''' IDX is the only Integer column in this table and is created with 0.
        ''' </summary>
        Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly IDColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing)
        Public ReadOnly IDFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
        Public ReadOnly IDQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
        Public ReadOnly IDINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        Public ReadOnly IDDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
        Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

        ''' <summary>
        ''' Clone builds on this constructor, which, unlike the public one, passes no parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("USERDATAENIDBER")
            AddColumns()

            InitClass()
        End Sub

        ''' <summary>
        ''' Attaches the table to the given WIDG table as its parent. WIDGTable.CreateChildTables
        ''' calls it while building the document's tables.
        ''' </summary>
        Public Sub New(parentTable As WIDGTable)
            MyBase.New("USERDATAENIDBER", parentTable)
            AddColumns()

            InitClass()
        End Sub

        ''' <summary>
        ''' The clone starts from the parentless constructor. InitClone, in the base class,
        ''' completes it.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New USERDATAENIDBERTable())
        End Function

        ''' <summary>
        ''' Adds all thirteen columns, the ID group before the VALUE group, and sets no extended
        ''' properties.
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
        ''' Seeds the key with the row's RowIdentifier, unlike WIDGTable, which uses
        ''' initialPrimaryKeyValue. USERDATAENIDBER_Row then overwrites it with a GUID string.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New USERDATAENIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(USERDATAENIDBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Value here, where the parent WIDG table reports Generic.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Value
            End Get
        End Property

#Region "Row"

        ''' <summary>
        ''' Typed row whose properties cast _container to USERDATAENIDBERTable to reach each column
        ''' field.
        ''' </summary>
        Public Class USERDATAENIDBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As USERDATAENIDBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return MyBase.Get(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return MyBase.Get(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' IDX is read and written as Integer. USERDATAENIDBER_Row never sets it.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return MyBase.Get(DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    MyBase.Set(DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property ID As String
                Get
                    Return MyBase.Get(DirectCast(_container, USERDATAENIDBERTable).IDColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
                End Set
            End Property

            Public Property IDFIC As String
                Get
                    Return MyBase.Get(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE As String
                Get
                    Return MyBase.Get(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM As String
                Get
                    Return MyBase.Get(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property IDDB As String
                Get
                    Return MyBase.Get(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE is what LastModifiedBy_DESC returns. The LastModifiedBy setter writes it
            ''' together with VALUEDB.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return MyBase.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return MyBase.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return MyBase.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return MyBase.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB is what LastModifiedBy returns, and it is the field the setter compares
            ''' against.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return MyBase.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

#End Region

    End Class

    ''' <summary>
    ''' Same column layout and behaviour as USERDATAENIDBERTable, under the name USERDATZUIDBER. It
    ''' backs WIDGRow.Author and Author_DESC.
    ''' </summary>
    Public Class USERDATZUIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        ''' <summary>
        ''' REFPKEY holds the parent WIDG row's PKEY, joined by the WIDG_USERDATZUIDBER relation and
        ''' by the index lookup in USERDATZUIDBER_Row.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly IDColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing)
        Public ReadOnly IDFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
        Public ReadOnly IDQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
        Public ReadOnly IDINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        Public ReadOnly IDDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
        Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

        ''' <summary>
        ''' Clone builds on this constructor, which, unlike the public one, passes no parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("USERDATZUIDBER")
            AddColumns()

            InitClass()
        End Sub

        ''' <summary>
        ''' Attaches the table to the given WIDG table as its parent. It is called from
        ''' WIDGTable.CreateChildTables.
        ''' </summary>
        Public Sub New(parentTable As WIDGTable)
            MyBase.New("USERDATZUIDBER", parentTable)
            AddColumns()

            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New USERDATZUIDBERTable())
        End Function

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
        ''' Same RowIdentifier seeding as the other value tables. The GUID written by
        ''' USERDATZUIDBER_Row replaces it.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New USERDATZUIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(USERDATZUIDBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Value, matching the other child tables defined in this class.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Value
            End Get
        End Property

#Region "Row"

        ''' <summary>
        ''' Typed row over USERDATZUIDBERTable, with the same properties as USERDATAENIDBERRow.
        ''' </summary>
        Public Class USERDATZUIDBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As USERDATZUIDBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return MyBase.Get(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return MyBase.Get(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return MyBase.Get(DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    MyBase.Set(DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property ID As String
                Get
                    Return MyBase.Get(DirectCast(_container, USERDATZUIDBERTable).IDColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
                End Set
            End Property

            Public Property IDFIC As String
                Get
                    Return MyBase.Get(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE As String
                Get
                    Return MyBase.Get(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM As String
                Get
                    Return MyBase.Get(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property IDDB As String
                Get
                    Return MyBase.Get(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return MyBase.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return MyBase.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return MyBase.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return MyBase.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB is what Author returns and what its setter compares before writing.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return MyBase.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

#End Region

    End Class

    ''' <summary>
    ''' Child table of WIDG behind the WIDGETDBQERYCNTX context. It has the key columns and the
    ''' VALUE group of the user-data tables without their ID group, plus VALUE1 and VALUE2. Those
    ''' two carry ColFunction tags and are cleared by WIDGRow when the context changes.
    ''' </summary>
    Public Class WIDGETDBQERYCNTXTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        ''' <summary>
        ''' REFPKEY links each row to its WIDG parent. WIDGView reads its columns through this
        ''' table, and WIDGRow takes the first row matching its PKEY.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
        Public ReadOnly VALUE1Column As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing)
        Public ReadOnly VALUE2Column As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE2", Nothing)

        ''' <summary>
        ''' Clone builds on this constructor, which passes no parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("WIDGETDBQERYCNTX")
            AddColumns()

            InitClass()
        End Sub

        ''' <summary>
        ''' Attaches the table to the given WIDG table as its parent. It is called from
        ''' WIDGTable.CreateChildTables.
        ''' </summary>
        Public Sub New(parentTable As WIDGTable)
            MyBase.New("WIDGETDBQERYCNTX", parentTable)
            AddColumns()

            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New WIDGETDBQERYCNTXTable())
        End Function

        ''' <summary>
        ''' Adds ten columns. VALUE1 and VALUE2 are the only columns that get an ExtendedProperties
        ''' entry among the tables defined in this class.
        ''' </summary>
        Protected Sub AddColumns()
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(REFPKEYColumn)
            Me.Columns.Add(IDXColumn)
            Me.Columns.Add(VALUEColumn)
            Me.Columns.Add(VALUEFICColumn)
            Me.Columns.Add(VALUEQMODEColumn)
            Me.Columns.Add(VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(VALUEDBColumn)
            Me.Columns.Add(VALUE1Column)
            ' Tags VALUE1 with ColFunction "GALBETO". The tag is set on the column object itself,
            ' after it has been added to the table.
            VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
            Me.Columns.Add(VALUE2Column)
            ' VALUE2 gets ColFunction "QMODE" the same way. WIDGRow.WIDGETDBQERYCNTX clears both
            ' tagged columns together.
            VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"
        End Sub

        ''' <summary>
        ''' Seeds the key with RowIdentifier. WIDGETDBQERYCNTX_Row replaces it with a GUID string
        ''' when it creates the child.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New WIDGETDBQERYCNTXRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(WIDGETDBQERYCNTXRow)
            End Get
        End Property

        ''' <summary>
        ''' Value, like the two user-data tables.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Value
            End Get
        End Property

#Region "Row"

        ''' <summary>
        ''' Typed row over WIDGETDBQERYCNTXTable. It adds VALUE1 and VALUE2 to the layout of the
        ''' user-data rows, minus the ID group.
        ''' </summary>
        Public Class WIDGETDBQERYCNTXRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As WIDGETDBQERYCNTXTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return MyBase.Get(DirectCast(_container, WIDGETDBQERYCNTXTable).PKEYColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, WIDGETDBQERYCNTXTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return MyBase.Get(DirectCast(_container, WIDGETDBQERYCNTXTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, WIDGETDBQERYCNTXTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return MyBase.Get(DirectCast(_container, WIDGETDBQERYCNTXTable).IDXColumn)
                End Get
                Set(value As Integer)
                    MyBase.Set(DirectCast(_container, WIDGETDBQERYCNTXTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return MyBase.Get(DirectCast(_container, WIDGETDBQERYCNTXTable).VALUEColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, WIDGETDBQERYCNTXTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return MyBase.Get(DirectCast(_container, WIDGETDBQERYCNTXTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, WIDGETDBQERYCNTXTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return MyBase.Get(DirectCast(_container, WIDGETDBQERYCNTXTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, WIDGETDBQERYCNTXTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return MyBase.Get(DirectCast(_container, WIDGETDBQERYCNTXTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, WIDGETDBQERYCNTXTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB is the context value that WIDGRow.WIDGETDBQERYCNTX reads, and it is the
            ''' field compared before any reset.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return MyBase.Get(DirectCast(_container, WIDGETDBQERYCNTXTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, WIDGETDBQERYCNTXTable).VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE1 is the GALBETO-tagged column. Setting it directly here clears nothing else.
            ''' </summary>
            Public Property VALUE1 As String
                Get
                    Return MyBase.Get(DirectCast(_container, WIDGETDBQERYCNTXTable).VALUE1Column)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, WIDGETDBQERYCNTXTable).VALUE1Column, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE2 is the QMODE-tagged column. The WIDGRow context setter resets it together
            ''' with VALUE1.
            ''' </summary>
            Public Property VALUE2 As String
                Get
                    Return MyBase.Get(DirectCast(_container, WIDGETDBQERYCNTXTable).VALUE2Column)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, WIDGETDBQERYCNTXTable).VALUE2Column, value)
                End Set
            End Property

        End Class

#End Region

    End Class

#Region "Row View"

    Partial Public Class WIDGRowView
        Inherits ObroFen.Data.ModelRowView

        ''' <summary>
        ''' Each property of this row view casts _container to WIDGView to reach its view column.
        ''' For the six WIDG columns, the display names drop the WIDG_ prefix.
        ''' </summary>
        <System.ComponentModel.DisplayName("BEZEICHNUNG")>
        Public Property WIDG_BEZEICHNUNG As String
            Get
                Return MyBase.Get(DirectCast(_container, WIDGView).WIDG_BEZEICHNUNGColumn)
            End Get
            Set(value As String)
                MyBase.Set(DirectCast(_container, WIDGView).WIDG_BEZEICHNUNGColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Integer, to match WIDG_COPYMODEColumn, the only Integer view column.
        ''' </summary>
        <System.ComponentModel.DisplayName("COPYMODE")>
        Public Property WIDG_COPYMODE As Integer
            Get
                Return MyBase.Get(DirectCast(_container, WIDGView).WIDG_COPYMODEColumn)
            End Get
            Set(value As Integer)
                MyBase.Set(DirectCast(_container, WIDGView).WIDG_COPYMODEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("PKEY")>
        Public Property WIDG_PKEY As String
            Get
                Return MyBase.Get(DirectCast(_container, WIDGView).WIDG_PKEYColumn)
            End Get
            Set(value As String)
                MyBase.Set(DirectCast(_container, WIDGView).WIDG_PKEYColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("WIDGETCONFIG")>
        Public Property WIDG_WIDGETCONFIG As String
            Get
                Return MyBase.Get(DirectCast(_container, WIDGView).WIDG_WIDGETCONFIGColumn)
            End Get
            Set(value As String)
                MyBase.Set(DirectCast(_container, WIDGView).WIDG_WIDGETCONFIGColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("WIDGETDBQERY")>
        Public Property WIDG_WIDGETDBQERY As String
            Get
                Return MyBase.Get(DirectCast(_container, WIDGView).WIDG_WIDGETDBQERYColumn)
            End Get
            Set(value As String)
                MyBase.Set(DirectCast(_container, WIDGView).WIDG_WIDGETDBQERYColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("WIDGETID")>
        Public Property WIDG_WIDGETID As String
            Get
                Return MyBase.Get(DirectCast(_container, WIDGView).WIDG_WIDGETIDColumn)
            End Get
            Set(value As String)
                MyBase.Set(DirectCast(_container, WIDGView).WIDG_WIDGETIDColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The display name WIDGETDBQERYCNTX_DESC matches the WIDGRow property that reads this same
        ''' VALUE column.
        ''' </summary>
        <System.ComponentModel.DisplayName("WIDGETDBQERYCNTX_DESC")>
        Public Property WIDGETDBQERYCNTX_VALUE As String
            Get
                Return MyBase.Get(DirectCast(_container, WIDGView).WIDGETDBQERYCNTX_VALUEColumn)
            End Get
            Set(value As String)
                MyBase.Set(DirectCast(_container, WIDGView).WIDGETDBQERYCNTX_VALUEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The display name keeps the full property name. This is the GALBETO-tagged source column.
        ''' </summary>
        <System.ComponentModel.DisplayName("WIDGETDBQERYCNTX_VALUE1")>
        Public Property WIDGETDBQERYCNTX_VALUE1 As String
            Get
                Return MyBase.Get(DirectCast(_container, WIDGView).WIDGETDBQERYCNTX_VALUE1Column)
            End Get
            Set(value As String)
                MyBase.Set(DirectCast(_container, WIDGView).WIDGETDBQERYCNTX_VALUE1Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("WIDGETDBQERYCNTX_VALUE2")>
        Public Property WIDGETDBQERYCNTX_VALUE2 As String
            Get
                Return MyBase.Get(DirectCast(_container, WIDGView).WIDGETDBQERYCNTX_VALUE2Column)
            End Get
            Set(value As String)
                MyBase.Set(DirectCast(_container, WIDGView).WIDGETDBQERYCNTX_VALUE2Column, value)
            End Set
        End Property

        ''' <summary>
        ''' VALUEDB is shown as WIDGETDBQERYCNTX, the name of the WIDGRow property over the same
        ''' column. This setter contains no clearing of VALUE1 and VALUE2; that logic is written in
        ''' WIDGRow.WIDGETDBQERYCNTX.
        ''' </summary>
        <System.ComponentModel.DisplayName("WIDGETDBQERYCNTX")>
        Public Property WIDGETDBQERYCNTX_VALUEDB As String
            Get
                Return MyBase.Get(DirectCast(_container, WIDGView).WIDGETDBQERYCNTX_VALUEDBColumn)
            End Get
            Set(value As String)
                MyBase.Set(DirectCast(_container, WIDGView).WIDGETDBQERYCNTX_VALUEDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The display names from here to the end keep the full property name.
        ''' </summary>
        <System.ComponentModel.DisplayName("WIDGETDBQERYCNTX_VALUEFIC")>
        Public Property WIDGETDBQERYCNTX_VALUEFIC As String
            Get
                Return MyBase.Get(DirectCast(_container, WIDGView).WIDGETDBQERYCNTX_VALUEFICColumn)
            End Get
            Set(value As String)
                MyBase.Set(DirectCast(_container, WIDGView).WIDGETDBQERYCNTX_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("WIDGETDBQERYCNTX_VALUEINFOCONDPARAM")>
        Public Property WIDGETDBQERYCNTX_VALUEINFOCONDPARAM As String
            Get
                Return MyBase.Get(DirectCast(_container, WIDGView).WIDGETDBQERYCNTX_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                MyBase.Set(DirectCast(_container, WIDGView).WIDGETDBQERYCNTX_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("WIDGETDBQERYCNTX_VALUEQMODE")>
        Public Property WIDGETDBQERYCNTX_VALUEQMODE As String
            Get
                Return MyBase.Get(DirectCast(_container, WIDGView).WIDGETDBQERYCNTX_VALUEQMODEColumn)
            End Get
            Set(value As String)
                MyBase.Set(DirectCast(_container, WIDGView).WIDGETDBQERYCNTX_VALUEQMODEColumn, value)
            End Set
        End Property

    End Class

#End Region

End Class
End Namespace
