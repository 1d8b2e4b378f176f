' Presents one combined, flat set of string columns drawn from three linked in-memory tables. The
' tables are the ID-side table BV_RT_BAHWHWIDBER and its two child tables RT_BAHWHWIDBER and
' RT_BAHWHWVALUEBER, each child row pointing back through REFPKEY to a parent PKEY. When built
' with an AKTE parent table, the ID-side table creates both child tables and the PKEY→REFPKEY
' relations. Its row class then reads, writes and lazily creates the matching child rows. The
' view's CreateColumns maps each flat column onto a column of one of the three tables, and the
' row-view class reads and writes through those mapped columns.
#Region " imports "

Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.Interfaces

#End Region

Namespace BaseTypes.P6.AKTE

#Region " view declaration of table BV_RT_BAHWHWIDBER "

Partial Public Class BV_RT_BAHWHWIDBERView
    Inherits ObroFen.Data.Specialized.ModelView

#Region " table var's "


    ''' <summary>
    ''' ID-side columns of the view: each is built in CreateColumns from the same-named column of
    ''' BV_RT_BAHWHWIDBERTable and is Nothing until that override has run.
    ''' </summary>
    Protected _BV_RT_BAHWHWIDBER_IDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

    Protected _BV_RT_BAHWHWIDBER_IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

    Protected _BV_RT_BAHWHWIDBER_IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

    Protected _BV_RT_BAHWHWIDBER_IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

    Protected _BV_RT_BAHWHWIDBER_IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

    ''' <summary>
    ''' These five view columns come from the RT_BAHWHWIDBER child table and are built the same way,
    ''' after the ID-side ones.
    ''' </summary>
    Protected _RT_BAHWHWIDBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

    Protected _RT_BAHWHWIDBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

    Protected _RT_BAHWHWIDBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

    Protected _RT_BAHWHWIDBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

    Protected _RT_BAHWHWIDBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

    ''' <summary>
    ''' These five view columns come from the RT_BAHWHWVALUEBER child table and are the last ones
    ''' added to Columns.
    ''' </summary>
    Protected _RT_BAHWHWVALUEBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

    Protected _RT_BAHWHWVALUEBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

    Protected _RT_BAHWHWVALUEBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

    Protected _RT_BAHWHWVALUEBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

    Protected _RT_BAHWHWVALUEBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

#End Region

