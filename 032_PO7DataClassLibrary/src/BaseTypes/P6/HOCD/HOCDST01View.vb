' Defines the view HOCD_HOCDST01 over the main table HOCDST01Table, whose row class reads and
' writes its fifteen columns. The table's public constructor adds those columns, builds the ID
' child table and relates that table's REFPKEY to its own PKEY, and only then calls InitClass.
' CreateView on the table picks a view constructor from the runtime type of the parent row. The
' view's CreateColumns wraps main-table and ID-table columns side by side. Each main row reaches
' its single ID row through ID_Row, which creates that row on first read.
Imports ObroFen.Data

Namespace BaseTypes.P6.HOCD
Partial Public Class HOCDST01View
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Stored columns"

    ''' <summary>
    ''' View-side wrappers around the main table's columns. Each stays Nothing until CreateColumns
    ''' assigns it, so the matching Column property returns Nothing before then. Only eleven of the
    ''' table's fifteen columns are wrapped here: PKEY, REFPKEY, REFPKEYMAIN and IDX have no view
    ''' column.
    ''' </summary>
    Protected _HOCDST01_WSLColumn As Generic.ModelColumn(Of String, String)

    ''' <summary>
    ''' The only non-string view column; it wraps PREISColumn, whose table default is 0D rather than
    ''' Nothing.
    ''' </summary>
    Protected _HOCDST01_PREISColumn As Generic.ModelColumn(Of Decimal, Decimal)

    Protected _HOCDST01_BEMERKUNGColumn As Generic.ModelColumn(Of String, String)

    Protected _HOCDST01_RT_FIPASPRID1Column As Generic.ModelColumn(Of String, String)

    Protected _HOCDST01_RT_FIPASPRBEZEICHNUNG1Column As Generic.ModelColumn(Of String, String)

    Protected _HOCDST01_RT_FIPASPRID2Column As Generic.ModelColumn(Of String, String)

    Protected _HOCDST01_RT_FIPASPRBEZEICHNUNG2Column As Generic.ModelColumn(Of String, String)

    Protected _HOCDST01_RT_FIPASPRID3Column As Generic.ModelColumn(Of String, String)

    Protected _HOCDST01_RT_FIPASPRBEZEICHNUNG3Column As Generic.ModelColumn(Of String, String)

    Protected _HOCDST01_RT_FIPASPRID4Column As Generic.ModelColumn(Of String, String)

    Protected _HOCDST01_RT_FIPASPRBEZEICHNUNG4Column As Generic.ModelColumn(Of String, String)

    ''' <summary>
    ''' Wrappers around five of the ID child table's eight columns. PKEY, REFPKEY and IDX of that
    ''' table are left out. These let a view row show the ID values next to the main-table values.
    ''' </summary>
    Protected _ID_VALUEColumn As Generic.ModelColumn(Of String, String)

    Protected _ID_VALUEFICColumn As Generic.ModelColumn(Of String, String)

    Protected _ID_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)

    Protected _ID_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)

    Protected _ID_VALUEDBColumn As Generic.ModelColumn(Of String, String)

#End Region 'Stored columns 

#Region "Constructors"

    ''' <summary>
    ''' Root-level view built directly on a table; CreateView uses this form when it gets no parent
    ''' row. All five constructors pass the same view name, HOCD_HOCDST01, and differ only in what
    ''' they hang the view from.
    ''' </summary>
    Public Sub New(mt As HOCDST01Table)
        MyBase.New("HOCD_HOCDST01", mt)
    End Sub

    ''' <summary>
    ''' The four parent-row constructors give the view a parent row and relation. One pair takes a
    ''' row view and the other a raw table row, for either an HOCD parent or another HOCDST01 row.
    ''' CreateView on HOCDST01Table chooses among them by testing the parent row's type.
    ''' </summary>
    Public Sub New(parentRow As HOCDView.HOCDRowView, relation As ModelRelation)
        MyBase.New("HOCD_HOCDST01", parentRow, relation)
    End Sub

    Public Sub New(parentRow As HOCDView.HOCDTable.HOCDRow, relation As ModelRelation)
        MyBase.New("HOCD_HOCDST01", parentRow, relation)
    End Sub

    Public Sub New(parentRow As HOCDST01View.HOCDST01RowView, relation As ModelRelation)
        MyBase.New("HOCD_HOCDST01", parentRow, relation)
    End Sub

    Public Sub New(parentRow As HOCDST01View.HOCDST01Table.HOCDST01Row, relation As ModelRelation)
        MyBase.New("HOCD_HOCDST01", parentRow, relation)
    End Sub

