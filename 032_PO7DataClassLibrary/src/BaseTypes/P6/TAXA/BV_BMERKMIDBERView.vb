' Builds a flat, editable view over BV_BMERKMIDBER rows that sit under a TAXA table. Each of those
' rows is paired with rows in three child tables (BMERKMIDBER, BMERKMADRSIDBER and BMERKMMANBER),
' whose REFPKEY holds the master row's PKEY. The view table's constructor adds its own columns,
' then creates the three child tables, then links them by relation. That order is needed because
' each relation looks up its child table by name. CreateColumns later fetches all four tables by
' name from _tables and maps twenty view columns onto their source columns, which the row-view
' properties read and write. The typed accessors on the master row find the child row through the
' REFPKEY index or create and add one, so even reading BMERKM, BMERKMADRS or BMERKMMAN can add a
' row.
Imports Microsoft.VisualBasic
Imports System.ComponentModel
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Specialized
Imports PatConstants
Namespace BaseTypes.P6.TAXA

''' <summary>
''' All five constructors pass the same view name, "TAXA_BV_BMERKMIDBER", to the base, so the view
''' carries that name whichever parent it is opened from.
''' </summary>
Public Class BV_BMERKMIDBERView
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Constructors"

    ''' <summary>
    ''' Opens the view directly over a table with no parent row; CreateView below picks this
    ''' overload when it is given Nothing as the parent row.
    ''' </summary>
    Public Sub New(mt As BV_BMERKMIDBERTable)
        MyBase.New("TAXA_BV_BMERKMIDBER", mt)
    End Sub

    ''' <summary>
    ''' The four parent-row overloads differ only in the static type of parentRow. This lets
    ''' CreateView pass a TAXA row view, a TAXA row, a row view of this same view or a raw
    ''' BV_BMERKMIDBER row through the matching overload after its TypeOf test; the relation is
    ''' handed to the base unchanged.
    ''' </summary>
    Public Sub New(parentRow As TAXAView.TAXARowView, relation As ModelRelation)
        MyBase.New("TAXA_BV_BMERKMIDBER", parentRow, relation)
    End Sub

    Public Sub New(parentRow As TAXAView.TAXATable.TAXARow, relation As ModelRelation)
        MyBase.New("TAXA_BV_BMERKMIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Accepts a row of this view's own type as the parent, besides the two TAXA row types above,
    ''' with the same view name and relation handling.
    ''' </summary>
    Public Sub New(parentRow As BV_BMERKMIDBERRowView, relation As ModelRelation)
        MyBase.New("TAXA_BV_BMERKMIDBER", parentRow, relation)
    End Sub

    Public Sub New(parentRow As BV_BMERKMIDBERTable.BV_BMERKMIDBERRow, relation As ModelRelation)
        MyBase.New("TAXA_BV_BMERKMIDBER", parentRow, relation)
    End Sub

#End Region

#Region "BaseView Implementation"

    'Contains the column definitions with their sources
    Protected _BV_BMERKMIDBER_IDColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' With the ID field just above, the twenty fields form four groups of five, one group per
    ''' source table: the ID group from the view table and a VALUE group from each child table, each
    ''' with FIC, QMODE, INFOCONDPARAM and DB companions. All stay Nothing until CreateColumns
    ''' assigns them.
    ''' </summary>
    Protected _BV_BMERKMIDBER_IDFICColumn As ModelColumn(Of String, String)
    Protected _BV_BMERKMIDBER_IDQMODEColumn As ModelColumn(Of String, String)
    Protected _BV_BMERKMIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _BV_BMERKMIDBER_IDDBColumn As ModelColumn(Of String, String)
    Protected _BMERKMIDBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _BMERKMIDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _BMERKMIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _BMERKMIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _BMERKMIDBER_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _BMERKMADRSIDBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _BMERKMADRSIDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _BMERKMADRSIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _BMERKMADRSIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _BMERKMADRSIDBER_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _BMERKMMANBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _BMERKMMANBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _BMERKMMANBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _BMERKMMANBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _BMERKMMANBER_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Reads the view table and the three child tables from _tables under the names their
    ''' constructors pass to the base. Renaming a table there without changing the key here breaks
    ''' the lookup. Each view column is built from a view name and a source column, kept in its
    ''' field for the typed properties and added to Columns, so Columns ends with twenty entries in
    ''' the order written below.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' Each lookup result is assigned to a variable of one specific table class, so each name
        ' must map to a table of that class for the later column reads to work.
        Dim btmi As BV_BMERKMIDBERTable = _tables.Value("BV_BMERKMIDBER")
        Dim bmikt As BMERKMIDBERTable = _tables.Value("BMERKMIDBER")
        Dim bmiadrst As BMERKMADRSIDBERTable = _tables.Value("BMERKMADRSIDBER")
        Dim bmmt As BMERKMMANBERTable = _tables.Value("BMERKMMANBER")

        ' The five ID columns come from the BV_BMERKMIDBER table itself. Their view names prefix
        ' the source column with the table name; for example, source column IDFIC becomes view
        ' column BV_BMERKMIDBER_IDFIC.
        _BV_BMERKMIDBER_IDColumn = New ModelColumn(Of String, String)("BV_BMERKMIDBER_ID", btmi.IDColumn, Nothing, Nothing)
        Columns.Add(_BV_BMERKMIDBER_IDColumn)
        _BV_BMERKMIDBER_IDFICColumn = New ModelColumn(Of String, String)("BV_BMERKMIDBER_IDFIC", btmi.IDFICColumn, Nothing, Nothing)
        Columns.Add(_BV_BMERKMIDBER_IDFICColumn)
        _BV_BMERKMIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("BV_BMERKMIDBER_IDQMODE", btmi.IDQMODEColumn, Nothing, Nothing)
        Columns.Add(_BV_BMERKMIDBER_IDQMODEColumn)
        _BV_BMERKMIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BV_BMERKMIDBER_IDINFOCONDPARAM", btmi.IDINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_BV_BMERKMIDBER_IDINFOCONDPARAMColumn)
        _BV_BMERKMIDBER_IDDBColumn = New ModelColumn(Of String, String)("BV_BMERKMIDBER_IDDB", btmi.IDDBColumn, Nothing, Nothing)
        Columns.Add(_BV_BMERKMIDBER_IDDBColumn)
        ' From here on, each child table contributes five columns named as table name plus source
        ' column; for example, BMERKMIDBER.VALUEDB appears in the view as BMERKMIDBER_VALUEDB.
        _BMERKMIDBER_VALUEColumn = New ModelColumn(Of String, String)("BMERKMIDBER_VALUE", bmikt.VALUEColumn, Nothing, Nothing)
        Columns.Add(_BMERKMIDBER_VALUEColumn)
        _BMERKMIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("BMERKMIDBER_VALUEFIC", bmikt.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_BMERKMIDBER_VALUEFICColumn)
        _BMERKMIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("BMERKMIDBER_VALUEQMODE", bmikt.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_BMERKMIDBER_VALUEQMODEColumn)
        _BMERKMIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BMERKMIDBER_VALUEINFOCONDPARAM", bmikt.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_BMERKMIDBER_VALUEINFOCONDPARAMColumn)
        _BMERKMIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("BMERKMIDBER_VALUEDB", bmikt.VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_BMERKMIDBER_VALUEDBColumn)
        ' The BMERKMADRSIDBER group mirrors the BMERKMIDBER group column for column; only the
        ' source table variable differs.
        _BMERKMADRSIDBER_VALUEColumn = New ModelColumn(Of String, String)("BMERKMADRSIDBER_VALUE", bmiadrst.VALUEColumn, Nothing, Nothing)
        Columns.Add(_BMERKMADRSIDBER_VALUEColumn)
        _BMERKMADRSIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("BMERKMADRSIDBER_VALUEFIC", bmiadrst.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_BMERKMADRSIDBER_VALUEFICColumn)
        _BMERKMADRSIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("BMERKMADRSIDBER_VALUEQMODE", bmiadrst.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_BMERKMADRSIDBER_VALUEQMODEColumn)
        _BMERKMADRSIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BMERKMADRSIDBER_VALUEINFOCONDPARAM", bmiadrst.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_BMERKMADRSIDBER_VALUEINFOCONDPARAMColumn)
        _BMERKMADRSIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("BMERKMADRSIDBER_VALUEDB", bmiadrst.VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_BMERKMADRSIDBER_VALUEDBColumn)
        ' Last group, from BMERKMMANBER. Adding a view column needs a field, a line pair here, a
        ' column property and a row-view property, since the row view reaches each column only
        ' through its property.
        _BMERKMMANBER_VALUEColumn = New ModelColumn(Of String, String)("BMERKMMANBER_VALUE", bmmt.VALUEColumn, Nothing, Nothing)
        Columns.Add(_BMERKMMANBER_VALUEColumn)
        _BMERKMMANBER_VALUEFICColumn = New ModelColumn(Of String, String)("BMERKMMANBER_VALUEFIC", bmmt.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_BMERKMMANBER_VALUEFICColumn)
        _BMERKMMANBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("BMERKMMANBER_VALUEQMODE", bmmt.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_BMERKMMANBER_VALUEQMODEColumn)
        _BMERKMMANBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BMERKMMANBER_VALUEINFOCONDPARAM", bmmt.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_BMERKMMANBER_VALUEINFOCONDPARAMColumn)
        _BMERKMMANBER_VALUEDBColumn = New ModelColumn(Of String, String)("BMERKMMANBER_VALUEDB", bmmt.VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_BMERKMMANBER_VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' These properties only hand back the fields set in CreateColumns; before that they return
    ''' Nothing, and the row-view properties at the end of the file would then pass Nothing to [Get]
    ''' and [Set].
    ''' </summary>
    Public ReadOnly Property BV_BMERKMIDBER_IDColumn As ModelColumn(Of String, String)
        Get
            Return _BV_BMERKMIDBER_IDColumn
        End Get
    End Property

    Public ReadOnly Property BV_BMERKMIDBER_IDFICColumn As ModelColumn(Of String, String)
        Get
            Return _BV_BMERKMIDBER_IDFICColumn
        End Get
    End Property

    Public ReadOnly Property BV_BMERKMIDBER_IDQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _BV_BMERKMIDBER_IDQMODEColumn
        End Get
    End Property

    Public ReadOnly Property BV_BMERKMIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _BV_BMERKMIDBER_IDINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property BV_BMERKMIDBER_IDDBColumn As ModelColumn(Of String, String)
        Get
            Return _BV_BMERKMIDBER_IDDBColumn
        End Get
    End Property

    Public ReadOnly Property BMERKMIDBER_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _BMERKMIDBER_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property BMERKMIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _BMERKMIDBER_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property BMERKMIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _BMERKMIDBER_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property BMERKMIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _BMERKMIDBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property BMERKMIDBER_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _BMERKMIDBER_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property BMERKMADRSIDBER_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _BMERKMADRSIDBER_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property BMERKMADRSIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _BMERKMADRSIDBER_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property BMERKMADRSIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _BMERKMADRSIDBER_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property BMERKMADRSIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _BMERKMADRSIDBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property BMERKMADRSIDBER_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _BMERKMADRSIDBER_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property BMERKMMANBER_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _BMERKMMANBER_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property BMERKMMANBER_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _BMERKMMANBER_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property BMERKMMANBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _BMERKMMANBER_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property BMERKMMANBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _BMERKMMANBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property BMERKMMANBER_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _BMERKMMANBER_VALUEDBColumn
        End Get
    End Property



    ''' <summary>
    ''' Wraps a base row into the typed row view. CType throws InvalidCastException when the inner
    ''' row is not a BV_BMERKMIDBERRow, so rows of the three child tables cannot be wrapped by this
    ''' view.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        Return New BV_BMERKMIDBERRowView(Me, CType(innerRow, BV_BMERKMIDBERTable.BV_BMERKMIDBERRow))
    End Function

    ''' <summary>
    ''' Reports the row-view class, the same type NewRow creates, so code that asks for the row type
    ''' and code that receives rows agree.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(BV_BMERKMIDBERRowView)
        End Get
    End Property

#End Region

#Region "BV_BMERKMIDBERTable"

    ''' <summary>
    ''' Master table of the view: its rows own linked rows in three child tables, and its row class
    ''' exposes them through find-or-create accessors and value properties.
    ''' </summary>
    Public Class BV_BMERKMIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' PKEY is the primary key that child rows reference from their REFPKEY column; REFPKEY and
        ''' IDX here have the same shape as in the child tables.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly IDColumn As New ModelColumn(Of String)("ID")    'Object-Id
        Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC")
        Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE")
        Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM")
        Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB")


        ''' <summary>
        ''' Used by Clone. It adds the columns and runs InitClass but builds no child tables and no
        ''' relations, unlike the public constructor below.
        ''' </summary>
        Protected Sub New()
            MyBase.New("BV_BMERKMIDBER")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The order is needed. AddColumns must run before CreateRelation because each relation
        ''' looks up PKEY in Columns, and CreateChildTables must run before it because
        ''' Column("BMERKMIDBER", "REFPKEY") and its siblings find each child table by name.
        ''' InitClass runs last, once the table and its relations exist.
        ''' </summary>
        Public Sub New(parentTable As TAXAView.TAXATable)
            MyBase.New("BV_BMERKMIDBER", parentTable)
            AddColumns()
            CreateChildTables()
            ' The three relations tie this table's PKEY to each child's REFPKEY under names built
            ' as parent_child, and all three pass True as the last argument.
            CreateRelation("BV_BMERKMIDBER_BMERKMIDBER", Columns.Column("PKEY"), Column("BMERKMIDBER", "REFPKEY"), True)
            CreateRelation("BV_BMERKMIDBER_BMERKMADRSIDBER", Columns.Column("PKEY"), Column("BMERKMADRSIDBER", "REFPKEY"), True)
            CreateRelation("BV_BMERKMIDBER_BMERKMMANBER", Columns.Column("PKEY"), Column("BMERKMMANBER", "REFPKEY"), True)
            InitClass()
        End Sub


        ''' <summary>
        ''' Hands a table made by the protected constructor to InitClone, so the starting object has
        ''' the columns but no child tables or relations of its own.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New BV_BMERKMIDBERTable())
        End Function

        ''' <summary>
        ''' Adds the eight column fields to Columns in a fixed order. Both constructors call it
        ''' right after the base constructor, before anything looks a column up by name.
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
        ''' Each child table receives Me as its parent. The instances are not kept in d or anywhere
        ''' else here, and later code reaches them only by name through this table. An override must
        ''' still create tables named BMERKMIDBER, BMERKMADRSIDBER and BMERKMMANBER, because the
        ''' constructor's relations and the row accessors depend on those names.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim d As ObroFen.Data.Specialized.ModelTable = New BV_BMERKMIDBERView.BMERKMIDBERTable(Me)
            d = New BV_BMERKMIDBERView.BMERKMADRSIDBERTable(Me)
            d = New BV_BMERKMIDBERView.BMERKMMANBERTable(Me)
        End Sub

        ''' <summary>
        ''' Picks the constructor matching the runtime type of parentRow. Nothing gives a view over
        ''' this table, the four known row types go to their overloads together with parentRelation,
        ''' and any other type falls back to the base implementation. For example, a
        ''' TAXATable.TAXARow parent takes the third branch and yields a view built from that row
        ''' and relation.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
            Dim result As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                result = New BV_BMERKMIDBERView(Me)
            ElseIf TypeOf parentRow Is TAXAView.TAXARowView Then
                result = New BV_BMERKMIDBERView(CType(parentRow, TAXAView.TAXARowView), parentRelation)
            ElseIf TypeOf parentRow Is TAXAView.TAXATable.TAXARow Then
                result = New BV_BMERKMIDBERView(CType(parentRow, TAXAView.TAXATable.TAXARow), parentRelation)
            ElseIf TypeOf parentRow Is BV_BMERKMIDBERView.BV_BMERKMIDBERRowView Then
                result = New BV_BMERKMIDBERView(CType(parentRow, BV_BMERKMIDBERView.BV_BMERKMIDBERRowView), parentRelation)
            ElseIf TypeOf parentRow Is BV_BMERKMIDBERView.BV_BMERKMIDBERTable.BV_BMERKMIDBERRow Then
                result = New BV_BMERKMIDBERView(CType(parentRow, BV_BMERKMIDBERView.BV_BMERKMIDBERTable.BV_BMERKMIDBERRow), parentRelation)
            Else
                result = MyBase.CreateView(parentRelation, parentRow)
            End If
            Return result
        End Function

        ''' <summary>
        ''' Seeds the primary key column with the row's RowIdentifier, so each row created by NewRow
        ''' already carries a key.
        ''' </summary>
        Protected Overrides Function InitRow(result As ModelRow) As ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Every row made here passes through InitRow, so callers get a row whose key is already
        ''' set.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New BV_BMERKMIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(BV_BMERKMIDBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Marked as a view table, while the three child tables report TK_DataTable.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.TK_ViewTable
            End Get
        End Property

#Region "BV_BMERKMIDBERRow"

        ''' <summary>
        ''' Typed row of the master table. Each scalar property casts _container to
        ''' BV_BMERKMIDBERTable to reach its column field, so the cast throws if the row's container
        ''' is another table type.
        ''' </summary>
        Public Class BV_BMERKMIDBERRow
            Inherits ModelRow

            Public Sub New(table As BV_BMERKMIDBERTable)
                MyBase.New(table)
            End Sub


            ''' <summary>
            ''' Reads and writes go through the base [Get] and [Set] with the container's column
            ''' field, so the typed property and the table column share one stored value.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return [Get](Of String)(CType(_container, BV_BMERKMIDBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BV_BMERKMIDBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return [Get](Of String)(CType(_container, BV_BMERKMIDBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BV_BMERKMIDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return [Get](Of Integer)(CType(_container, BV_BMERKMIDBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(CType(_container, BV_BMERKMIDBERTable).IDXColumn, value)
                End Set
            End Property


            Public Property ID As String
                Get
                    Return [Get](Of String)(CType(_container, BV_BMERKMIDBERTable).IDColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, BV_BMERKMIDBERTable).IDColumn, Value)
                End Set
            End Property


            Public Property IDFIC As String
                Get
                    Return [Get](Of String)(CType(_container, BV_BMERKMIDBERTable).IDFICColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, BV_BMERKMIDBERTable).IDFICColumn, Value)
                End Set
            End Property


            Public Property IDQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, BV_BMERKMIDBERTable).IDQMODEColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, BV_BMERKMIDBERTable).IDQMODEColumn, Value)
                End Set
            End Property


            Public Property IDINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, BV_BMERKMIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, BV_BMERKMIDBERTable).IDINFOCONDPARAMColumn, Value)
                End Set
            End Property


            Public Property IDDB As String
                Get
                    Return [Get](Of String)(CType(_container, BV_BMERKMIDBERTable).IDDBColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, BV_BMERKMIDBERTable).IDDBColumn, Value)
                End Set
            End Property


            ''' <summary>
            ''' Finds or creates this row's BMERKMIDBER child. It queries the child table's REFPKEY
            ''' index with this row's PKEY and returns the first match. If there is no match, it
            ''' creates a row, gives it a fresh GUID key and this PKEY as REFPKEY, and adds it. For
            ''' example, PKEY "P1" with no child yet adds a child whose REFPKEY is "P1", so a
            ''' property getter can change the data.
            ''' </summary>
            Public ReadOnly Property BMERKMIDBER_Row As BV_BMERKMIDBERView.BMERKMIDBERTable.BMERKMIDBERRow
                Get
                    Dim row As BV_BMERKMIDBERView.BMERKMIDBERTable.BMERKMIDBERRow
                    ' Finds the child table by the name its constructor passes to the base,
                    ' "BMERKMIDBER", and assigns it to the typed table variable.
                    Dim t As BV_BMERKMIDBERView.BMERKMIDBERTable = GetSafeChildTableProperties("BMERKMIDBER")

                    ' Duplicate children with the same REFPKEY are not merged: only rows(0) is
                    ' used, so any further child row for the same PKEY is ignored by this
                    ' accessor.
                    Dim rows = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY)
                    If rows.Count <> 0 Then
                        row = rows(0)
                    Else
                        row = t.NewRow()
                        ' Format "N" gives 32 hex digits without hyphens; this replaces the
                        ' RowIdentifier key that InitRow gave the new row.
                        row.PKEY = System.Guid.NewGuid().ToString("N")
                        row.REFPKEY = PKEY 'Add to relation master row.
                        ' Both keys are set before AddRow, so the row enters the child table
                        ' already linked to this master row.
                        t.AddRow(row)
                    End If
                    Return row
                End Get
            End Property

            ''' <summary>
            ''' Reads and writes the child's VALUEDB. The setter evaluates BMERKMIDBER_Row once
            ''' through With, so the lookup or row creation happens only once per assignment. It
            ''' writes both VALUEDB and VALUE only when Compare.String reports the new value
            ''' different. For example, setting "X" over "Y" stores "X" in both, and BMERKM_DESC
            ''' then also returns "X"; setting an equal value writes nothing, even to VALUE.
            ''' </summary>
            Public Property BMERKM As String
                Get
                    Return BMERKMIDBER_Row.VALUEDB
                End Get
                Set(value As String)
                    With BMERKMIDBER_Row
                        If Not Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Returns the child's VALUE, which the BMERKM setter keeps in step with VALUEDB; like
            ''' BMERKM, reading it can add the child row.
            ''' </summary>
            Public ReadOnly Property BMERKM_DESC As String
                Get
                    Return BMERKMIDBER_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Same find-or-create rule as BMERKMIDBER_Row, applied to the BMERKMADRSIDBER table:
            ''' it returns the first row whose REFPKEY equals this PKEY, or else a new row with a
            ''' GUID PKEY added to that table.
            ''' </summary>
            Public ReadOnly Property BMERKMADRSIDBER_Row As BV_BMERKMIDBERView.BMERKMADRSIDBERTable.BMERKMADRSIDBERRow
                Get
                    Dim row As BV_BMERKMIDBERView.BMERKMADRSIDBERTable.BMERKMADRSIDBERRow
                    Dim t As BV_BMERKMIDBERView.BMERKMADRSIDBERTable = GetSafeChildTableProperties("BMERKMADRSIDBER")

                    Dim rows = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY)
                    If rows.Count <> 0 Then
                        row = rows(0)
                    Else
                        row = t.NewRow()
                        row.PKEY = System.Guid.NewGuid().ToString("N")
                        row.REFPKEY = PKEY 'Add to relation master row.
                        t.AddRow(row)
                    End If
                    Return row
                End Get
            End Property

            ''' <summary>
            ''' Works like BMERKM: VALUEDB is returned, and a differing new value is written to both
            ''' VALUEDB and VALUE of the BMERKMADRSIDBER child row.
            ''' </summary>
            Public Property BMERKMADRS As String
                Get
                    Return BMERKMADRSIDBER_Row.VALUEDB
                End Get
                Set(value As String)
                    With BMERKMADRSIDBER_Row
                        If Not Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Reads VALUE of the same child row, so it may add that row as a side effect, just as
            ''' BMERKMADRS can.
            ''' </summary>
            Public ReadOnly Property BMERKMADRS_DESC As String
                Get
                    Return BMERKMADRSIDBER_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Find-or-create for the BMERKMMANBER table. The three accessors share no code, so any
            ''' change to the lookup rule has to be made in all three.
            ''' </summary>
            Public ReadOnly Property BMERKMMANBER_Row As BV_BMERKMIDBERView.BMERKMMANBERTable.BMERKMMANBERRow
                Get
                    Dim row As BV_BMERKMIDBERView.BMERKMMANBERTable.BMERKMMANBERRow
                    Dim t As BV_BMERKMIDBERView.BMERKMMANBERTable = GetSafeChildTableProperties("BMERKMMANBER")

                    Dim rows = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY)
                    If rows.Count <> 0 Then
                        row = rows(0)
                    Else
                        row = t.NewRow()
                        row.PKEY = System.Guid.NewGuid().ToString("N")
                        row.REFPKEY = PKEY 'Add to relation master row.
                        t.AddRow(row)
                    End If
                    Return row
                End Get
            End Property

            ''' <summary>
            ''' Same VALUEDB/VALUE pairing as the other two value properties, applied to the
            ''' BMERKMMANBER child row.
            ''' </summary>
            Public Property BMERKMMAN As String
                Get
                    Return BMERKMMANBER_Row.VALUEDB
                End Get
                Set(value As String)
                    With BMERKMMANBER_Row
                        If Not Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Reads VALUE of the BMERKMMANBER child row, which the BMERKMMAN setter keeps in step
            ''' with VALUEDB.
            ''' </summary>
            Public ReadOnly Property BMERKMMAN_DESC As String
                Get
                    Return BMERKMMANBER_Row.VALUE
                End Get
            End Property

        End Class

#End Region

    End Class

#End Region

#Region "BMERKMIDBERTable"

    ''' <summary>
    ''' Child table keyed by PKEY and tied to a master row through REFPKEY. The master's relation
    ''' BV_BMERKMIDBER_BMERKMIDBER and its BMERKMIDBER_Row accessor both rely on this table being
    ''' named BMERKMIDBER.
    ''' </summary>
    Public Class BMERKMIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

        ''' <summary>
        ''' Parentless constructor reached through Clone; it adds the columns and runs InitClass
        ''' without a parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("BMERKMIDBER")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Passes the name "BMERKMIDBER" and the master table to the base; the master's name-based
        ''' lookups use that same name.
        ''' </summary>
        Public Sub New(parentTable As BV_BMERKMIDBERView.BV_BMERKMIDBERTable)
            MyBase.New("BMERKMIDBER", parentTable)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The clone starts from the parentless constructor, so the new table gets no master table
        ''' from its construction.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New BMERKMIDBERTable())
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
        ''' Gives each new row its RowIdentifier as primary key; rows made through the master's
        ''' accessor then get a GUID key in place of it.
        ''' </summary>
        Protected Overrides Function InitRow(result As ModelRow) As ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Rows from NewRow pass through InitRow first, so they already carry a key when the
        ''' master's accessor sets PKEY and REFPKEY.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New BMERKMIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(BMERKMIDBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Reported as a data table, unlike the master table, which reports TK_ViewTable.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.TK_DataTable
            End Get
        End Property