#Region " Constructors "

    ''' <summary>
    ''' Builds the view directly over a table, with no parent row; CreateView takes this path when
    ''' it is given no parent row. Every constructor passes the same view name
    ''' "AKTE_BV_RT_BAHWHWIDBER" to the base.
    ''' </summary>
    Public Sub New(ByVal mt As BV_RT_BAHWHWIDBERTable)
        MyBase.New("AKTE_BV_RT_BAHWHWIDBER", mt)
    End Sub

    ''' <summary>
    ''' Builds the view under a row of the AKTE view through the given relation. This overload and
    ''' the three that follow differ only in the static type of the parent row, which lets
    ''' CreateView hand over whichever row type its TryCast checks matched.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("AKTE_BV_RT_BAHWHWIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the AKTE row-view overload, but for a plain AKTE table row.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("AKTE_BV_RT_BAHWHWIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Parent is a row view of this same view type, so a view of this type can hang under one of
    ''' its own rows.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_RT_BAHWHWIDBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("AKTE_BV_RT_BAHWHWIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Parent is a plain row of BV_RT_BAHWHWIDBERTable, the type that CreateView tests last before
    ''' falling back to the base.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_RT_BAHWHWIDBERTable.BV_RT_BAHWHWIDBERRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("AKTE_BV_RT_BAHWHWIDBER", parentRow, relation)
    End Sub

#End Region

#Region " CreateColumns "

    ''' <summary>
    ''' Fills the view's column list by looking up the three source tables by name in _tables and
    ''' wrapping one of their columns for each view column. Every key looked up here must be present
    ''' and of the expected table type; a missing key gives Nothing from the cast and the first
    ''' .xxxColumn access then throws. The order of Columns.Add calls decides the column order of
    ''' the view.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' Source for the five ID-side view columns.
        Dim _BV_RT_BAHWHWIDBER As BV_RT_BAHWHWIDBERTable = CType(_tables.Value("BV_RT_BAHWHWIDBER"), BV_RT_BAHWHWIDBERTable)

        ' Source for the five columns prefixed RT_BAHWHWIDBER_.
        Dim _RT_BAHWHWIDBER As RT_BAHWHWIDBERTable = CType(_tables.Value("RT_BAHWHWIDBER"), RT_BAHWHWIDBERTable)

        ' Source for the five columns prefixed RT_BAHWHWVALUEBER_.
        Dim _RT_BAHWHWVALUEBER As RT_BAHWHWVALUEBERTable = CType(_tables.Value("RT_BAHWHWVALUEBER"), RT_BAHWHWVALUEBERTable)

        ' Each view column name is the source table name, an underscore and the source column
        ' name; for example "BV_RT_BAHWHWIDBER_ID" wraps the ID column of the ID-side table. The
        ' third argument is passed as Nothing for all fifteen columns.
        _BV_RT_BAHWHWIDBER_IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BV_RT_BAHWHWIDBER_ID", _BV_RT_BAHWHWIDBER.IDColumn, Nothing)

        ' The field is assigned before it is added, so the ModelColumn property getters return the
        ' same instance that sits in Columns.
        Columns.Add(_BV_RT_BAHWHWIDBER_IDColumn)

        _BV_RT_BAHWHWIDBER_IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BV_RT_BAHWHWIDBER_IDFIC", _BV_RT_BAHWHWIDBER.IDFICColumn, Nothing)

        Columns.Add(_BV_RT_BAHWHWIDBER_IDFICColumn)

        _BV_RT_BAHWHWIDBER_IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BV_RT_BAHWHWIDBER_IDQMODE", _BV_RT_BAHWHWIDBER.IDQMODEColumn, Nothing)

        Columns.Add(_BV_RT_BAHWHWIDBER_IDQMODEColumn)

        _BV_RT_BAHWHWIDBER_IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BV_RT_BAHWHWIDBER_IDINFOCONDPARAM", _BV_RT_BAHWHWIDBER.IDINFOCONDPARAMColumn, Nothing)

        Columns.Add(_BV_RT_BAHWHWIDBER_IDINFOCONDPARAMColumn)

        _BV_RT_BAHWHWIDBER_IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BV_RT_BAHWHWIDBER_IDDB", _BV_RT_BAHWHWIDBER.IDDBColumn, Nothing)

        Columns.Add(_BV_RT_BAHWHWIDBER_IDDBColumn)

        ' From here the source switches to the first child table; "RT_BAHWHWIDBER_VALUE" wraps its
        ' VALUE column.
        _RT_BAHWHWIDBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_BAHWHWIDBER_VALUE", _RT_BAHWHWIDBER.VALUEColumn, Nothing)

        Columns.Add(_RT_BAHWHWIDBER_VALUEColumn)

        _RT_BAHWHWIDBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_BAHWHWIDBER_VALUEFIC", _RT_BAHWHWIDBER.VALUEFICColumn, Nothing)

        Columns.Add(_RT_BAHWHWIDBER_VALUEFICColumn)

        _RT_BAHWHWIDBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_BAHWHWIDBER_VALUEQMODE", _RT_BAHWHWIDBER.VALUEQMODEColumn, Nothing)

        Columns.Add(_RT_BAHWHWIDBER_VALUEQMODEColumn)

        _RT_BAHWHWIDBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_BAHWHWIDBER_VALUEINFOCONDPARAM", _RT_BAHWHWIDBER.VALUEINFOCONDPARAMColumn, Nothing)

        Columns.Add(_RT_BAHWHWIDBER_VALUEINFOCONDPARAMColumn)

        _RT_BAHWHWIDBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_BAHWHWIDBER_VALUEDB", _RT_BAHWHWIDBER.VALUEDBColumn, Nothing)

        Columns.Add(_RT_BAHWHWIDBER_VALUEDBColumn)

        ' From here the source switches to the second child table, with the same five column
        ' suffixes as the first.
        _RT_BAHWHWVALUEBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_BAHWHWVALUEBER_VALUE", _RT_BAHWHWVALUEBER.VALUEColumn, Nothing)

        Columns.Add(_RT_BAHWHWVALUEBER_VALUEColumn)

        _RT_BAHWHWVALUEBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_BAHWHWVALUEBER_VALUEFIC", _RT_BAHWHWVALUEBER.VALUEFICColumn, Nothing)

        Columns.Add(_RT_BAHWHWVALUEBER_VALUEFICColumn)

        _RT_BAHWHWVALUEBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_BAHWHWVALUEBER_VALUEQMODE", _RT_BAHWHWVALUEBER.VALUEQMODEColumn, Nothing)

        Columns.Add(_RT_BAHWHWVALUEBER_VALUEQMODEColumn)

        _RT_BAHWHWVALUEBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_BAHWHWVALUEBER_VALUEINFOCONDPARAM", _RT_BAHWHWVALUEBER.VALUEINFOCONDPARAMColumn, Nothing)

        Columns.Add(_RT_BAHWHWVALUEBER_VALUEINFOCONDPARAMColumn)

        _RT_BAHWHWVALUEBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_BAHWHWVALUEBER_VALUEDB", _RT_BAHWHWVALUEBER.VALUEDBColumn, Nothing)

        Columns.Add(_RT_BAHWHWVALUEBER_VALUEDBColumn)

    End Sub

#End Region

#Region " ModelColumn Properties "

    ''' <summary>
    ''' The fifteen getters below hand out the fields assigned in CreateColumns; read before that
    ''' override has run, they return Nothing.
    ''' </summary>
    Public ReadOnly Property BV_RT_BAHWHWIDBER_IDColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _BV_RT_BAHWHWIDBER_IDColumn
        End Get
    End Property

    Public ReadOnly Property BV_RT_BAHWHWIDBER_IDFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _BV_RT_BAHWHWIDBER_IDFICColumn
        End Get
    End Property

    Public ReadOnly Property BV_RT_BAHWHWIDBER_IDQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _BV_RT_BAHWHWIDBER_IDQMODEColumn
        End Get
    End Property

    Public ReadOnly Property BV_RT_BAHWHWIDBER_IDINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _BV_RT_BAHWHWIDBER_IDINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property BV_RT_BAHWHWIDBER_IDDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _BV_RT_BAHWHWIDBER_IDDBColumn
        End Get
    End Property

    Public ReadOnly Property RT_BAHWHWIDBER_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RT_BAHWHWIDBER_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property RT_BAHWHWIDBER_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RT_BAHWHWIDBER_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property RT_BAHWHWIDBER_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RT_BAHWHWIDBER_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property RT_BAHWHWIDBER_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RT_BAHWHWIDBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property RT_BAHWHWIDBER_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RT_BAHWHWIDBER_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property RT_BAHWHWVALUEBER_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RT_BAHWHWVALUEBER_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property RT_BAHWHWVALUEBER_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RT_BAHWHWVALUEBER_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property RT_BAHWHWVALUEBER_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RT_BAHWHWVALUEBER_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property RT_BAHWHWVALUEBER_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RT_BAHWHWVALUEBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property RT_BAHWHWVALUEBER_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RT_BAHWHWVALUEBER_VALUEDBColumn
        End Get
    End Property

#End Region

#Region " new Row "

    ''' <summary>
    ''' Wraps a raw table row in this view's row-view type. The cast requires the inner row to be a
    ''' BV_RT_BAHWHWIDBERRow; any other row type throws InvalidCastException here.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New BV_RT_BAHWHWIDBERRowView(Me, CType(innerRow, BV_RT_BAHWHWIDBERTable.BV_RT_BAHWHWIDBERRow))
    End Function

    ''' <summary>
    ''' Reports the same type that NewRow constructs, so anything that builds or checks rows by this
    ''' type stays consistent with NewRow.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(BV_RT_BAHWHWIDBERRowView)
        End Get
    End Property

#End Region

#Region " BV_RT_BAHWHWIDBERTable "
    ''' <summary>
    ''' Table holding the ID-side data, keyed by PKEY. When built with an AKTE parent it owns the
    ''' two child tables and the relations to them, and its rows expose helper properties that find
    ''' or create the matching child rows.
    ''' </summary>
    Public Class BV_RT_BAHWHWIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

#Region " Column var's "

        ''' <summary>
        ''' Primary-key column; InitRow fills it from the row's RowIdentifier, and child rows point
        ''' back to it through their REFPKEY.
        ''' </summary>
        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)

        ''' <summary>
        ''' Holds the key of the parent row this row belongs to.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)

        ''' <summary>
        ''' The only non-string column of the table.
        ''' </summary>
        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)

        Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of String)

        Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)

        Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)

        Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)

        Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

#End Region

#Region " Constructors "

        ''' <summary>
        ''' Protected parameterless constructor used by Clone. Unlike the public constructor it
        ''' creates no child tables and no relations; it only declares the columns, marks PKEY as
        ''' key and runs InitClass.
        ''' </summary>
        Protected Sub New()
            MyBase.New("BV_RT_BAHWHWIDBER")

            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")
            ' Marks PKEY as the key column; InitRow writes the row identifier into the table's
            ' PrimaryKeyColumn.
            PKEYColumn.IsPKey = True

            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")

            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")

            IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID")

            IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC")

            IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE")

            IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM")

            IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB")

            ' Columns are added to the collection before InitClass runs.
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Full constructor under an AKTE table. It declares the eight columns, adds them, creates
        ''' both child tables, wires the relations and only then calls InitClass.
        ''' </summary>
        Public Sub New(ByVal parentTable As AKTEView.AKTETable)
            MyBase.New("BV_RT_BAHWHWIDBER", parentTable)

            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")
            PKEYColumn.IsPKey = True

            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")

            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")

            IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID")

            IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC")

            IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE")

            IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM")

            IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB")

            AddColumns()
            ' Must run before the two CreateRelation calls, because those look up the REFPKEY
            ' column of each child table by table name through Me.Column.
            CreateChildTables()

            ' Links this table's PKEY to the REFPKEY of RT_BAHWHWIDBER. The row helper properties
            ' look child rows up by that same pairing: child REFPKEY equal to parent PKEY.
            CreateRelation("BV_RT_BAHWHWIDBER_RT_BAHWHWIDBER", Me.Columns.Column("PKEY"), Me.Column("RT_BAHWHWIDBER", "REFPKEY"), True)

            ' Same pairing for the second child table.
            CreateRelation("BV_RT_BAHWHWIDBER_RT_BAHWHWVALUEBER", Me.Columns.Column("PKEY"), Me.Column("RT_BAHWHWVALUEBER", "REFPKEY"), True)

            InitClass()
        End Sub