#End Region 'Constructors 

#Region "Create columns"

    Protected Overrides Sub CreateColumns()

        ' Both tables are fetched from _tables by name and cast to their concrete types. The keys
        ' must match the names passed to the table constructors, HOCDST01 and ID. A table of any
        ' other type at that key makes DirectCast throw InvalidCastException.
        Dim HOCDST01tab As HOCDST01Table = DirectCast(_tables("HOCDST01"), HOCDST01Table)
        Dim IDtab As IDTable = DirectCast(_tables("ID"), IDTable)

        ' Each view column gets a name prefixed with its source table and binds to that table's
        ' column object. The order of the Columns.Add calls fixes the view's column order.
        _HOCDST01_WSLColumn = New Generic.ModelColumn(Of String, String)("HOCDST01_WSL", HOCDST01tab.WSLColumn)
        Columns.Add(_HOCDST01_WSLColumn)

        _HOCDST01_PREISColumn = New Generic.ModelColumn(Of Decimal, Decimal)("HOCDST01_PREIS", HOCDST01tab.PREISColumn)
        Columns.Add(_HOCDST01_PREISColumn)

        _HOCDST01_BEMERKUNGColumn = New Generic.ModelColumn(Of String, String)("HOCDST01_BEMERKUNG", HOCDST01tab.BEMERKUNGColumn)
        Columns.Add(_HOCDST01_BEMERKUNGColumn)

        _HOCDST01_RT_FIPASPRID1Column = New Generic.ModelColumn(Of String, String)("HOCDST01_RT_FIPASPRID1", HOCDST01tab.RT_FIPASPRID1Column)
        Columns.Add(_HOCDST01_RT_FIPASPRID1Column)

        _HOCDST01_RT_FIPASPRBEZEICHNUNG1Column = New Generic.ModelColumn(Of String, String)("HOCDST01_RT_FIPASPRBEZEICHNUNG1", HOCDST01tab.RT_FIPASPRBEZEICHNUNG1Column)
        Columns.Add(_HOCDST01_RT_FIPASPRBEZEICHNUNG1Column)

        _HOCDST01_RT_FIPASPRID2Column = New Generic.ModelColumn(Of String, String)("HOCDST01_RT_FIPASPRID2", HOCDST01tab.RT_FIPASPRID2Column)
        Columns.Add(_HOCDST01_RT_FIPASPRID2Column)

        _HOCDST01_RT_FIPASPRBEZEICHNUNG2Column = New Generic.ModelColumn(Of String, String)("HOCDST01_RT_FIPASPRBEZEICHNUNG2", HOCDST01tab.RT_FIPASPRBEZEICHNUNG2Column)
        Columns.Add(_HOCDST01_RT_FIPASPRBEZEICHNUNG2Column)

        _HOCDST01_RT_FIPASPRID3Column = New Generic.ModelColumn(Of String, String)("HOCDST01_RT_FIPASPRID3", HOCDST01tab.RT_FIPASPRID3Column)
        Columns.Add(_HOCDST01_RT_FIPASPRID3Column)

        _HOCDST01_RT_FIPASPRBEZEICHNUNG3Column = New Generic.ModelColumn(Of String, String)("HOCDST01_RT_FIPASPRBEZEICHNUNG3", HOCDST01tab.RT_FIPASPRBEZEICHNUNG3Column)
        Columns.Add(_HOCDST01_RT_FIPASPRBEZEICHNUNG3Column)

        _HOCDST01_RT_FIPASPRID4Column = New Generic.ModelColumn(Of String, String)("HOCDST01_RT_FIPASPRID4", HOCDST01tab.RT_FIPASPRID4Column)
        Columns.Add(_HOCDST01_RT_FIPASPRID4Column)

        _HOCDST01_RT_FIPASPRBEZEICHNUNG4Column = New Generic.ModelColumn(Of String, String)("HOCDST01_RT_FIPASPRBEZEICHNUNG4", HOCDST01tab.RT_FIPASPRBEZEICHNUNG4Column)
        Columns.Add(_HOCDST01_RT_FIPASPRBEZEICHNUNG4Column)

        ' From here the view columns come from the ID child table rather than the main table, so
        ' each view row also carries the values of the ID row related to it.
        _ID_VALUEColumn = New Generic.ModelColumn(Of String, String)("ID_VALUE", IDtab.VALUEColumn)
        Columns.Add(_ID_VALUEColumn)

        _ID_VALUEFICColumn = New Generic.ModelColumn(Of String, String)("ID_VALUEFIC", IDtab.VALUEFICColumn)
        Columns.Add(_ID_VALUEFICColumn)

        _ID_VALUEQMODEColumn = New Generic.ModelColumn(Of String, String)("ID_VALUEQMODE", IDtab.VALUEQMODEColumn)
        Columns.Add(_ID_VALUEQMODEColumn)

        _ID_VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("ID_VALUEINFOCONDPARAM", IDtab.VALUEINFOCONDPARAMColumn)
        Columns.Add(_ID_VALUEINFOCONDPARAMColumn)

        _ID_VALUEDBColumn = New Generic.ModelColumn(Of String, String)("ID_VALUEDB", IDtab.VALUEDBColumn)
        Columns.Add(_ID_VALUEDBColumn)


    End Sub