#Region "BMERKMIDBERRow"

        ''' <summary>
        ''' Typed child row; each property casts _container to BMERKMIDBERTable to reach its column
        ''' field.
        ''' </summary>
        Public Class BMERKMIDBERRow
            Inherits ModelRow

            Public Sub New(table As BMERKMIDBERTable)
                MyBase.New(table)
            End Sub


            Public Property PKEY As String
                Get
                    Return [Get](Of String)(CType(_container, BMERKMIDBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BMERKMIDBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return [Get](Of String)(CType(_container, BMERKMIDBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BMERKMIDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return [Get](Of Integer)(CType(_container, BMERKMIDBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(CType(_container, BMERKMIDBERTable).IDXColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' VALUE is read by the master row's BMERKM_DESC and is the source of the view column
            ''' BMERKMIDBER_VALUE.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return [Get](Of String)(CType(_container, BMERKMIDBERTable).VALUEColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, BMERKMIDBERTable).VALUEColumn, Value)
                End Set
            End Property


            Public Property VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, BMERKMIDBERTable).VALUEFICColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, BMERKMIDBERTable).VALUEFICColumn, Value)
                End Set
            End Property


            Public Property VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, BMERKMIDBERTable).VALUEQMODEColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, BMERKMIDBERTable).VALUEQMODEColumn, Value)
                End Set
            End Property


            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, BMERKMIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, BMERKMIDBERTable).VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property


            ''' <summary>
            ''' VALUEDB is what the master row's BMERKM returns; that property's setter writes VALUE
            ''' together with it.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, BMERKMIDBERTable).VALUEDBColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, BMERKMIDBERTable).VALUEDBColumn, Value)
                End Set
            End Property

        End Class

#End Region

    End Class

#End Region

#Region "BMERKMADRSIDBERTable"

    ''' <summary>
    ''' Same layout as BMERKMIDBERTable under the name BMERKMADRSIDBER, which the master's relation
    ''' and its BMERKMADRSIDBER_Row accessor use.
    ''' </summary>
    Public Class BMERKMADRSIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

        Protected Sub New()
            MyBase.New("BMERKMADRSIDBER")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Passes the name "BMERKMADRSIDBER" and the master table to the base, matching the
        ''' master's lookups by name.
        ''' </summary>
        Public Sub New(parentTable As BV_BMERKMIDBERView.BV_BMERKMIDBERTable)
            MyBase.New("BMERKMADRSIDBER", parentTable)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The clone starts from the parentless constructor, without a master table.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New BMERKMADRSIDBERTable())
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
        ''' Seeds the key with RowIdentifier; the master's accessor later replaces it with a GUID
        ''' string.
        ''' </summary>
        Protected Overrides Function InitRow(result As ModelRow) As ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New BMERKMADRSIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(BMERKMADRSIDBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Reported as a data table, like the other two child tables.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.TK_DataTable
            End Get
        End Property

#Region "BMERKMADRSIDBERRow"

        ''' <summary>
        ''' Typed child row; each property casts _container to BMERKMADRSIDBERTable.
        ''' </summary>
        Public Class BMERKMADRSIDBERRow
            Inherits ModelRow

            Public Sub New(table As BMERKMADRSIDBERTable)
                MyBase.New(table)
            End Sub


            Public Property PKEY As String
                Get
                    Return [Get](Of String)(CType(_container, BMERKMADRSIDBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BMERKMADRSIDBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return [Get](Of String)(CType(_container, BMERKMADRSIDBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BMERKMADRSIDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return [Get](Of Integer)(CType(_container, BMERKMADRSIDBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(CType(_container, BMERKMADRSIDBERTable).IDXColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' VALUE is read by the master row's BMERKMADRS_DESC and is the source of the view
            ''' column BMERKMADRSIDBER_VALUE.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return [Get](Of String)(CType(_container, BMERKMADRSIDBERTable).VALUEColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, BMERKMADRSIDBERTable).VALUEColumn, Value)
                End Set
            End Property


            Public Property VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, BMERKMADRSIDBERTable).VALUEFICColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, BMERKMADRSIDBERTable).VALUEFICColumn, Value)
                End Set
            End Property


            Public Property VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, BMERKMADRSIDBERTable).VALUEQMODEColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, BMERKMADRSIDBERTable).VALUEQMODEColumn, Value)
                End Set
            End Property


            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, BMERKMADRSIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, BMERKMADRSIDBERTable).VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property


            ''' <summary>
            ''' VALUEDB is what the master row's BMERKMADRS returns and what its setter compares
            ''' against.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, BMERKMADRSIDBERTable).VALUEDBColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, BMERKMADRSIDBERTable).VALUEDBColumn, Value)
                End Set
            End Property

        End Class

#End Region

    End Class

#End Region

#Region "BMERKMMANBERTable"

    ''' <summary>
    ''' Third child table, named BMERKMMANBER, with the same columns and key rule as the other two;
    ''' the master's relation and its BMERKMMANBER_Row accessor depend on this name.
    ''' </summary>
    Public Class BMERKMMANBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

        Protected Sub New()
            MyBase.New("BMERKMMANBER")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Passes the name "BMERKMMANBER" and the master table to the base.
        ''' </summary>
        Public Sub New(parentTable As BV_BMERKMIDBERTable)
            MyBase.New("BMERKMMANBER", parentTable)
            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New BMERKMMANBERTable())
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
        ''' Seeds the key with RowIdentifier, as in the other two child tables.
        ''' </summary>
        Protected Overrides Function InitRow(result As ModelRow) As ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New BMERKMMANBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(BMERKMMANBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.TK_DataTable
            End Get
        End Property

#Region "BMERKMMANBERRow"

        ''' <summary>
        ''' Typed child row; each property casts _container to BMERKMMANBERTable.
        ''' </summary>
        Public Class BMERKMMANBERRow
            Inherits ModelRow

            Public Sub New(table As BMERKMMANBERTable)
                MyBase.New(table)
            End Sub


            Public Property PKEY As String
                Get
                    Return [Get](Of String)(CType(_container, BMERKMMANBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BMERKMMANBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return [Get](Of String)(CType(_container, BMERKMMANBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BMERKMMANBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return [Get](Of Integer)(CType(_container, BMERKMMANBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(CType(_container, BMERKMMANBERTable).IDXColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' VALUE is read by the master row's BMERKMMAN_DESC and is the source of the view
            ''' column BMERKMMANBER_VALUE.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return [Get](Of String)(CType(_container, BMERKMMANBERTable).VALUEColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, BMERKMMANBERTable).VALUEColumn, Value)
                End Set
            End Property


            Public Property VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, BMERKMMANBERTable).VALUEFICColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, BMERKMMANBERTable).VALUEFICColumn, Value)
                End Set
            End Property


            Public Property VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, BMERKMMANBERTable).VALUEQMODEColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, BMERKMMANBERTable).VALUEQMODEColumn, Value)
                End Set
            End Property


            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, BMERKMMANBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, BMERKMMANBERTable).VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property


            ''' <summary>
            ''' VALUEDB is what the master row's BMERKMMAN returns and what its setter compares
            ''' against.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, BMERKMMANBERTable).VALUEDBColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, BMERKMMANBERTable).VALUEDBColumn, Value)
                End Set
            End Property

        End Class

#End Region

    End Class

#End Region

#Region "BV_BMERKMIDBERRowView"

    Partial Public Class BV_BMERKMIDBERRowView
        Inherits ModelRowView

        ''' <summary>
        ''' Each row-view property casts _container to BV_BMERKMIDBERView and reads or writes
        ''' through the view's column properties, so it needs CreateColumns to have run. DisplayName
        ''' sets the caption that data binding and property grids show, which is not always the
        ''' property name.
        ''' </summary>
        <DisplayName("ID")>
        Public Property BV_BMERKMIDBER_ID As String
            Get
                Return [Get](Of String)(CType(_container, BV_BMERKMIDBERView).BV_BMERKMIDBER_IDColumn)
            End Get
            Set
                [Set](Of String)(CType(_container, BV_BMERKMIDBERView).BV_BMERKMIDBER_IDColumn, Value)
            End Set
        End Property


        <DisplayName("IDFIC")>
        Public Property BV_BMERKMIDBER_IDFIC As String
            Get
                Return [Get](Of String)(CType(_container, BV_BMERKMIDBERView).BV_BMERKMIDBER_IDFICColumn)
            End Get
            Set
                [Set](Of String)(CType(_container, BV_BMERKMIDBERView).BV_BMERKMIDBER_IDFICColumn, Value)
            End Set
        End Property


        <DisplayName("IDQMODE")>
        Public Property BV_BMERKMIDBER_IDQMODE As String
            Get
                Return [Get](Of String)(CType(_container, BV_BMERKMIDBERView).BV_BMERKMIDBER_IDQMODEColumn)
            End Get
            Set
                [Set](Of String)(CType(_container, BV_BMERKMIDBERView).BV_BMERKMIDBER_IDQMODEColumn, Value)
            End Set
        End Property


        <DisplayName("IDINFOCONDPARAM")>
        Public Property BV_BMERKMIDBER_IDINFOCONDPARAM As String
            Get
                Return [Get](Of String)(CType(_container, BV_BMERKMIDBERView).BV_BMERKMIDBER_IDINFOCONDPARAMColumn)
            End Get
            Set
                [Set](Of String)(CType(_container, BV_BMERKMIDBERView).BV_BMERKMIDBER_IDINFOCONDPARAMColumn, Value)
            End Set
        End Property


        <DisplayName("IDDB")>
        Public Property BV_BMERKMIDBER_IDDB As String
            Get
                Return [Get](Of String)(CType(_container, BV_BMERKMIDBERView).BV_BMERKMIDBER_IDDBColumn)
            End Get
            Set
                [Set](Of String)(CType(_container, BV_BMERKMIDBERView).BV_BMERKMIDBER_IDDBColumn, Value)
            End Set
        End Property


        ''' <summary>
        ''' Captioned BMERKMIDBER_DESC because it maps to the child's VALUE, the same value the
        ''' master row's BMERKM_DESC returns.
        ''' </summary>
        <DisplayName("BMERKMIDBER_DESC")>
        Public Property BMERKMIDBER_VALUE As String
            Get
                Return [Get](Of String)(CType(_container, BV_BMERKMIDBERView).BMERKMIDBER_VALUEColumn)
            End Get
            Set
                [Set](Of String)(CType(_container, BV_BMERKMIDBERView).BMERKMIDBER_VALUEColumn, Value)
            End Set
        End Property


        <DisplayName("BMERKMIDBER_VALUEFIC")>
        Public Property BMERKMIDBER_VALUEFIC As String
            Get
                Return [Get](Of String)(CType(_container, BV_BMERKMIDBERView).BMERKMIDBER_VALUEFICColumn)
            End Get
            Set
                [Set](Of String)(CType(_container, BV_BMERKMIDBERView).BMERKMIDBER_VALUEFICColumn, Value)
            End Set
        End Property


        <DisplayName("BMERKMIDBER_VALUEQMODE")>
        Public Property BMERKMIDBER_VALUEQMODE As String
            Get
                Return [Get](Of String)(CType(_container, BV_BMERKMIDBERView).BMERKMIDBER_VALUEQMODEColumn)
            End Get
            Set
                [Set](Of String)(CType(_container, BV_BMERKMIDBERView).BMERKMIDBER_VALUEQMODEColumn, Value)
            End Set
        End Property


        <DisplayName("BMERKMIDBER_VALUEINFOCONDPARAM")>
        Public Property BMERKMIDBER_VALUEINFOCONDPARAM As String
            Get
                Return [Get](Of String)(CType(_container, BV_BMERKMIDBERView).BMERKMIDBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set
                [Set](Of String)(CType(_container, BV_BMERKMIDBERView).BMERKMIDBER_VALUEINFOCONDPARAMColumn, Value)
            End Set
        End Property


        ''' <summary>
        ''' Captioned plainly BMERKMIDBER because it maps to the child's VALUEDB, the value the
        ''' master row's BMERKM property returns.
        ''' </summary>
        <DisplayName("BMERKMIDBER")>
        Public Property BMERKMIDBER_VALUEDB As String
            Get
                Return [Get](Of String)(CType(_container, BV_BMERKMIDBERView).BMERKMIDBER_VALUEDBColumn)
            End Get
            Set
                [Set](Of String)(CType(_container, BV_BMERKMIDBERView).BMERKMIDBER_VALUEDBColumn, Value)
            End Set
        End Property


        ''' <summary>
        ''' Captioned as the description because it maps to VALUE of the BMERKMADRSIDBER child, as
        ''' read by BMERKMADRS_DESC.
        ''' </summary>
        <DisplayName("BMERKMADRSIDBER_DESC")>
        Public Property BMERKMADRSIDBER_VALUE As String
            Get
                Return [Get](Of String)(CType(_container, BV_BMERKMIDBERView).BMERKMADRSIDBER_VALUEColumn)
            End Get
            Set
                [Set](Of String)(CType(_container, BV_BMERKMIDBERView).BMERKMADRSIDBER_VALUEColumn, Value)
            End Set
        End Property


        <DisplayName("BMERKMADRSIDBER_VALUEFIC")>
        Public Property BMERKMADRSIDBER_VALUEFIC As String
            Get
                Return [Get](Of String)(CType(_container, BV_BMERKMIDBERView).BMERKMADRSIDBER_VALUEFICColumn)
            End Get
            Set
                [Set](Of String)(CType(_container, BV_BMERKMIDBERView).BMERKMADRSIDBER_VALUEFICColumn, Value)
            End Set
        End Property


        <DisplayName("BMERKMADRSIDBER_VALUEQMODE")>
        Public Property BMERKMADRSIDBER_VALUEQMODE As String
            Get
                Return [Get](Of String)(CType(_container, BV_BMERKMIDBERView).BMERKMADRSIDBER_VALUEQMODEColumn)
            End Get
            Set
                [Set](Of String)(CType(_container, BV_BMERKMIDBERView).BMERKMADRSIDBER_VALUEQMODEColumn, Value)
            End Set
        End Property


        <DisplayName("BMERKMADRSIDBER_VALUEINFOCONDPARAM")>
        Public Property BMERKMADRSIDBER_VALUEINFOCONDPARAM As String
            Get
                Return [Get](Of String)(CType(_container, BV_BMERKMIDBERView).BMERKMADRSIDBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set
                [Set](Of String)(CType(_container, BV_BMERKMIDBERView).BMERKMADRSIDBER_VALUEINFOCONDPARAMColumn, Value)
            End Set
        End Property


        ''' <summary>
        ''' Captioned with the bare table name because it maps to VALUEDB, the value BMERKMADRS
        ''' returns.
        ''' </summary>
        <DisplayName("BMERKMADRSIDBER")>
        Public Property BMERKMADRSIDBER_VALUEDB As String
            Get
                Return [Get](Of String)(CType(_container, BV_BMERKMIDBERView).BMERKMADRSIDBER_VALUEDBColumn)
            End Get
            Set
                [Set](Of String)(CType(_container, BV_BMERKMIDBERView).BMERKMADRSIDBER_VALUEDBColumn, Value)
            End Set
        End Property


        ''' <summary>
        ''' Captioned as the description because it maps to VALUE of the BMERKMMANBER child, as read
        ''' by BMERKMMAN_DESC.
        ''' </summary>
        <DisplayName("BMERKMMANBER_DESC")>
        Public Property BMERKMMANBER_VALUE As String
            Get
                Return [Get](Of String)(CType(_container, BV_BMERKMIDBERView).BMERKMMANBER_VALUEColumn)
            End Get
            Set
                [Set](Of String)(CType(_container, BV_BMERKMIDBERView).BMERKMMANBER_VALUEColumn, Value)
            End Set
        End Property


        <DisplayName("BMERKMMANBER_VALUEFIC")>
        Public Property BMERKMMANBER_VALUEFIC As String
            Get
                Return [Get](Of String)(CType(_container, BV_BMERKMIDBERView).BMERKMMANBER_VALUEFICColumn)
            End Get
            Set
                [Set](Of String)(CType(_container, BV_BMERKMIDBERView).BMERKMMANBER_VALUEFICColumn, Value)
            End Set
        End Property


        <DisplayName("BMERKMMANBER_VALUEQMODE")>
        Public Property BMERKMMANBER_VALUEQMODE As String
            Get
                Return [Get](Of String)(CType(_container, BV_BMERKMIDBERView).BMERKMMANBER_VALUEQMODEColumn)
            End Get
            Set
                [Set](Of String)(CType(_container, BV_BMERKMIDBERView).BMERKMMANBER_VALUEQMODEColumn, Value)
            End Set
        End Property


        <DisplayName("BMERKMMANBER_VALUEINFOCONDPARAM")>
        Public Property BMERKMMANBER_VALUEINFOCONDPARAM As String
            Get
                Return [Get](Of String)(CType(_container, BV_BMERKMIDBERView).BMERKMMANBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set
                [Set](Of String)(CType(_container, BV_BMERKMIDBERView).BMERKMMANBER_VALUEINFOCONDPARAMColumn, Value)
            End Set
        End Property


        ''' <summary>
        ''' Captioned with the bare table name because it maps to VALUEDB, the value BMERKMMAN
        ''' returns.
        ''' </summary>
        <DisplayName("BMERKMMANBER")>
        Public Property BMERKMMANBER_VALUEDB As String
            Get
                Return [Get](Of String)(CType(_container, BV_BMERKMIDBERView).BMERKMMANBER_VALUEDBColumn)
            End Get
            Set
                [Set](Of String)(CType(_container, BV_BMERKMIDBERView).BMERKMMANBER_VALUEDBColumn, Value)
            End Set
        End Property

    End Class

#End Region

End Class

End Namespace