#End Region

#Region " CloneTable "

        ''' <summary>
        ''' The copy is started from the protected constructor, so it comes without the child tables
        ''' and relations that the public constructor creates. InitClone receives it and returns the
        ''' result.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New BV_RT_BAHWHWIDBERView.BV_RT_BAHWHWIDBERTable)
        End Function

#End Region

#Region " AddColumns "

        ''' <summary>
        ''' Adds the eight columns in a fixed order: key, parent key, IDX, then the five ID-side
        ''' value columns.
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

#End Region

#Region " CreateChildTables "

        ''' <summary>
        ''' Each child constructor receives Me as its parent table; that call is what ties the child
        ''' table to this one, and the local variables are not read again. A subclass can override
        ''' this to build different children, but the relations in the public constructor still
        ''' expect child tables named RT_BAHWHWIDBER and RT_BAHWHWVALUEBER.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim _RT_BAHWHWIDBER As New BV_RT_BAHWHWIDBERView.RT_BAHWHWIDBERTable(Me)

            Dim _RT_BAHWHWVALUEBER As New BV_RT_BAHWHWIDBERView.RT_BAHWHWVALUEBERTable(Me)

        End Sub

#End Region

#Region " CreateView "

        ''' <summary>
        ''' Picks the view constructor that matches the runtime type of the parent row. The order
        ''' is: no parent row, then AKTE row view, AKTE table row, a row view of this view, and a
        ''' row of this table. The first match wins; for any other type the base implementation
        ''' decides.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            ' With no parent row the view is built over this table alone, ignoring parentRelation.
            If (parentRow Is Nothing) Then
                Return New BV_RT_BAHWHWIDBERView(Me)
            End If

            ' TryCast yields Nothing instead of throwing, so each check below simply falls through
            ' on a mismatch.
            Dim row As AKTEView.AKTERowView = TryCast(parentRow, AKTEView.AKTERowView)

            If Not (row Is Nothing) Then
                Return New BV_RT_BAHWHWIDBERView(row, parentRelation)
            End If

            Dim row_1 As AKTEView.AKTETable.AKTERow = TryCast(parentRow, AKTEView.AKTETable.AKTERow)

            If Not (row_1 Is Nothing) Then
                Return New BV_RT_BAHWHWIDBERView(row_1, parentRelation)
            End If

            Dim row_2 As BV_RT_BAHWHWIDBERView.BV_RT_BAHWHWIDBERRowView = TryCast(parentRow, BV_RT_BAHWHWIDBERView.BV_RT_BAHWHWIDBERRowView)

            If Not (row_2 Is Nothing) Then
                Return New BV_RT_BAHWHWIDBERView(row_2, parentRelation)
            End If

            Dim row_3 As BV_RT_BAHWHWIDBERView.BV_RT_BAHWHWIDBERTable.BV_RT_BAHWHWIDBERRow = TryCast(parentRow, BV_RT_BAHWHWIDBERView.BV_RT_BAHWHWIDBERTable.BV_RT_BAHWHWIDBERRow)

            If Not (row_3 Is Nothing) Then
                Return New BV_RT_BAHWHWIDBERView(row_3, parentRelation)
            End If

            ' Reached only when parentRow is not Nothing and none of the four types matched.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

#End Region

#Region " InitRow "

        ''' <summary>
        ''' Seeds every new row's primary key with its RowIdentifier, so a freshly created row
        ''' already has a key before the caller sets any value.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier

            Return result
        End Function

#End Region

#Region " NewRow "

        ''' <summary>
        ''' Creates a typed row bound to this table and passes it through InitRow. The row is not
        ''' added to the table here; callers such as the child-row helpers call AddRow themselves.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New BV_RT_BAHWHWIDBERRow(Me))
        End Function
        ''' <summary>
        ''' Must name the same type that NewRow constructs.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(BV_RT_BAHWHWIDBERRow)
            End Get
        End Property

#End Region

#Region " Table Kind "

        ''' <summary>
        ''' Reports this table as a View kind, while the two child tables below report rtTable.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.View
            End Get
        End Property

#End Region

#Region " class BV_RT_BAHWHWIDBERRow "

        ''' <summary>
        ''' Typed row of the ID-side table. Each property reads or writes one column through the
        ''' owning table. The two relation sections find, or create on first access, the child row
        ''' whose REFPKEY equals this row's PKEY.
        ''' </summary>
        Public Class BV_RT_BAHWHWIDBERRow
          Inherits ObroFen.Data.ModelRow

          ''' <summary>
          ''' Binds the row to its table; the properties below cast that container back to
          ''' BV_RT_BAHWHWIDBERTable to reach its column fields.
          ''' </summary>
          Public Sub New(ByVal table As BV_RT_BAHWHWIDBERTable)
            MyBase.New(table)
          End Sub