#End Region 'Create columns

#Region "Columns"

    ''' <summary>
    ''' HOCDST01_WSL Property
    ''' </summary>
    Public ReadOnly Property HOCDST01_WSLColumn As Generic.ModelColumn(Of String, String)
        Get
            ' These getters only hand back the fields that CreateColumns filled; they do no lookup
            ' of their own.
            Return _HOCDST01_WSLColumn
        End Get
    End Property

    ''' <summary>
    ''' HOCDST01_PREIS Property
    ''' </summary>
    Public ReadOnly Property HOCDST01_PREISColumn As Generic.ModelColumn(Of Decimal, Decimal)
        Get
            Return _HOCDST01_PREISColumn
        End Get
    End Property

    ''' <summary>
    ''' HOCDST01_BEMERKUNG Property
    ''' </summary>
    Public ReadOnly Property HOCDST01_BEMERKUNGColumn As Generic.ModelColumn(Of String, String)
        Get
            Return _HOCDST01_BEMERKUNGColumn
        End Get
    End Property

    ''' <summary>
    ''' HOCDST01_RT_FIPASPRID1 Property
    ''' </summary>
    Public ReadOnly Property HOCDST01_RT_FIPASPRID1Column As Generic.ModelColumn(Of String, String)
        Get
            Return _HOCDST01_RT_FIPASPRID1Column
        End Get
    End Property

    ''' <summary>
    ''' HOCDST01_RT_FIPASPRBEZEICHNUNG1 Property
    ''' </summary>
    Public ReadOnly Property HOCDST01_RT_FIPASPRBEZEICHNUNG1Column As Generic.ModelColumn(Of String, String)
        Get
            Return _HOCDST01_RT_FIPASPRBEZEICHNUNG1Column
        End Get
    End Property

    ''' <summary>
    ''' HOCDST01_RT_FIPASPRID2 Property
    ''' </summary>
    Public ReadOnly Property HOCDST01_RT_FIPASPRID2Column As Generic.ModelColumn(Of String, String)
        Get
            Return _HOCDST01_RT_FIPASPRID2Column
        End Get
    End Property

    ''' <summary>
    ''' HOCDST01_RT_FIPASPRBEZEICHNUNG2 Property
    ''' </summary>
    Public ReadOnly Property HOCDST01_RT_FIPASPRBEZEICHNUNG2Column As Generic.ModelColumn(Of String, String)
        Get
            Return _HOCDST01_RT_FIPASPRBEZEICHNUNG2Column
        End Get
    End Property

    ''' <summary>
    ''' HOCDST01_RT_FIPASPRID3 Property
    ''' </summary>
    Public ReadOnly Property HOCDST01_RT_FIPASPRID3Column As Generic.ModelColumn(Of String, String)
        Get
            Return _HOCDST01_RT_FIPASPRID3Column
        End Get
    End Property

    ''' <summary>
    ''' HOCDST01_RT_FIPASPRBEZEICHNUNG3 Property
    ''' </summary>
    Public ReadOnly Property HOCDST01_RT_FIPASPRBEZEICHNUNG3Column As Generic.ModelColumn(Of String, String)
        Get
            Return _HOCDST01_RT_FIPASPRBEZEICHNUNG3Column
        End Get
    End Property

    ''' <summary>
    ''' HOCDST01_RT_FIPASPRID4 Property
    ''' </summary>
    Public ReadOnly Property HOCDST01_RT_FIPASPRID4Column As Generic.ModelColumn(Of String, String)
        Get
            Return _HOCDST01_RT_FIPASPRID4Column
        End Get
    End Property

    ''' <summary>
    ''' HOCDST01_RT_FIPASPRBEZEICHNUNG4 Property
    ''' </summary>
    Public ReadOnly Property HOCDST01_RT_FIPASPRBEZEICHNUNG4Column As Generic.ModelColumn(Of String, String)
        Get
            Return _HOCDST01_RT_FIPASPRBEZEICHNUNG4Column
        End Get
    End Property

    ''' <summary>
    ''' ID_VALUE Property
    ''' </summary>
    Public ReadOnly Property ID_VALUEColumn As Generic.ModelColumn(Of String, String)
        Get
            Return _ID_VALUEColumn
        End Get
    End Property

    ''' <summary>
    ''' ID_VALUEFIC Property
    ''' </summary>
    Public ReadOnly Property ID_VALUEFICColumn As Generic.ModelColumn(Of String, String)
        Get
            Return _ID_VALUEFICColumn
        End Get
    End Property

    ''' <summary>
    ''' ID_VALUEQMODE Property
    ''' </summary>
    Public ReadOnly Property ID_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
        Get
            Return _ID_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' ID_VALUEINFOCONDPARAM Property
    ''' </summary>
    Public ReadOnly Property ID_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
        Get
            Return _ID_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    ''' <summary>
    ''' ID_VALUEDB Property
    ''' </summary>
    Public ReadOnly Property ID_VALUEDBColumn As Generic.ModelColumn(Of String, String)
        Get
            Return _ID_VALUEDBColumn
        End Get
    End Property

