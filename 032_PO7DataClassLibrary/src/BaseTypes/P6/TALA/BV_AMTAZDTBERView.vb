' Presents each BV_AMTAZDTBER row as one flat row view of fifteen string columns, joining it with
' one row from each of its two child tables, AMTAZDTBER and AMTAZOPBER. BV_AMTAZDTBERTable, when
' built under a TALA table, creates both child tables and relates its PKEY to their REFPKEY.
' CreateColumns then binds five view columns to each of the three tables, which it finds by name.
' Table rows reach their child rows through get-or-create properties that search the child's
' REFPKEY index for the parent's PKEY and add a new child row when none matches, so simply reading
' them can change the data. CreateView and the view's five constructors decide where the view is
' rooted: on the whole table, or under a parent row of one of four types together with a relation.
Imports ObroFen.Data
Imports ObroFen.Common
Imports System.ComponentModel
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports PatConstants
Imports ObroFen.Data.Collections

Namespace BaseTypes.P6.TALA
''' <summary>
''' A ModelView whose columns come from three tables: the ID columns from BV_AMTAZDTBERTable and the
''' VALUE columns from AMTAZDTBERTable and AMTAZOPBERTable. NewRow wraps each of its rows in a
''' BV_AMTAZDTBERRowView.
''' </summary>
Public Class BV_AMTAZDTBERView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' View columns over BV_AMTAZDTBERTable's ID, IDFIC, IDQMODE, IDINFOCONDPARAM and IDDB columns.
    ''' In this class they are assigned only in CreateColumns, and the read-only properties below
    ''' hand them out.
    ''' </summary>
    Protected _BV_AMTAZDTBER_IDColumn As ModelColumn(Of String, String)
    Protected _BV_AMTAZDTBER_IDFICColumn As ModelColumn(Of String, String)
    Protected _BV_AMTAZDTBER_IDQMODEColumn As ModelColumn(Of String, String)
    Protected _BV_AMTAZDTBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _BV_AMTAZDTBER_IDDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' View columns bound to AMTAZDTBERTable's five VALUE columns, the same fields that
    ''' BV_AMTAZDTBERRow reaches through AMTAZDTBER_Row.
    ''' </summary>
    Protected _AMTAZDTBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _AMTAZDTBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _AMTAZDTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _AMTAZDTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _AMTAZDTBER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' View columns bound to AMTAZOPBERTable's five VALUE columns, mirroring the AMTAZDTBER group
    ''' one for one.
    ''' </summary>
    Protected _AMTAZOPBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _AMTAZOPBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _AMTAZOPBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _AMTAZOPBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _AMTAZOPBER_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Roots the view on a whole BV_AMTAZDTBERTable, and CreateView uses this overload when there
    ''' is no parent row. Every constructor passes the same view name, "TALA_BV_AMTAZDTBER", to the
    ''' base.
    ''' </summary>
    Public Sub New(mt As BV_AMTAZDTBERTable)
        MyBase.New("TALA_BV_AMTAZDTBER", mt)
    End Sub

    ''' <summary>
    ''' The four parent-row overloads match the four type tests in BV_AMTAZDTBERTable.CreateView.
    ''' This one takes a TALA row view plus the relation that links it to this view.
    ''' </summary>
    Public Sub New(parentRow As TALAView.TALARowView, relation As ModelRelation)
        MyBase.New("TALA_BV_AMTAZDTBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the previous overload, but for a plain TALA table row rather than its row view.
    ''' </summary>
    Public Sub New(parentRow As TALAView.TALATable.TALARow, relation As ModelRelation)
        MyBase.New("TALA_BV_AMTAZDTBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Takes a row view of this same view type as parent, so a view of this kind can sit under one
    ''' of its own rows through a relation.
    ''' </summary>
    Public Sub New(parentRow As BV_AMTAZDTBERRowView, relation As ModelRelation)
        MyBase.New("TALA_BV_AMTAZDTBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Takes a raw BV_AMTAZDTBERRow as parent, together with its relation.
    ''' </summary>
    Public Sub New(parentRow As BV_AMTAZDTBERTable.BV_AMTAZDTBERRow, relation As ModelRelation)
        MyBase.New("TALA_BV_AMTAZDTBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Each ModelColumn(Of String, String) gets its view name and the source table column it maps.
    ''' The order of the Columns.Add calls fixes the column order: BV ids first, then AMTAZDTBER
    ''' values, then AMTAZOPBER values. All three table lookups come before any column is built, so
    ''' a name that finds no table, or finds one of another type, fails here before any column
    ''' exists.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' The key "BV_AMTAZDTBER" is the name BV_AMTAZDTBERTable passes to its base constructor.
        Dim bvTable As BV_AMTAZDTBERTable = DirectCast(_tables.Value("BV_AMTAZDTBER"), BV_AMTAZDTBERTable)
        ' These keys equal the names the child table constructors pass to their base, "AMTAZDTBER"
        ' and "AMTAZOPBER". Renaming one side without the other breaks this lookup.
        Dim dtTable As AMTAZDTBERTable = DirectCast(_tables.Value("AMTAZDTBER"), AMTAZDTBERTable)
        Dim opTable As AMTAZOPBERTable = DirectCast(_tables.Value("AMTAZOPBER"), AMTAZOPBERTable)
        ' Each view column name is the source table name plus the source column name
        ' (BV_AMTAZDTBER_ + ID). This keeps equal source names apart in one view, such as VALUE,
        ' which exists in both child tables.
        _BV_AMTAZDTBER_IDColumn = New ModelColumn(Of String, String)("BV_AMTAZDTBER_ID", bvTable.IDColumn, Nothing, Nothing)
        Columns.Add(_BV_AMTAZDTBER_IDColumn)
        _BV_AMTAZDTBER_IDFICColumn = New ModelColumn(Of String, String)("BV_AMTAZDTBER_IDFIC", bvTable.IDFICColumn, Nothing, Nothing)
        Columns.Add(_BV_AMTAZDTBER_IDFICColumn)
        _BV_AMTAZDTBER_IDQMODEColumn = New ModelColumn(Of String, String)("BV_AMTAZDTBER_IDQMODE", bvTable.IDQMODEColumn, Nothing, Nothing)
        Columns.Add(_BV_AMTAZDTBER_IDQMODEColumn)
        _BV_AMTAZDTBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BV_AMTAZDTBER_IDINFOCONDPARAM", bvTable.IDINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_BV_AMTAZDTBER_IDINFOCONDPARAMColumn)
        _BV_AMTAZDTBER_IDDBColumn = New ModelColumn(Of String, String)("BV_AMTAZDTBER_IDDB", bvTable.IDDBColumn, Nothing, Nothing)
        Columns.Add(_BV_AMTAZDTBER_IDDBColumn)
        ' From here on the source is the AMTAZDTBER child table; its VALUE column becomes
        ' AMTAZDTBER_VALUE.
        _AMTAZDTBER_VALUEColumn = New ModelColumn(Of String, String)("AMTAZDTBER_VALUE", dtTable.VALUEColumn, Nothing, Nothing)
        Columns.Add(_AMTAZDTBER_VALUEColumn)
        _AMTAZDTBER_VALUEFICColumn = New ModelColumn(Of String, String)("AMTAZDTBER_VALUEFIC", dtTable.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_AMTAZDTBER_VALUEFICColumn)
        _AMTAZDTBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("AMTAZDTBER_VALUEQMODE", dtTable.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_AMTAZDTBER_VALUEQMODEColumn)
        _AMTAZDTBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("AMTAZDTBER_VALUEINFOCONDPARAM", dtTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_AMTAZDTBER_VALUEINFOCONDPARAMColumn)
        _AMTAZDTBER_VALUEDBColumn = New ModelColumn(Of String, String)("AMTAZDTBER_VALUEDB", dtTable.VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_AMTAZDTBER_VALUEDBColumn)
        ' The same five VALUE-family columns, now taken from opTable. Binding any of them to
        ' dtTable would show the other child's data under AMTAZOPBER names.
        _AMTAZOPBER_VALUEColumn = New ModelColumn(Of String, String)("AMTAZOPBER_VALUE", opTable.VALUEColumn, Nothing, Nothing)
        Columns.Add(_AMTAZOPBER_VALUEColumn)
        _AMTAZOPBER_VALUEFICColumn = New ModelColumn(Of String, String)("AMTAZOPBER_VALUEFIC", opTable.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_AMTAZOPBER_VALUEFICColumn)
        _AMTAZOPBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("AMTAZOPBER_VALUEQMODE", opTable.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_AMTAZOPBER_VALUEQMODEColumn)
        _AMTAZOPBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("AMTAZOPBER_VALUEINFOCONDPARAM", opTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_AMTAZOPBER_VALUEINFOCONDPARAMColumn)
        _AMTAZOPBER_VALUEDBColumn = New ModelColumn(Of String, String)("AMTAZOPBER_VALUEDB", opTable.VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_AMTAZOPBER_VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' Read-only accessors for the column fields. They return Nothing until CreateColumns has run,
    ''' and BV_AMTAZDTBERRowView reads and writes every one of its values through them.
    ''' </summary>
    Public ReadOnly Property BV_AMTAZDTBER_IDColumn As ModelColumn(Of String, String)
        Get
            Return _BV_AMTAZDTBER_IDColumn
        End Get
    End Property

    Public ReadOnly Property BV_AMTAZDTBER_IDFICColumn As ModelColumn(Of String, String)
        Get
            Return _BV_AMTAZDTBER_IDFICColumn
        End Get
    End Property

    Public ReadOnly Property BV_AMTAZDTBER_IDQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _BV_AMTAZDTBER_IDQMODEColumn
        End Get
    End Property

    Public ReadOnly Property BV_AMTAZDTBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _BV_AMTAZDTBER_IDINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property BV_AMTAZDTBER_IDDBColumn As ModelColumn(Of String, String)
        Get
            Return _BV_AMTAZDTBER_IDDBColumn
        End Get
    End Property

    ''' <summary>
    ''' Accessors for the columns mapped to AMTAZDTBERTable; the row view labels AMTAZDTBER_VALUE as
    ''' AMTAZDTBER_DESC.
    ''' </summary>
    Public ReadOnly Property AMTAZDTBER_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _AMTAZDTBER_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property AMTAZDTBER_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _AMTAZDTBER_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property AMTAZDTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _AMTAZDTBER_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property AMTAZDTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _AMTAZDTBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property AMTAZDTBER_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _AMTAZDTBER_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' Accessors for the columns mapped to AMTAZOPBERTable, matching the AMTAZDTBER group one for
    ''' one.
    ''' </summary>
    Public ReadOnly Property AMTAZOPBER_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _AMTAZOPBER_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property AMTAZOPBER_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _AMTAZOPBER_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property AMTAZOPBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _AMTAZOPBER_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property AMTAZOPBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _AMTAZOPBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property AMTAZOPBER_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _AMTAZOPBER_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' Wraps a table row in a BV_AMTAZDTBERRowView bound to this view. DirectCast throws
    ''' InvalidCastException if the inner row is not a BV_AMTAZDTBERRow, so this view wraps only
    ''' rows of its own table type.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        Return New BV_AMTAZDTBERRowView(Me, DirectCast(innerRow, BV_AMTAZDTBERTable.BV_AMTAZDTBERRow))
    End Function

    ''' <summary>
    ''' Names the same row view class that NewRow builds; the two must be changed together.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(BV_AMTAZDTBERRowView)
        End Get
    End Property

    ''' <summary>
    ''' The backing table for the view's rows. When built under a TALA table it also creates the
    ''' AMTAZDTBER and AMTAZOPBER child tables and the relations from its PKEY to their REFPKEY.
    ''' </summary>
    Public Class BV_AMTAZDTBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' PKEY is flagged IsPKey and is filled in by InitRow. IDX is the only Integer column and
        ''' defaults to 0; every String column defaults to Nothing.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly IDColumn As ModelColumn(Of String)
        Public ReadOnly IDFICColumn As ModelColumn(Of String)
        Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
        Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly IDDBColumn As ModelColumn(Of String)

        ''' <summary>
        ''' Parameterless constructor, called by Clone. It adds the same columns but creates no
        ''' child tables and no relations.
        ''' </summary>
        Protected Sub New()
            MyBase.New("BV_AMTAZDTBER")
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            IDColumn = New ModelColumn(Of String)("ID", Nothing)
            IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
            IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
            IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Full constructor under a TALA parent, and the order of steps matters. Columns must be
        ''' added before Columns.Column("PKEY") can resolve, and the child tables must exist before
        ''' their REFPKEY columns can be found. InitClass is called last, after all columns and
        ''' relations are in place.
        ''' </summary>
        Public Sub New(parentTable As TALAView.TALATable)
            MyBase.New("BV_AMTAZDTBER", parentTable)
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            IDColumn = New ModelColumn(Of String)("ID", Nothing)
            IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
            IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
            IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
            AddColumns()
            CreateChildTables()
            ' Each relation pairs this table's PKEY with a child table's REFPKEY. AMTAZDTBER_Row
            ' and AMTAZOPBER_Row use the same pair of keys when they look up or create child rows.
            CreateRelation("BV_AMTAZDTBER_AMTAZDTBER", Columns.Column("PKEY"), Column("AMTAZDTBER", "REFPKEY"), True)
            CreateRelation("BV_AMTAZDTBER_AMTAZOPBER", Columns.Column("PKEY"), Column("AMTAZOPBER", "REFPKEY"), True)
            InitClass()
        End Sub

        ''' <summary>
        ''' Clone starts from the parameterless constructor, which sets up no child tables or
        ''' relations, and returns what InitClone makes of it.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New BV_AMTAZDTBERTable)
        End Function

        ''' <summary>
        ''' Adds the column fields to Columns in a fixed order, PKEY first. Both constructors call
        ''' it right after assigning the fields, and it must keep that place, because it reads those
        ''' fields.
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
        End Sub

        ''' <summary>
        ''' Builds both child tables with this table as their parent and does not store them. The
        ''' relations created next in the constructor reach the child tables through Column by the
        ''' names AMTAZDTBER and AMTAZOPBER. An override must still produce tables with those names,
        ''' or those CreateRelation calls cannot find their columns.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim AMTAZDTBER As New AMTAZDTBERTable(Me)
            Dim AMTAZOPBER As New AMTAZOPBERTable(Me)
        End Sub

        ''' <summary>
        ''' Chooses a view constructor from the runtime type of parentRow, and the first matching
        ''' test wins. No parent gives a view over the whole table; each of the four known parent
        ''' types goes to its matching overload along with the relation. Example: a TALARowView
        ''' parent fails the Nothing test, passes the second test and returns New
        ''' BV_AMTAZDTBERView(rowView, parentRelation).
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New BV_AMTAZDTBERView(Me)
            ElseIf TypeOf parentRow Is TALAView.TALARowView Then
                ' TryCast cannot return Nothing here, because the TypeOf test has just passed; the
                ' same holds in the branches below.
                Return New BV_AMTAZDTBERView(TryCast(parentRow, TALAView.TALARowView), parentRelation)
            ElseIf TypeOf parentRow Is TALAView.TALATable.TALARow Then
                Return New BV_AMTAZDTBERView(TryCast(parentRow, TALAView.TALATable.TALARow), parentRelation)
            ElseIf TypeOf parentRow Is BV_AMTAZDTBERView.BV_AMTAZDTBERRowView Then
                Return New BV_AMTAZDTBERView(TryCast(parentRow, BV_AMTAZDTBERView.BV_AMTAZDTBERRowView), parentRelation)
            ElseIf TypeOf parentRow Is BV_AMTAZDTBERView.BV_AMTAZDTBERTable.BV_AMTAZDTBERRow Then
                Return New BV_AMTAZDTBERView(TryCast(parentRow, BV_AMTAZDTBERView.BV_AMTAZDTBERTable.BV_AMTAZDTBERRow), parentRelation)
            End If
            ' Reached only when parentRow is none of the four types above; the base class then
            ' handles it.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        ''' <summary>
        ''' Seeds the primary key of each row from NewRow with the row's RowIdentifier, so the row
        ''' has a key before any caller sets PKEY.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Every row this table builds passes through InitRow and so starts with a PKEY.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New BV_AMTAZDTBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(BV_AMTAZDTBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Marks this table as VIEW, whereas both child tables report CHILDTABLE.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return enumTableKind.VIEW
            End Get
        End Property

        ''' <summary>
        ''' Typed row of BV_AMTAZDTBERTable. Besides plain column properties, it gives get-or-create
        ''' access to one AMTAZDTBER child row and one AMTAZOPBER child row. Its string properties
        ''' read and write those child rows' values.
        ''' </summary>
        Public Class BV_AMTAZDTBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As BV_AMTAZDTBERTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Each property casts _container to BV_AMTAZDTBERTable to reach its column field, so
            ''' the row works only inside that table type. PKEY is also the value the child lookups
            ''' below match against REFPKEY.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return [Get](DirectCast(_container, BV_AMTAZDTBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, BV_AMTAZDTBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return [Get](DirectCast(_container, BV_AMTAZDTBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, BV_AMTAZDTBERTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' IDX is the only Integer property; its column default is 0.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return [Get](DirectCast(_container, BV_AMTAZDTBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](DirectCast(_container, BV_AMTAZDTBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property ID As String
                Get
                    Return [Get](DirectCast(_container, BV_AMTAZDTBERTable).IDColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, BV_AMTAZDTBERTable).IDColumn, value)
                End Set
            End Property

            Public Property IDFIC As String
                Get
                    Return [Get](DirectCast(_container, BV_AMTAZDTBERTable).IDFICColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, BV_AMTAZDTBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE As String
                Get
                    Return [Get](DirectCast(_container, BV_AMTAZDTBERTable).IDQMODEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, BV_AMTAZDTBERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, BV_AMTAZDTBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, BV_AMTAZDTBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property IDDB As String
                Get
                    Return [Get](DirectCast(_container, BV_AMTAZDTBERTable).IDDBColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, BV_AMTAZDTBERTable).IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Returns the AMTAZDTBER child row whose REFPKEY equals this row's PKEY, and creates
            ''' that row on first access. It finds the row through the child table's index on
            ''' REFPKEY, so reading this property can add a row to the child table.
            ''' </summary>
            Public ReadOnly Property AMTAZDTBER_Row As AMTAZDTBERTable.AMTAZDTBERRow
                Get
                    Dim row As AMTAZDTBERTable.AMTAZDTBERRow
                    Dim table As AMTAZDTBERTable = DirectCast(GetSafeChildTableProperties("AMTAZDTBER"), AMTAZDTBERTable)
                    ' Rows(PKEY) on the REFPKEY index yields the child rows that point at this
                    ' row; the collection may be empty.
                    With table.IndexContainer().GetIndex(table.REFPKEYColumn)
                        Dim rows As ModelRowCollection = .Rows(PKEY)
                        ' When several child rows share this REFPKEY, only rows(0) is returned,
                        ' and the others are never reached through this property.
                        If rows.Count <> 0 Then
                            row = DirectCast(rows(0), AMTAZDTBERTable.AMTAZDTBERRow)
                        Else
                            ' Create path: the child's NewRow seeds PKEY with its RowIdentifier,
                            ' which is then replaced by a new GUID in "N" format, 32 hex digits
                            ' without hyphens. Example: a parent with PKEY "P1" and no child yet
                            ' gets a new child row whose REFPKEY is "P1".
                            row = DirectCast(table.NewRow(), AMTAZDTBERTable.AMTAZDTBERRow)
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY
                            ' REFPKEY is set before AddRow, so the row enters the table already
                            ' linked to this parent.
                            table.AddRow(row)
                        End If
                    End With
                    Return row
                End Get
            End Property

            ''' <summary>
            ''' The AMTAZDTBER child's raw value, held in its VALUEDB. Reading it goes through
            ''' AMTAZDTBER_Row and so may create the child row.
            ''' </summary>
            Public Property AMTAZDT As String
                Get
                    Return AMTAZDTBER_Row.VALUEDB
                End Get
                Set(value As String)
                    ' With evaluates AMTAZDTBER_Row only once, so both assignments below go to the
                    ' same child row.
                    With AMTAZDTBER_Row()
                        ' Writes only when CommonFunctions.Compare.String reports a difference,
                        ' and then puts the same string in VALUE too, replacing whatever VALUE
                        ' held. Example: with VALUEDB "A", setting "B" makes both VALUEDB and
                        ' VALUE "B"; setting "B" again writes nothing.
                        If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Returns the child's VALUE, which the AMTAZDT setter makes equal to VALUEDB whenever
            ''' that setter changes it.
            ''' </summary>
            Public ReadOnly Property AMTAZDT_DESC As String
                Get
                    Return AMTAZDTBER_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Same get-or-create lookup as AMTAZDTBER_Row, but against the AMTAZOPBER child table
            ''' and its REFPKEY index, with the same first-match rule and GUID key for new rows.
            ''' </summary>
            Public ReadOnly Property AMTAZOPBER_Row As AMTAZOPBERTable.AMTAZOPBERRow
                Get
                    Dim row As AMTAZOPBERTable.AMTAZOPBERRow
                    Dim table As AMTAZOPBERTable = DirectCast(GetSafeChildTableProperties("AMTAZOPBER"), AMTAZOPBERTable)
                    With table.IndexContainer().GetIndex(table.REFPKEYColumn)
                        Dim rows As ModelRowCollection = .Rows(PKEY)
                        If rows.Count <> 0 Then
                            row = DirectCast(rows(0), AMTAZOPBERTable.AMTAZOPBERRow)
                        Else
                            row = DirectCast(table.NewRow(), AMTAZOPBERTable.AMTAZOPBERRow)
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY
                            table.AddRow(row)
                        End If
                    End With
                    Return row
                End Get
            End Property

            ''' <summary>
            ''' Counterpart of AMTAZDT for the AMTAZOPBER child: it reads VALUEDB, and a changed
            ''' value is written to both VALUEDB and VALUE.
            ''' </summary>
            Public Property AMTAZOP As String
                Get
                    Return AMTAZOPBER_Row.VALUEDB
                End Get
                Set(value As String)
                    With AMTAZOPBER_Row()
                        If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Reads the AMTAZOPBER child's VALUE; like the other child accessors, it can create
            ''' the child row.
            ''' </summary>
            Public ReadOnly Property AMTAZOP_DESC As String
                Get
                    Return AMTAZOPBER_Row.VALUE
                End Get
            End Property

        End Class

    End Class

    ''' <summary>
    ''' Child table of BV_AMTAZDTBERTable whose rows point to a parent through REFPKEY. The parent's
    ''' accessors use at most one of these rows per parent row.
    ''' </summary>
    Public Class AMTAZDTBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Same key layout as the parent table (PKEY as primary key, then REFPKEY, then IDX
        ''' defaulting to 0), followed by five String VALUE columns that default to Nothing.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

        ''' <summary>
        ''' Used by Clone; unlike the other constructor, it passes no parent table to the base.
        ''' </summary>
        Protected Sub New()
            MyBase.New("AMTAZDTBER")
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Called from BV_AMTAZDTBERTable.CreateChildTables. It creates no child tables or
        ''' relations of its own, because the parent creates the relation to this table.
        ''' </summary>
        Public Sub New(parentTable As BV_AMTAZDTBERTable)
            MyBase.New("AMTAZDTBER", parentTable)
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The copy starts from the parameterless constructor, so its base is built without a
        ''' parent table.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New AMTAZDTBERTable)
        End Function

        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(IDXColumn)
            Columns.Add(VALUEColumn)
            Columns.Add(VALUEFICColumn)
            Columns.Add(VALUEQMODEColumn)
            Columns.Add(VALUEINFOCONDPARAMColumn)
            Columns.Add(VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Gives each new child row its RowIdentifier as PKEY; when the parent's AMTAZDTBER_Row
        ''' creates the row, it replaces this with a GUID string.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New AMTAZDTBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(AMTAZDTBERRow)
            End Get
        End Property

        ''' <summary>
        ''' CHILDTABLE, in contrast to the VIEW kind of the parent table.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return enumTableKind.CHILDTABLE
            End Get
        End Property

        ''' <summary>
        ''' Typed row of AMTAZDTBERTable; every property casts _container to AMTAZDTBERTable to find
        ''' its column.
        ''' </summary>
        Public Class AMTAZDTBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As AMTAZDTBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return [Get](DirectCast(_container, AMTAZDTBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AMTAZDTBERTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Holds the PKEY of the owning BV_AMTAZDTBERRow, and the parent finds this row by this
            ''' value through the REFPKEY index. Changing it changes which parent row's lookup
            ''' matches this row.
            ''' </summary>
            Public Property REFPKEY As String
                Get
                    Return [Get](DirectCast(_container, AMTAZDTBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AMTAZDTBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return [Get](DirectCast(_container, AMTAZDTBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](DirectCast(_container, AMTAZDTBERTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The parent row exposes VALUE as AMTAZDT_DESC, and the view labels it
            ''' AMTAZDTBER_DESC.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return [Get](DirectCast(_container, AMTAZDTBERTable).VALUEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AMTAZDTBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return [Get](DirectCast(_container, AMTAZDTBERTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AMTAZDTBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return [Get](DirectCast(_container, AMTAZDTBERTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AMTAZDTBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, AMTAZDTBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AMTAZDTBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The parent row exposes VALUEDB as AMTAZDT, and that property's setter writes VALUE
            ''' together with it.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return [Get](DirectCast(_container, AMTAZDTBERTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AMTAZDTBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

    ''' <summary>
    ''' Same structure as AMTAZDTBERTable under the name AMTAZOPBER; it backs
    ''' BV_AMTAZDTBERRow.AMTAZOPBER_Row and the view's AMTAZOPBER columns.
    ''' </summary>
    Public Class AMTAZOPBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

        Protected Sub New()
            MyBase.New("AMTAZOPBER")
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Created by BV_AMTAZDTBERTable.CreateChildTables, which then relates the parent's PKEY to
        ''' this table's REFPKEY.
        ''' </summary>
        Public Sub New(parentTable As BV_AMTAZDTBERTable)
            MyBase.New("AMTAZOPBER", parentTable)
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New AMTAZOPBERTable)
        End Function

        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(IDXColumn)
            Columns.Add(VALUEColumn)
            Columns.Add(VALUEFICColumn)
            Columns.Add(VALUEQMODEColumn)
            Columns.Add(VALUEINFOCONDPARAMColumn)
            Columns.Add(VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' PKEY is seeded from RowIdentifier here, and AMTAZOPBER_Row replaces it with a GUID when
        ''' it creates the row.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New AMTAZOPBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(AMTAZOPBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return enumTableKind.CHILDTABLE
            End Get
        End Property

        ''' <summary>
        ''' Typed row of AMTAZOPBERTable; its column properties match AMTAZDTBERRow one for one.
        ''' </summary>
        Public Class AMTAZOPBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As AMTAZOPBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return [Get](DirectCast(_container, AMTAZOPBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AMTAZOPBERTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The parent's AMTAZOPBER_Row matches this value against its own PKEY through the
            ''' REFPKEY index.
            ''' </summary>
            Public Property REFPKEY As String
                Get
                    Return [Get](DirectCast(_container, AMTAZOPBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AMTAZOPBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return [Get](DirectCast(_container, AMTAZOPBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](DirectCast(_container, AMTAZOPBERTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The parent row exposes VALUE as AMTAZOP_DESC, and the view labels it
            ''' AMTAZOPBER_DESC.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return [Get](DirectCast(_container, AMTAZOPBERTable).VALUEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AMTAZOPBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return [Get](DirectCast(_container, AMTAZOPBERTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AMTAZOPBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return [Get](DirectCast(_container, AMTAZOPBERTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AMTAZOPBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, AMTAZOPBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AMTAZOPBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The parent row exposes VALUEDB as AMTAZOP; that setter writes VALUE together with
            ''' it.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return [Get](DirectCast(_container, AMTAZOPBERTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AMTAZOPBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

    Partial Public Class BV_AMTAZDTBERRowView
        Inherits ObroFen.Data.ModelRowView

        ''' <summary>
        ''' Each property of this row view casts _container to BV_AMTAZDTBERView and reads or writes
        ''' the matching view column, so it works only inside that view. DisplayName from
        ''' System.ComponentModel supplies the label that binding shows. In this first group the
        ''' labels are the bare source names.
        ''' </summary>
        <DisplayName("ID")>
        Public Property BV_AMTAZDTBER_ID As String
            Get
                Return [Get](DirectCast(_container, BV_AMTAZDTBERView).BV_AMTAZDTBER_IDColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, BV_AMTAZDTBERView).BV_AMTAZDTBER_IDColumn, value)
            End Set
        End Property

        <DisplayName("IDFIC")>
        Public Property BV_AMTAZDTBER_IDFIC As String
            Get
                Return [Get](DirectCast(_container, BV_AMTAZDTBERView).BV_AMTAZDTBER_IDFICColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, BV_AMTAZDTBERView).BV_AMTAZDTBER_IDFICColumn, value)
            End Set
        End Property

        <DisplayName("IDQMODE")>
        Public Property BV_AMTAZDTBER_IDQMODE As String
            Get
                Return [Get](DirectCast(_container, BV_AMTAZDTBERView).BV_AMTAZDTBER_IDQMODEColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, BV_AMTAZDTBERView).BV_AMTAZDTBER_IDQMODEColumn, value)
            End Set
        End Property

        <DisplayName("IDINFOCONDPARAM")>
        Public Property BV_AMTAZDTBER_IDINFOCONDPARAM As String
            Get
                Return [Get](DirectCast(_container, BV_AMTAZDTBERView).BV_AMTAZDTBER_IDINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, BV_AMTAZDTBERView).BV_AMTAZDTBER_IDINFOCONDPARAMColumn, value)
            End Set
        End Property

        <DisplayName("IDDB")>
        Public Property BV_AMTAZDTBER_IDDB As String
            Get
                Return [Get](DirectCast(_container, BV_AMTAZDTBERView).BV_AMTAZDTBER_IDDBColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, BV_AMTAZDTBERView).BV_AMTAZDTBER_IDDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' This label follows the table row's naming: the VALUE column is shown as AMTAZDTBER_DESC,
        ''' just as AMTAZDT_DESC returns VALUE.
        ''' </summary>
        <DisplayName("AMTAZDTBER_DESC")>
        Public Property AMTAZDTBER_VALUE As String
            Get
                Return [Get](DirectCast(_container, BV_AMTAZDTBERView).AMTAZDTBER_VALUEColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, BV_AMTAZDTBERView).AMTAZDTBER_VALUEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The FIC, QMODE and INFOCONDPARAM columns keep their view names as labels.
        ''' </summary>
        <DisplayName("AMTAZDTBER_VALUEFIC")>
        Public Property AMTAZDTBER_VALUEFIC As String
            Get
                Return [Get](DirectCast(_container, BV_AMTAZDTBERView).AMTAZDTBER_VALUEFICColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, BV_AMTAZDTBERView).AMTAZDTBER_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("AMTAZDTBER_VALUEQMODE")>
        Public Property AMTAZDTBER_VALUEQMODE As String
            Get
                Return [Get](DirectCast(_container, BV_AMTAZDTBERView).AMTAZDTBER_VALUEQMODEColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, BV_AMTAZDTBERView).AMTAZDTBER_VALUEQMODEColumn, value)
            End Set
        End Property

        <DisplayName("AMTAZDTBER_VALUEINFOCONDPARAM")>
        Public Property AMTAZDTBER_VALUEINFOCONDPARAM As String
            Get
                Return [Get](DirectCast(_container, BV_AMTAZDTBERView).AMTAZDTBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, BV_AMTAZDTBERView).AMTAZDTBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' VALUEDB is labelled just AMTAZDTBER, matching the AMTAZDT property, which returns
        ''' VALUEDB.
        ''' </summary>
        <DisplayName("AMTAZDTBER")>
        Public Property AMTAZDTBER_VALUEDB As String
            Get
                Return [Get](DirectCast(_container, BV_AMTAZDTBERView).AMTAZDTBER_VALUEDBColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, BV_AMTAZDTBERView).AMTAZDTBER_VALUEDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Labelled AMTAZOPBER_DESC, matching AMTAZOP_DESC on the table row, which returns VALUE.
        ''' </summary>
        <DisplayName("AMTAZOPBER_DESC")>
        Public Property AMTAZOPBER_VALUE As String
            Get
                Return [Get](DirectCast(_container, BV_AMTAZDTBERView).AMTAZOPBER_VALUEColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, BV_AMTAZDTBERView).AMTAZOPBER_VALUEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' As with the AMTAZDTBER group, the FIC, QMODE and INFOCONDPARAM labels equal the view
        ''' column names.
        ''' </summary>
        <DisplayName("AMTAZOPBER_VALUEFIC")>
        Public Property AMTAZOPBER_VALUEFIC As String
            Get
                Return [Get](DirectCast(_container, BV_AMTAZDTBERView).AMTAZOPBER_VALUEFICColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, BV_AMTAZDTBERView).AMTAZOPBER_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("AMTAZOPBER_VALUEQMODE")>
        Public Property AMTAZOPBER_VALUEQMODE As String
            Get
                Return [Get](DirectCast(_container, BV_AMTAZDTBERView).AMTAZOPBER_VALUEQMODEColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, BV_AMTAZDTBERView).AMTAZOPBER_VALUEQMODEColumn, value)
            End Set
        End Property

        <DisplayName("AMTAZOPBER_VALUEINFOCONDPARAM")>
        Public Property AMTAZOPBER_VALUEINFOCONDPARAM As String
            Get
                Return [Get](DirectCast(_container, BV_AMTAZDTBERView).AMTAZOPBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, BV_AMTAZDTBERView).AMTAZOPBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Labelled AMTAZOPBER, matching AMTAZOP, which reads VALUEDB.
        ''' </summary>
        <DisplayName("AMTAZOPBER")>
        Public Property AMTAZOPBER_VALUEDB As String
            Get
                Return [Get](DirectCast(_container, BV_AMTAZDTBERView).AMTAZOPBER_VALUEDBColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, BV_AMTAZDTBERView).AMTAZOPBER_VALUEDBColumn, value)
            End Set
        End Property

    End Class

End Class
End Namespace