#Region " ColumnValues "

          ''' <summary>
          ''' The key that child rows store in REFPKEY; the child-row lookups below use its current
          ''' value.
          ''' </summary>
          Public Property PKEY() As String
            Get
              Return [Get](Of String)(CType(_container, BV_RT_BAHWHWIDBERTable).PKEYColumn)
            End Get
            Set
              [Set](Of String)(CType(_container, BV_RT_BAHWHWIDBERTable).PKEYColumn, Value)
            End Set
          End Property

          Public Property REFPKEY() As String
            Get
              Return [Get](Of String)(CType(_container, BV_RT_BAHWHWIDBERTable).REFPKEYColumn)
            End Get
            Set
              [Set](Of String)(CType(_container, BV_RT_BAHWHWIDBERTable).REFPKEYColumn, Value)
            End Set
          End Property

          ''' <summary>
          ''' Typed as Integer, unlike the string columns around it, and read and written through
          ''' the generic Get/Set with Integer.
          ''' </summary>
          Public Property IDX() As Integer
            Get
              Return [Get](Of Integer)(CType(_container, BV_RT_BAHWHWIDBERTable).IDXColumn)
            End Get
            Set
              [Set](Of Integer)(CType(_container, BV_RT_BAHWHWIDBERTable).IDXColumn, Value)
            End Set
          End Property

          Public Property ID() As String
            Get
              Return [Get](Of String)(CType(_container, BV_RT_BAHWHWIDBERTable).IDColumn)
            End Get
            Set
              [Set](Of String)(CType(_container, BV_RT_BAHWHWIDBERTable).IDColumn, Value)
            End Set
          End Property

          Public Property IDFIC() As String
            Get
              Return [Get](Of String)(CType(_container, BV_RT_BAHWHWIDBERTable).IDFICColumn)
            End Get
            Set
              [Set](Of String)(CType(_container, BV_RT_BAHWHWIDBERTable).IDFICColumn, Value)
            End Set
          End Property

          Public Property IDQMODE() As String
            Get
              Return [Get](Of String)(CType(_container, BV_RT_BAHWHWIDBERTable).IDQMODEColumn)
            End Get
            Set
              [Set](Of String)(CType(_container, BV_RT_BAHWHWIDBERTable).IDQMODEColumn, Value)
            End Set
          End Property

          Public Property IDINFOCONDPARAM() As String
            Get
              Return [Get](Of String)(CType(_container, BV_RT_BAHWHWIDBERTable).IDINFOCONDPARAMColumn)
            End Get
            Set
              [Set](Of String)(CType(_container, BV_RT_BAHWHWIDBERTable).IDINFOCONDPARAMColumn, Value)
            End Set
          End Property

          Public Property IDDB() As String
            Get
              Return [Get](Of String)(CType(_container, BV_RT_BAHWHWIDBERTable).IDDBColumn)
            End Get
            Set
              [Set](Of String)(CType(_container, BV_RT_BAHWHWIDBERTable).IDDBColumn, Value)
            End Set
          End Property

#End Region

#Region " Relation Collection Property to RT_BAHWHWIDBER "

          ''' <summary>
          ''' Get-or-create of the matching RT_BAHWHWIDBER row. It fetches the child table, asks its
          ''' index on REFPKEY for the rows whose REFPKEY equals this row's PKEY, and returns the
          ''' first one. When there are none, it creates, links and adds a new row. Reading this
          ''' property can therefore add a row to the child table. If several child rows share the
          ''' key, the rest are never returned.
          ''' </summary>
          Public ReadOnly Property RT_BAHWHWIDBER_Row As RT_BAHWHWIDBERTable.RT_BAHWHWIDBERRow
            Get
              Dim _table As RT_BAHWHWIDBERTable = CType(GetSafeChildTableProperties("RT_BAHWHWIDBER"), RT_BAHWHWIDBERTable)

              ' The index is requested on the single column REFPKEY and then queried with PKEY;
              ' for example, a row with PKEY "A1" gets the child rows whose REFPKEY is "A1".
              Dim rows As ObroFen.Data.Collections.ModelRowCollection = CType(_table, ModelRowContainer).IndexContainer.GetIndex({_table.REFPKEYColumn}).Rows(PKEY)

              If rows.Count = 0 Then
                ' NewRow already sets the child's primary key to its RowIdentifier through
                ' InitRow.
                Dim _newModelRow As RT_BAHWHWIDBERTable.RT_BAHWHWIDBERRow = CType(_table.NewRow, RT_BAHWHWIDBERTable.RT_BAHWHWIDBERRow)

                ' Replaces that initial key with a new GUID in "N" format, 32 hex digits without
                ' hyphens.
                _newModelRow.PKEY = Guid.NewGuid.ToString("N")
                ' Links the new child to this row, so the next read finds it through the REFPKEY
                ' index instead of creating another one.
                _newModelRow.REFPKEY = Me.PKEY

                ' The row is added to the table only after PKEY and REFPKEY are set.
                _table.AddRow(_newModelRow)

                Return _newModelRow
              End If

              Return CType(rows(0), RT_BAHWHWIDBERTable.RT_BAHWHWIDBERRow)
            End Get
          End Property

          ''' <summary>
          ''' Reads and writes the VALUEDB of the linked RT_BAHWHWIDBER row. Both the getter and the
          ''' setter go through RT_BAHWHWIDBER_Row, so they create that child row if it does not
          ''' exist yet.
          ''' </summary>
          Public Overloads Property RT_BAHWHW() As String
            Get
              Return RT_BAHWHWIDBER_Row.VALUEDB
            End Get
            Set(value As String)
              ' The With expression is evaluated once, so the comparison and both writes target
              ' the same child row rather than running the lookup three times.
              With RT_BAHWHWIDBER_Row
                ' Writes only when Compare.String reports a difference from the stored VALUEDB.
                ' When it does, VALUEDB and VALUE both receive the new string.
                If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
                End If
              End With
            End Set
          End Property

          ''' <summary>
          ''' Returns VALUE of the linked child row, the column the RT_BAHWHW setter fills alongside
          ''' VALUEDB; reading it can also create the child row.
          ''' </summary>
          Public ReadOnly Property RT_BAHWHW_DESC() As String
            Get
              Return RT_BAHWHWIDBER_Row.VALUE
            End Get
          End Property