#End Region 'Columns

#Region "NewRow proc"

    ''' <summary>
    ''' Wraps a row coming from the base view in this view's row type. The inner row must be a
    ''' HOCDST01Row, or the DirectCast throws InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        Return New HOCDST01RowView(Me, DirectCast(innerRow, HOCDST01Table.HOCDST01Row))
    End Function

#End Region 'NewRow proc

#Region "RowType property"

    ''' <summary>
    ''' Reports the wrapper type that NewRow produces, so the view's RowType and NewRow have to
    ''' change together.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(HOCDST01RowView)
        End Get
    End Property

#End Region 'RowType property 

#Region "Table class"

    ''' <summary>
    ''' Main table behind the view. It owns the column objects that both the row properties and the
    ''' view columns refer to, and it creates and relates the ID child table.
    ''' </summary>
    Public Class HOCDST01Table
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column definitions"

        ''' <summary>
        ''' PKEY is the only column declared with IsPKey. InitRow seeds it from each new row's
        ''' RowIdentifier, and the ID table's REFPKEY points back to it.
        ''' </summary>
        Public ReadOnly PKEYColumn As New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly REFPKEYMAINColumn As New Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
        ''' <summary>
        ''' IDX and PREIS are the only value-typed columns, and they default to 0 and 0D. Every
        ''' string column defaults to Nothing.
        ''' </summary>
        Public ReadOnly IDXColumn As New Generic.ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly WSLColumn As New Generic.ModelColumn(Of String)("WSL", Nothing)
        Public ReadOnly PREISColumn As New Generic.ModelColumn(Of Decimal)("PREIS", 0D)
        Public ReadOnly BEMERKUNGColumn As New Generic.ModelColumn(Of String)("BEMERKUNG", Nothing)
        Public ReadOnly RT_FIPASPRID1Column As New Generic.ModelColumn(Of String)("RT_FIPASPRID1", Nothing)
        Public ReadOnly RT_FIPASPRBEZEICHNUNG1Column As New Generic.ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG1", Nothing)
        Public ReadOnly RT_FIPASPRID2Column As New Generic.ModelColumn(Of String)("RT_FIPASPRID2", Nothing)
        Public ReadOnly RT_FIPASPRBEZEICHNUNG2Column As New Generic.ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG2", Nothing)
        Public ReadOnly RT_FIPASPRID3Column As New Generic.ModelColumn(Of String)("RT_FIPASPRID3", Nothing)
        Public ReadOnly RT_FIPASPRBEZEICHNUNG3Column As New Generic.ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG3", Nothing)
        Public ReadOnly RT_FIPASPRID4Column As New Generic.ModelColumn(Of String)("RT_FIPASPRID4", Nothing)
        Public ReadOnly RT_FIPASPRBEZEICHNUNG4Column As New Generic.ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG4", Nothing)