#End Region

#Region " Relation Collection Property to RT_BAHWHWVALUEBER "

          ''' <summary>
          ''' Same get-or-create logic as RT_BAHWHWIDBER_Row, applied to RT_BAHWHWVALUEBER. The
          ''' child gets a new GUID key and REFPKEY set to this row's PKEY when none is found, and
          ''' the first match is returned otherwise.
          ''' </summary>
          Public ReadOnly Property RT_BAHWHWVALUEBER_Row As RT_BAHWHWVALUEBERTable.RT_BAHWHWVALUEBERRow
            Get
              Dim _table As RT_BAHWHWVALUEBERTable = CType(GetSafeChildTableProperties("RT_BAHWHWVALUEBER"), RT_BAHWHWVALUEBERTable)

              Dim rows As ObroFen.Data.Collections.ModelRowCollection = CType(_table, ModelRowContainer).IndexContainer.GetIndex({_table.REFPKEYColumn}).Rows(PKEY)

              If rows.Count = 0 Then
                Dim _newModelRow As RT_BAHWHWVALUEBERTable.RT_BAHWHWVALUEBERRow = CType(_table.NewRow, RT_BAHWHWVALUEBERTable.RT_BAHWHWVALUEBERRow)

                ' A GUID in "N" format replaces the key set by InitRow, as in the other child
                ' helper.
                _newModelRow.PKEY = Guid.NewGuid.ToString("N")
                _newModelRow.REFPKEY = Me.PKEY

                _table.AddRow(_newModelRow)

                Return _newModelRow
              End If

              Return CType(rows(0), RT_BAHWHWVALUEBERTable.RT_BAHWHWVALUEBERRow)
            End Get
          End Property

          ''' <summary>
          ''' Reads and writes VALUEDB of the linked RT_BAHWHWVALUEBER row. The setter writes
          ''' VALUEDB and VALUE together, and only when Compare.String reports a difference; either
          ''' accessor may create the child row.
          ''' </summary>
          Public Overloads Property RT_BAHWHWVALUE() As String
            Get
              Return RT_BAHWHWVALUEBER_Row.VALUEDB
            End Get
            Set(value As String)
              With RT_BAHWHWVALUEBER_Row
                If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
                End If
              End With
            End Set
          End Property

          ''' <summary>
          ''' Returns VALUE of the linked RT_BAHWHWVALUEBER row, which RT_BAHWHWVALUE's setter keeps
          ''' in step with VALUEDB.
          ''' </summary>
          Public ReadOnly Property RT_BAHWHWVALUE_DESC() As String
            Get
              Return RT_BAHWHWVALUEBER_Row.VALUE
            End Get
          End Property

#End Region

        End Class

#End Region

    End Class
#End Region

#Region " class RT_BAHWHWIDBERTable "
    ''' <summary>
    ''' First child table, holding VALUE-type columns for rows of the ID-side table. Its REFPKEY
    ''' carries the parent's PKEY, and BV_RT_BAHWHWIDBERTable's public constructor joins the two by
    ''' a relation.
    ''' </summary>
    Public Class RT_BAHWHWIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

#Region " Column var's "

        ''' <summary>
        ''' Primary key; it starts as the RowIdentifier through InitRow, and the parent's helper
        ''' property then replaces it with a GUID when it creates the row.
        ''' </summary>
        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)

        ''' <summary>
        ''' Holds the PKEY of the owning ID-side row; the parent looks child rows up through an
        ''' index on this column.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)

        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)

        ''' <summary>
        ''' VALUE and VALUEDB are the pair the parent's RT_BAHWHW setter writes together.
        ''' </summary>
        Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)

        Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)

        Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)

        Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)

        Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

#End Region

#Region " Constructors "

        ''' <summary>
        ''' Parameterless constructor used by Clone; it declares and adds the columns but is given
        ''' no parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("RT_BAHWHWIDBER")

            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")
            PKEYColumn.IsPKey = True

            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")

            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")

            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")

            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")

            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")

            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")

            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")

            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Constructor called from the parent's CreateChildTables with the parent table. Unlike the
        ''' parent it creates no child tables or relations of its own.
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_RT_BAHWHWIDBERView.BV_RT_BAHWHWIDBERTable)
            MyBase.New("RT_BAHWHWIDBER", parentTable)

            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")
            PKEYColumn.IsPKey = True

            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")

            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")

            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")

            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")

            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")

            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")

            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")

            AddColumns()
            InitClass()
        End Sub

#End Region

#Region " CloneTable "

        ''' <summary>
        ''' The copy starts from the parameterless constructor, so it is built without a parent
        ''' table and InitClone receives it from there.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New BV_RT_BAHWHWIDBERView.RT_BAHWHWIDBERTable)
        End Function

#End Region

#Region " AddColumns "

        ''' <summary>
        ''' Column order: key, parent key, IDX, then the five VALUE columns; it matches the order of
        ''' the column declarations.
        ''' </summary>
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

#End Region

#Region " InitRow "

        ''' <summary>
        ''' Gives each new child row its RowIdentifier as primary key, the same rule the parent
        ''' table applies.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier

            Return result
        End Function

#End Region

#Region " NewRow "

        ''' <summary>
        ''' The row is bound to this table but not added; the parent's helper adds it with AddRow
        ''' after setting PKEY and REFPKEY.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New RT_BAHWHWIDBERRow(Me))
        End Function
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(RT_BAHWHWIDBERRow)
            End Get
        End Property

#End Region


#Region " Table Kind "

        ''' <summary>
        ''' Child tables report rtTable, whereas the parent reports View.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.rtTable
            End Get
        End Property

#End Region

#Region " class RT_BAHWHWIDBERRow "

        ''' <summary>
        ''' Typed row of RT_BAHWHWIDBERTable; each property reads or writes one column through the
        ''' owning table, with no logic of its own.
        ''' </summary>
        Public Class RT_BAHWHWIDBERRow
          Inherits ObroFen.Data.ModelRow

          ''' <summary>
          ''' Binds the row to its table; every property below casts that container back to
          ''' RT_BAHWHWIDBERTable.
          ''' </summary>
          Public Sub New(ByVal table As RT_BAHWHWIDBERTable)
            MyBase.New(table)
          End Sub

#Region " ColumnValues "

          Public Property PKEY() As String
            Get
              Return [Get](Of String)(CType(_container, RT_BAHWHWIDBERTable).PKEYColumn)
            End Get
            Set
              [Set](Of String)(CType(_container, RT_BAHWHWIDBERTable).PKEYColumn, Value)
            End Set
          End Property

          Public Property REFPKEY() As String
            Get
              Return [Get](Of String)(CType(_container, RT_BAHWHWIDBERTable).REFPKEYColumn)
            End Get
            Set
              [Set](Of String)(CType(_container, RT_BAHWHWIDBERTable).REFPKEYColumn, Value)
            End Set
          End Property

          Public Property IDX() As Integer
            Get
              Return [Get](Of Integer)(CType(_container, RT_BAHWHWIDBERTable).IDXColumn)
            End Get
            Set
              [Set](Of Integer)(CType(_container, RT_BAHWHWIDBERTable).IDXColumn, Value)
            End Set
          End Property

          ''' <summary>
          ''' Also filled by the parent's RT_BAHWHW setter and read back by its RT_BAHWHW_DESC
          ''' property.
          ''' </summary>
          Public Property VALUE() As String
            Get
              Return [Get](Of String)(CType(_container, RT_BAHWHWIDBERTable).VALUEColumn)
            End Get
            Set
              [Set](Of String)(CType(_container, RT_BAHWHWIDBERTable).VALUEColumn, Value)
            End Set
          End Property

          Public Property VALUEFIC() As String
            Get
              Return [Get](Of String)(CType(_container, RT_BAHWHWIDBERTable).VALUEFICColumn)
            End Get
            Set
              [Set](Of String)(CType(_container, RT_BAHWHWIDBERTable).VALUEFICColumn, Value)
            End Set
          End Property

          Public Property VALUEQMODE() As String
            Get
              Return [Get](Of String)(CType(_container, RT_BAHWHWIDBERTable).VALUEQMODEColumn)
            End Get
            Set
              [Set](Of String)(CType(_container, RT_BAHWHWIDBERTable).VALUEQMODEColumn, Value)
            End Set
          End Property

          Public Property VALUEINFOCONDPARAM() As String
            Get
              Return [Get](Of String)(CType(_container, RT_BAHWHWIDBERTable).VALUEINFOCONDPARAMColumn)
            End Get
            Set
              [Set](Of String)(CType(_container, RT_BAHWHWIDBERTable).VALUEINFOCONDPARAMColumn, Value)
            End Set
          End Property

          ''' <summary>
          ''' The parent's RT_BAHWHW accessors read and compare this column, and write it when it
          ''' differs.
          ''' </summary>
          Public Property VALUEDB() As String
            Get
              Return [Get](Of String)(CType(_container, RT_BAHWHWIDBERTable).VALUEDBColumn)
            End Get
            Set
              [Set](Of String)(CType(_container, RT_BAHWHWIDBERTable).VALUEDBColumn, Value)
            End Set
          End Property

#End Region


        End Class

#End Region


    End Class
#End Region

#Region " class RT_BAHWHWVALUEBERTable "
    ''' <summary>
    ''' Second child table, with the same column layout and key rules as RT_BAHWHWIDBERTable. It is
    ''' linked to the ID-side table by the BV_RT_BAHWHWIDBER_RT_BAHWHWVALUEBER relation.
    ''' </summary>
    Public Class RT_BAHWHWVALUEBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

#Region " Column var's "

        ''' <summary>
        ''' Primary key; set from RowIdentifier by InitRow and replaced with a GUID by the parent's
        ''' helper when that helper creates the row.
        ''' </summary>
        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)

        ''' <summary>
        ''' Carries the owning parent's PKEY and is the column the parent indexes to find this
        ''' table's rows.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)

        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)

        ''' <summary>
        ''' VALUE and VALUEDB are written together by the parent's RT_BAHWHWVALUE setter.
        ''' </summary>
        Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)

        Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)

        Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)

        Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)

        Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

#End Region

#Region " Constructors "

        ''' <summary>
        ''' Parameterless constructor used by Clone; no parent table is passed to the base.
        ''' </summary>
        Protected Sub New()
            MyBase.New("RT_BAHWHWVALUEBER")

            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")
            PKEYColumn.IsPKey = True

            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")

            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")

            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")

            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")

            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")

            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")

            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")

            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Called from the parent's CreateChildTables; it declares and adds the columns and runs
        ''' InitClass without creating further tables.
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_RT_BAHWHWIDBERView.BV_RT_BAHWHWIDBERTable)
            MyBase.New("RT_BAHWHWVALUEBER", parentTable)

            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")
            PKEYColumn.IsPKey = True

            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")

            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")

            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")

            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")

            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")

            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")

            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")

            AddColumns()
            InitClass()
        End Sub

#End Region