#End Region 'Column definitions

#Region "Constructors"

        ''' <summary>
        ''' Bare constructor used only by Clone. It adds the columns but builds no ID child table
        ''' and no relation before calling InitClass. What else the clone receives is left to
        ''' InitClone.
        ''' </summary>
        Protected Sub New()
            MyBase.New("HOCDST01")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The steps must run in this order. Columns have to exist before the relation can use
        ''' Columns("PKEY"), and the ID child table has to exist before Me("ID", "REFPKEY") can find
        ''' its REFPKEY column. InitClass runs last, once the whole structure is built.
        ''' </summary>
        Public Sub New(parentTable As HOCDView.HOCDTable)
            MyBase.New("HOCDST01", parentTable)
            AddColumns()
            ' Builds the ID child table with this table as its parent. The relation on the next
            ' line looks up that child's REFPKEY column.
            CreateChildTables()
            ' Relation HOCDST01_ID links this table's PKEY to the ID table's REFPKEY. ID_Row on
            ' each row depends on this link when it finds the ID row whose REFPKEY equals the
            ' row's PKEY.
            CreateRelation("HOCDST01_ID", Columns("PKEY"), Me("ID", "REFPKEY"), True)
            InitClass()
        End Sub

#End Region 'Constructors

#Region "Clone"

        ''' <summary>
        ''' Builds the clone on the bare protected constructor, so it starts with the column set but
        ''' no ID child table or relation of its own.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New HOCDST01Table())
        End Function

#End Region 'Clone

#Region "Add columns"

        ''' <summary>
        ''' Registers the declared column objects in a fixed order. A column declared above but not
        ''' added here would be ignored by this table's column collection.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(REFPKEYMAINColumn)
            Columns.Add(IDXColumn)
            Columns.Add(WSLColumn)
            Columns.Add(PREISColumn)
            Columns.Add(BEMERKUNGColumn)
            Columns.Add(RT_FIPASPRID1Column)
            Columns.Add(RT_FIPASPRBEZEICHNUNG1Column)
            Columns.Add(RT_FIPASPRID2Column)
            Columns.Add(RT_FIPASPRBEZEICHNUNG2Column)
            Columns.Add(RT_FIPASPRID3Column)
            Columns.Add(RT_FIPASPRBEZEICHNUNG3Column)
            Columns.Add(RT_FIPASPRID4Column)
            Columns.Add(RT_FIPASPRBEZEICHNUNG4Column)

        End Sub

#End Region 'Add columns

#Region "Create child tables"

        ''' <summary>
        ''' Overridable, so a derived table can build different child tables. The constructor's
        ''' CreateRelation call still expects a child named ID with a REFPKEY column. The local
        ''' variable is never read: passing Me to the IDTable constructor is the whole step.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            ' Create Table ID
            Dim IDTab As New IDTable(Me)
        End Sub

#End Region 'Create child tables  

#Region "CreateView proc"

        ''' <summary>
        ''' Chooses a view constructor from the runtime type of parentRow. With no parent row the
        ''' result is a root view on this table; for example, a HOCDRowView parent yields a view
        ''' hung from that row through parentRelation.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
            If parentRow Is Nothing Then
                Return New HOCDST01View(Me)
            ElseIf TypeOf parentRow Is HOCDView.HOCDRowView Then
                Return New HOCDST01View(DirectCast(parentRow, HOCDView.HOCDRowView), parentRelation)
            ElseIf TypeOf parentRow Is HOCDView.HOCDTable.HOCDRow Then
                Return New HOCDST01View(DirectCast(parentRow, HOCDView.HOCDTable.HOCDRow), parentRelation)
            ElseIf TypeOf parentRow Is HOCDST01View.HOCDST01RowView Then
                Return New HOCDST01View(DirectCast(parentRow, HOCDST01View.HOCDST01RowView), parentRelation)
            ElseIf TypeOf parentRow Is HOCDST01View.HOCDST01Table.HOCDST01Row Then
                Return New HOCDST01View(DirectCast(parentRow, HOCDST01View.HOCDST01Table.HOCDST01Row), parentRelation)
            End If

            ' Reached only when parentRow is none of the four handled types; such a parent gets
            ' the base table's view instead of a HOCDST01View.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