#Region " CloneTable "

        ''' <summary>
        ''' The copy starts from the parameterless constructor and InitClone receives it from there,
        ''' as in the other child table.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New BV_RT_BAHWHWIDBERView.RT_BAHWHWVALUEBERTable)
        End Function

#End Region

#Region " AddColumns "

        ''' <summary>
        ''' Same column order as the first child table: key, parent key, IDX, then the five VALUE
        ''' columns.
        ''' </summary>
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

#End Region

#Region " InitRow "

        ''' <summary>
        ''' Seeds the primary key of each new row with its RowIdentifier.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier

            Return result
        End Function

#End Region

#Region " NewRow "

        ''' <summary>
        ''' The new row is not added here; AddRow is the caller's job.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New RT_BAHWHWVALUEBERRow(Me))
        End Function
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(RT_BAHWHWVALUEBERRow)
            End Get
        End Property

#End Region


#Region " Table Kind "

        ''' <summary>
        ''' Reports rtTable, like the other child table.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.rtTable
            End Get
        End Property

#End Region

#Region " class RT_BAHWHWVALUEBERRow "

        ''' <summary>
        ''' Typed row of RT_BAHWHWVALUEBERTable whose properties each map one-to-one onto a table
        ''' column.
        ''' </summary>
        Public Class RT_BAHWHWVALUEBERRow
          Inherits ObroFen.Data.ModelRow

          ''' <summary>
          ''' Binds the row to its table; the properties below cast the container back to
          ''' RT_BAHWHWVALUEBERTable.
          ''' </summary>
          Public Sub New(ByVal table As RT_BAHWHWVALUEBERTable)
            MyBase.New(table)
          End Sub

#Region " ColumnValues "

          Public Property PKEY() As String
            Get
              Return [Get](Of String)(CType(_container, RT_BAHWHWVALUEBERTable).PKEYColumn)
            End Get
            Set
              [Set](Of String)(CType(_container, RT_BAHWHWVALUEBERTable).PKEYColumn, Value)
            End Set
          End Property

          Public Property REFPKEY() As String
            Get
              Return [Get](Of String)(CType(_container, RT_BAHWHWVALUEBERTable).REFPKEYColumn)
            End Get
            Set
              [Set](Of String)(CType(_container, RT_BAHWHWVALUEBERTable).REFPKEYColumn, Value)
            End Set
          End Property

          Public Property IDX() As Integer
            Get
              Return [Get](Of Integer)(CType(_container, RT_BAHWHWVALUEBERTable).IDXColumn)
            End Get
            Set
              [Set](Of Integer)(CType(_container, RT_BAHWHWVALUEBERTable).IDXColumn, Value)
            End Set
          End Property

          ''' <summary>
          ''' Read by the parent's RT_BAHWHWVALUE_DESC and written together with VALUEDB.
          ''' </summary>
          Public Property VALUE() As String
            Get
              Return [Get](Of String)(CType(_container, RT_BAHWHWVALUEBERTable).VALUEColumn)
            End Get
            Set
              [Set](Of String)(CType(_container, RT_BAHWHWVALUEBERTable).VALUEColumn, Value)
            End Set
          End Property

          Public Property VALUEFIC() As String
            Get
              Return [Get](Of String)(CType(_container, RT_BAHWHWVALUEBERTable).VALUEFICColumn)
            End Get
            Set
              [Set](Of String)(CType(_container, RT_BAHWHWVALUEBERTable).VALUEFICColumn, Value)
            End Set
          End Property

          Public Property VALUEQMODE() As String
            Get
              Return [Get](Of String)(CType(_container, RT_BAHWHWVALUEBERTable).VALUEQMODEColumn)
            End Get
            Set
              [Set](Of String)(CType(_container, RT_BAHWHWVALUEBERTable).VALUEQMODEColumn, Value)
            End Set
          End Property

          Public Property VALUEINFOCONDPARAM() As String
            Get
              Return [Get](Of String)(CType(_container, RT_BAHWHWVALUEBERTable).VALUEINFOCONDPARAMColumn)
            End Get
            Set
              [Set](Of String)(CType(_container, RT_BAHWHWVALUEBERTable).VALUEINFOCONDPARAMColumn, Value)
            End Set
          End Property

          ''' <summary>
          ''' Compared by the parent's RT_BAHWHWVALUE setter before any write, and written only when
          ''' it differs.
          ''' </summary>
          Public Property VALUEDB() As String
            Get
              Return [Get](Of String)(CType(_container, RT_BAHWHWVALUEBERTable).VALUEDBColumn)
            End Get
            Set
              [Set](Of String)(CType(_container, RT_BAHWHWVALUEBERTable).VALUEDBColumn, Value)
            End Set
          End Property

#End Region


        End Class

#End Region


    End Class
#End Region

#Region " RowView class BV_RT_BAHWHWIDBERRowView "

    Partial Public Class BV_RT_BAHWHWIDBERRowView
        Inherits ObroFen.Data.ModelRowView

#Region " Column Properties "

        ''' <summary>
        ''' Each property here reads or writes through a column of the containing
        ''' BV_RT_BAHWHWIDBERView, and that column wraps a column of one of the three source tables.
        ''' The DisplayName attribute sets the label that System.ComponentModel consumers show; for
        ''' the five ID-side properties it is the bare source column name.
        ''' </summary>
        <System.ComponentModel.DisplayName("ID")>
        Public Property BV_RT_BAHWHWIDBER_ID() As String
            Get
                ' The container is cast to BV_RT_BAHWHWIDBERView, so the row view must belong to a
                ' view of this type; the column returned is the one built in CreateColumns.
                Return [Get](Of String)(CType(_container, BV_RT_BAHWHWIDBERView).BV_RT_BAHWHWIDBER_IDColumn)
            End Get

            Set(ByVal Value As String)
                [Set](Of String)(CType(_container, BV_RT_BAHWHWIDBERView).BV_RT_BAHWHWIDBER_IDColumn, Value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("IDFIC")>
        Public Property BV_RT_BAHWHWIDBER_IDFIC() As String
            Get
                Return [Get](Of String)(CType(_container, BV_RT_BAHWHWIDBERView).BV_RT_BAHWHWIDBER_IDFICColumn)
            End Get

            Set(ByVal Value As String)
                [Set](Of String)(CType(_container, BV_RT_BAHWHWIDBERView).BV_RT_BAHWHWIDBER_IDFICColumn, Value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("IDQMODE")>
        Public Property BV_RT_BAHWHWIDBER_IDQMODE() As String
            Get
                Return [Get](Of String)(CType(_container, BV_RT_BAHWHWIDBERView).BV_RT_BAHWHWIDBER_IDQMODEColumn)
            End Get

            Set(ByVal Value As String)
                [Set](Of String)(CType(_container, BV_RT_BAHWHWIDBERView).BV_RT_BAHWHWIDBER_IDQMODEColumn, Value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("IDINFOCONDPARAM")>
        Public Property BV_RT_BAHWHWIDBER_IDINFOCONDPARAM() As String
            Get
                Return [Get](Of String)(CType(_container, BV_RT_BAHWHWIDBERView).BV_RT_BAHWHWIDBER_IDINFOCONDPARAMColumn)
            End Get

            Set(ByVal Value As String)
                [Set](Of String)(CType(_container, BV_RT_BAHWHWIDBERView).BV_RT_BAHWHWIDBER_IDINFOCONDPARAMColumn, Value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("IDDB")>
        Public Property BV_RT_BAHWHWIDBER_IDDB() As String
            Get
                Return [Get](Of String)(CType(_container, BV_RT_BAHWHWIDBERView).BV_RT_BAHWHWIDBER_IDDBColumn)
            End Get

            Set(ByVal Value As String)
                [Set](Of String)(CType(_container, BV_RT_BAHWHWIDBERView).BV_RT_BAHWHWIDBER_IDDBColumn, Value)
            End Set
        End Property

        ''' <summary>
        ''' Labelled RT_BAHWHWIDBER_DESC although it wraps the VALUE column; this matches the table
        ''' row, where RT_BAHWHW_DESC returns VALUE.
        ''' </summary>
        <System.ComponentModel.DisplayName("RT_BAHWHWIDBER_DESC")>
        Public Property RT_BAHWHWIDBER_VALUE() As String
            Get
                Return [Get](Of String)(CType(_container, BV_RT_BAHWHWIDBERView).RT_BAHWHWIDBER_VALUEColumn)
            End Get

            Set(ByVal Value As String)
                [Set](Of String)(CType(_container, BV_RT_BAHWHWIDBERView).RT_BAHWHWIDBER_VALUEColumn, Value)
            End Set
        End Property

        ''' <summary>
        ''' The FIC, QMODE and INFOCONDPARAM properties keep their own view column names as display
        ''' labels.
        ''' </summary>
        <System.ComponentModel.DisplayName("RT_BAHWHWIDBER_VALUEFIC")>
        Public Property RT_BAHWHWIDBER_VALUEFIC() As String
            Get
                Return [Get](Of String)(CType(_container, BV_RT_BAHWHWIDBERView).RT_BAHWHWIDBER_VALUEFICColumn)
            End Get

            Set(ByVal Value As String)
                [Set](Of String)(CType(_container, BV_RT_BAHWHWIDBERView).RT_BAHWHWIDBER_VALUEFICColumn, Value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("RT_BAHWHWIDBER_VALUEQMODE")>
        Public Property RT_BAHWHWIDBER_VALUEQMODE() As String
            Get
                Return [Get](Of String)(CType(_container, BV_RT_BAHWHWIDBERView).RT_BAHWHWIDBER_VALUEQMODEColumn)
            End Get

            Set(ByVal Value As String)
                [Set](Of String)(CType(_container, BV_RT_BAHWHWIDBERView).RT_BAHWHWIDBER_VALUEQMODEColumn, Value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("RT_BAHWHWIDBER_VALUEINFOCONDPARAM")>
        Public Property RT_BAHWHWIDBER_VALUEINFOCONDPARAM() As String
            Get
                Return [Get](Of String)(CType(_container, BV_RT_BAHWHWIDBERView).RT_BAHWHWIDBER_VALUEINFOCONDPARAMColumn)
            End Get

            Set(ByVal Value As String)
                [Set](Of String)(CType(_container, BV_RT_BAHWHWIDBERView).RT_BAHWHWIDBER_VALUEINFOCONDPARAMColumn, Value)
            End Set
        End Property

        ''' <summary>
        ''' Labelled RT_BAHWHWIDBER although it wraps VALUEDB, the column the table row's RT_BAHWHW
        ''' property reads and writes.
        ''' </summary>
        <System.ComponentModel.DisplayName("RT_BAHWHWIDBER")>
        Public Property RT_BAHWHWIDBER_VALUEDB() As String
            Get
                Return [Get](Of String)(CType(_container, BV_RT_BAHWHWIDBERView).RT_BAHWHWIDBER_VALUEDBColumn)
            End Get

            Set(ByVal Value As String)
                [Set](Of String)(CType(_container, BV_RT_BAHWHWIDBERView).RT_BAHWHWIDBER_VALUEDBColumn, Value)
            End Set
        End Property

        ''' <summary>
        ''' Labelled RT_BAHWHWVALUEBER_DESC for the VALUE column of the second child table, matching
        ''' RT_BAHWHWVALUE_DESC on the table row.
        ''' </summary>
        <System.ComponentModel.DisplayName("RT_BAHWHWVALUEBER_DESC")>
        Public Property RT_BAHWHWVALUEBER_VALUE() As String
            Get
                Return [Get](Of String)(CType(_container, BV_RT_BAHWHWIDBERView).RT_BAHWHWVALUEBER_VALUEColumn)
            End Get

            Set(ByVal Value As String)
                [Set](Of String)(CType(_container, BV_RT_BAHWHWIDBERView).RT_BAHWHWVALUEBER_VALUEColumn, Value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("RT_BAHWHWVALUEBER_VALUEFIC")>
        Public Property RT_BAHWHWVALUEBER_VALUEFIC() As String
            Get
                Return [Get](Of String)(CType(_container, BV_RT_BAHWHWIDBERView).RT_BAHWHWVALUEBER_VALUEFICColumn)
            End Get

            Set(ByVal Value As String)
                [Set](Of String)(CType(_container, BV_RT_BAHWHWIDBERView).RT_BAHWHWVALUEBER_VALUEFICColumn, Value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("RT_BAHWHWVALUEBER_VALUEQMODE")>
        Public Property RT_BAHWHWVALUEBER_VALUEQMODE() As String
            Get
                Return [Get](Of String)(CType(_container, BV_RT_BAHWHWIDBERView).RT_BAHWHWVALUEBER_VALUEQMODEColumn)
            End Get

            Set(ByVal Value As String)
                [Set](Of String)(CType(_container, BV_RT_BAHWHWIDBERView).RT_BAHWHWVALUEBER_VALUEQMODEColumn, Value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("RT_BAHWHWVALUEBER_VALUEINFOCONDPARAM")>
        Public Property RT_BAHWHWVALUEBER_VALUEINFOCONDPARAM() As String
            Get
                Return [Get](Of String)(CType(_container, BV_RT_BAHWHWIDBERView).RT_BAHWHWVALUEBER_VALUEINFOCONDPARAMColumn)
            End Get

            Set(ByVal Value As String)
                [Set](Of String)(CType(_container, BV_RT_BAHWHWIDBERView).RT_BAHWHWVALUEBER_VALUEINFOCONDPARAMColumn, Value)
            End Set
        End Property

        ''' <summary>
        ''' Labelled RT_BAHWHWVALUEBER for the VALUEDB column of the second child table, the one the
        ''' table row's RT_BAHWHWVALUE accessors use.
        ''' </summary>
        <System.ComponentModel.DisplayName("RT_BAHWHWVALUEBER")>
        Public Property RT_BAHWHWVALUEBER_VALUEDB() As String
            Get
                Return [Get](Of String)(CType(_container, BV_RT_BAHWHWIDBERView).RT_BAHWHWVALUEBER_VALUEDBColumn)
            End Get

            Set(ByVal Value As String)
                ' Writes go through the view column into the mapped source column. Unlike the
                ' table row's RT_BAHWHWVALUE setter, this writes VALUEDB alone, with no comparison
                ' and no matching write to VALUE.
                [Set](Of String)(CType(_container, BV_RT_BAHWHWIDBERView).RT_BAHWHWVALUEBER_VALUEDBColumn, Value)
            End Set
        End Property

#End Region

    End Class

#End Region

End Class

#End Region

End Namespace