#End Region 'CreateView proc

#Region "InitRow proc"

        ''' <summary>
        ''' Runs on each row that NewRow creates, before the caller sees it, so every new row
        ''' already has a key before anyone adds it to the table.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

            ' Copies the row's RowIdentifier into the primary key column. ID_Row later overwrites
            ' the key of a new ID row with a GUID, so this seeded value is only a starting key.
            result(PrimaryKeyColumn) = result.RowIdentifier

            Return result

        End Function

#End Region 'InitRow proc

#Region "NewRow proc"

        ''' <summary>
        ''' Builds the typed row and passes it through InitRow. The row is only created here; the
        ''' caller still has to add it, as ID_Row does with AddRow on the ID table.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New HOCDST01Row(Me))
        End Function

#End Region 'NewRow proc

#Region "RowType property"

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(HOCDST01Row)
            End Get
        End Property

#End Region 'RowType property

#Region "TableKind property"

        ''' <summary>
        ''' Marks this table as the main table, unlike the ID table, which reports ChildTable.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.MainTable
            End Get
        End Property

#End Region 'TableKind property

#Region "Row class"

        ''' <summary>
        ''' Typed access to one main-table row. Each property casts _container to HOCDST01Table to
        ''' reach its column object, so it only works on a row that belongs to such a table, as the
        ''' constructor requires. The ID properties go through ID_Row to the child table.
        ''' </summary>
        Public Class HOCDST01Row
            Inherits ObroFen.Data.ModelRow

#Region "Constructors"

            Public Sub New(table As HOCDST01Table)
                MyBase.New(table)
            End Sub

#End Region 'Constructors 

#Region "Columns"

            Public Property PKEY As String
                Get
                    ' The getter and setter pass the table's column object to the base Get and Set
                    ' methods; the same pattern repeats for every column property below.
                    Return [Get](Of String)(DirectCast(_container, HOCDST01Table).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, HOCDST01Table).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return [Get](Of String)(DirectCast(_container, HOCDST01Table).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, HOCDST01Table).REFPKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEYMAIN As String
                Get
                    Return [Get](Of String)(DirectCast(_container, HOCDST01Table).REFPKEYMAINColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, HOCDST01Table).REFPKEYMAINColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, HOCDST01Table).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(DirectCast(_container, HOCDST01Table).IDXColumn, value)
                End Set
            End Property

            Public Property WSL As String
                Get
                    Return [Get](Of String)(DirectCast(_container, HOCDST01Table).WSLColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, HOCDST01Table).WSLColumn, value)
                End Set
            End Property

            Public Property PREIS As Decimal
                Get
                    Return [Get](Of Decimal)(DirectCast(_container, HOCDST01Table).PREISColumn)
                End Get
                Set(value As Decimal)
                    [Set](Of Decimal)(DirectCast(_container, HOCDST01Table).PREISColumn, value)
                End Set
            End Property

            Public Property BEMERKUNG As String
                Get
                    Return [Get](Of String)(DirectCast(_container, HOCDST01Table).BEMERKUNGColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, HOCDST01Table).BEMERKUNGColumn, value)
                End Set
            End Property

            Public Property RT_FIPASPRID1 As String
                Get
                    Return [Get](Of String)(DirectCast(_container, HOCDST01Table).RT_FIPASPRID1Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, HOCDST01Table).RT_FIPASPRID1Column, value)
                End Set
            End Property

            Public Property RT_FIPASPRBEZEICHNUNG1 As String
                Get
                    Return [Get](Of String)(DirectCast(_container, HOCDST01Table).RT_FIPASPRBEZEICHNUNG1Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, HOCDST01Table).RT_FIPASPRBEZEICHNUNG1Column, value)
                End Set
            End Property

            Public Property RT_FIPASPRID2 As String
                Get
                    Return [Get](Of String)(DirectCast(_container, HOCDST01Table).RT_FIPASPRID2Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, HOCDST01Table).RT_FIPASPRID2Column, value)
                End Set
            End Property

            Public Property RT_FIPASPRBEZEICHNUNG2 As String
                Get
                    Return [Get](Of String)(DirectCast(_container, HOCDST01Table).RT_FIPASPRBEZEICHNUNG2Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, HOCDST01Table).RT_FIPASPRBEZEICHNUNG2Column, value)
                End Set
            End Property

            Public Property RT_FIPASPRID3 As String
                Get
                    Return [Get](Of String)(DirectCast(_container, HOCDST01Table).RT_FIPASPRID3Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, HOCDST01Table).RT_FIPASPRID3Column, value)
                End Set
            End Property

            Public Property RT_FIPASPRBEZEICHNUNG3 As String
                Get
                    Return [Get](Of String)(DirectCast(_container, HOCDST01Table).RT_FIPASPRBEZEICHNUNG3Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, HOCDST01Table).RT_FIPASPRBEZEICHNUNG3Column, value)
                End Set
            End Property

            Public Property RT_FIPASPRID4 As String
                Get
                    Return [Get](Of String)(DirectCast(_container, HOCDST01Table).RT_FIPASPRID4Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, HOCDST01Table).RT_FIPASPRID4Column, value)
                End Set
            End Property

            Public Property RT_FIPASPRBEZEICHNUNG4 As String
                Get
                    Return [Get](Of String)(DirectCast(_container, HOCDST01Table).RT_FIPASPRBEZEICHNUNG4Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, HOCDST01Table).RT_FIPASPRBEZEICHNUNG4Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Returns the ID row tied to this row and creates one if there is none yet. Reading
            ''' it, even through ID or ID_DESC, can therefore add a row to the ID table.
            ''' </summary>
            Public ReadOnly Property ID_Row As IDTable.IDRow
                Get
                    Dim resultRow As IDTable.IDRow
                    ' Fetches the child table by its name, ID, and casts it to the typed IDTable
                    ' so its REFPKEY column and row type can be used.
                    Dim tab As IDTable = DirectCast(GetSafeChildTableProperties("ID"), IDTable)
                    ' Index lookup on the child's REFPKEY column using this row's PKEY. This finds
                    ' the related ID rows without scanning the whole child table.
                    Dim rows = tab.IndexContainer.GetIndex(tab.REFPKEYColumn).Rows(PKEY)
                    ' If several ID rows share this REFPKEY, only the first is used. For example,
                    ' PKEY A1 with no matching child row leads to the Else branch and a new ID
                    ' row; a second read then finds that row through the index.
                    If rows.Count <> 0 Then
                        resultRow = DirectCast(rows(0), IDTable.IDRow)
                    Else
                        ' The new ID row goes through the ID table's InitRow. Its PKEY is then
                        ' replaced with a fresh GUID in N format, 32 hex digits without hyphens,
                        ' and its REFPKEY is set to this row's PKEY so later lookups find it.
                        resultRow = DirectCast(tab.NewRow, IDTable.IDRow)
                        resultRow.PKEY = Guid.NewGuid.ToString("N")
                        resultRow.REFPKEY = PKEY
                        ' Adding the row to the ID table is what lets the next lookup by REFPKEY
                        ' return it, so each main row gets only one auto-created ID row.
                        tab.AddRow(resultRow)
                    End If

                    Return resultRow
                End Get
            End Property

            ''' <summary>
            ''' The getter reads VALUEDB from the ID row, while ID_DESC reads VALUE.
            ''' </summary>
            Public Property ID As String
                Get
                    Return ID_Row.VALUEDB
                End Get
                Set(value As String)
                    ' With evaluates ID_Row once, so the comparison and both assignments act on
                    ' the same ID row and trigger at most one lookup or creation.
                    With ID_Row
                        ' Writes only when CommonFunctions.Compare.String finds the stored VALUEDB
                        ' and the new value different. When it writes, VALUEDB and VALUE both get
                        ' the same value, so ID and ID_DESC agree until VALUE is changed
                        ' elsewhere.
                        If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Read-only, and fed from the VALUE column of the ID row. Like ID, it can create that
            ''' ID row on first read.
            ''' </summary>
            Public ReadOnly Property ID_DESC As String
                Get
                    Return ID_Row.VALUE
                End Get
            End Property

#End Region 'Columns 

        End Class

#End Region 'Row class

    End Class

#End Region 'Table class

End Class
End Namespace
