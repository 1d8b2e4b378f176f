' Builds a model view over a root table, BV_AMTAZIDBER, that owns two child tables, AMTAZIDBER and
' AMTAZDTIDBER. Each child row points back to its root row by storing the root's PKEY in its own
' REFPKEY. The view turns the ten non-key columns of each child table into twenty view columns,
' prefixed with the child table's name. BV_AMTAZIDBERRowView reads and writes those columns
' through the view. The root table's parent constructor must add its columns, then create the
' child tables, then create the relations, because the relations look the child columns up by
' table name. On the root row, AMTAZ and AMTAZDT find the one matching child row through the
' REFPKEY index, create it on first access, and write VALUEDB and VALUE together.
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.PW.AKTEFHG


Partial Public Class BV_AMTAZIDBERView : Inherits ObroFen.Data.Specialized.ModelView

#Region " Management columns"
    ''' <summary>
    ''' The ten fields in this first group are the view's columns over the AMTAZIDBER child table.
    ''' Each stays Nothing until CreateColumns assigns it, and the read-only properties below return
    ''' these same instances.
    ''' </summary>
    Protected _AMTAZIDBER_IDColumn As ModelColumn(Of String, String)
    Protected _AMTAZIDBER_IDFICColumn As ModelColumn(Of String, String)
    Protected _AMTAZIDBER_IDQMODEColumn As ModelColumn(Of String, String)
    Protected _AMTAZIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _AMTAZIDBER_IDDBColumn As ModelColumn(Of String, String)
    Protected _AMTAZIDBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _AMTAZIDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _AMTAZIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _AMTAZIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _AMTAZIDBER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' This second group of ten matches the first name for name but maps onto the AMTAZDTIDBER
    ''' child table. The two groups differ only by their name prefix.
    ''' </summary>
    Protected _AMTAZDTIDBER_IDColumn As ModelColumn(Of String, String)
    Protected _AMTAZDTIDBER_IDFICColumn As ModelColumn(Of String, String)
    Protected _AMTAZDTIDBER_IDQMODEColumn As ModelColumn(Of String, String)
    Protected _AMTAZDTIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _AMTAZDTIDBER_IDDBColumn As ModelColumn(Of String, String)
    Protected _AMTAZDTIDBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _AMTAZDTIDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _AMTAZDTIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _AMTAZDTIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _AMTAZDTIDBER_VALUEDBColumn As ModelColumn(Of String, String)
#End Region

#Region " Constructors"
    ''' <summary>
    ''' Builds the view directly over a root table. Every constructor passes the same view name
    ''' "P5AKTE_BV_AMTAZIDBER" to ModelView, so views built from a table or from any kind of parent
    ''' row share that name.
    ''' </summary>
    Public Sub New(ByVal mt As BV_AMTAZIDBERTable)
        MyBase.New("P5AKTE_BV_AMTAZIDBER", mt)
    End Sub


    ''' <summary>
    ''' Builds a view limited to one parent row view of P5AKTEView, reached through the given
    ''' relation. BV_AMTAZIDBERTable.CreateView picks this overload when the parent row is a
    ''' P5AKTERowView.
    ''' </summary>
    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
        MyBase.New("P5AKTE_BV_AMTAZIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the row-view overload, but for a plain P5AKTERow taken straight from the parent
    ''' table rather than through a row view.
    ''' </summary>
    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
        MyBase.New("P5AKTE_BV_AMTAZIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Lets a view of this type sit under a row view of the same type; CreateView sends
    ''' BV_AMTAZIDBERRowView parents here.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_AMTAZIDBERRowView, ByVal relation As ModelRelation)
        MyBase.New("P5AKTE_BV_AMTAZIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Overload for a raw BV_AMTAZIDBERRow parent. The four parent-row overloads differ only in the
    ''' static type they hand to the base constructor.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_AMTAZIDBERTable.BV_AMTAZIDBERRow, ByVal relation As ModelRelation)
        MyBase.New("P5AKTE_BV_AMTAZIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Turns both child tables into one column list. The child tables are fetched by name from
    ''' Me.Tables and cast with DirectCast, which throws InvalidCastException if an entry of that
    ''' name is another table type. Ten columns come from AMTAZIDBER and then ten from AMTAZDTIDBER.
    ''' Each name is the child table name, an underscore, then the source column name.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        Dim t = DirectCast(Me.Tables("AMTAZIDBER"), AMTAZIDBERTable)
        Dim tAMTAZDTIDBER = DirectCast(Me.Tables("AMTAZDTIDBER"), AMTAZDTIDBERTable)
        ' Each ModelColumn(Of String, String) pairs a view-level name with the column instance
        ' declared on the child table. For example, "AMTAZIDBER_ID" is bound to t.IDColumn, the
        ' shadowed field of AMTAZIDBERTable.
        _AMTAZIDBER_IDColumn = New ModelColumn(Of String, String)("AMTAZIDBER_ID", t.IDColumn)
        Me.Columns.Add(_AMTAZIDBER_IDColumn)
        _AMTAZIDBER_IDFICColumn = New ModelColumn(Of String, String)("AMTAZIDBER_IDFIC", t.IDFICColumn)
        Me.Columns.Add(_AMTAZIDBER_IDFICColumn)
        _AMTAZIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("AMTAZIDBER_IDQMODE", t.IDQMODEColumn)
        Me.Columns.Add(_AMTAZIDBER_IDQMODEColumn)
        _AMTAZIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("AMTAZIDBER_IDINFOCONDPARAM", t.IDINFOCONDPARAMColumn)
        Me.Columns.Add(_AMTAZIDBER_IDINFOCONDPARAMColumn)
        _AMTAZIDBER_IDDBColumn = New ModelColumn(Of String, String)("AMTAZIDBER_IDDB", t.IDDBColumn)
        Me.Columns.Add(_AMTAZIDBER_IDDBColumn)
        ' VALUE and VALUEDB become separate view columns. The root row's AMTAZ setter writes both
        ' to the same value, but the row view can still set each one alone.
        _AMTAZIDBER_VALUEColumn = New ModelColumn(Of String, String)("AMTAZIDBER_VALUE", t.VALUEColumn)
        Me.Columns.Add(_AMTAZIDBER_VALUEColumn)
        _AMTAZIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("AMTAZIDBER_VALUEFIC", t.VALUEFICColumn)
        Me.Columns.Add(_AMTAZIDBER_VALUEFICColumn)
        _AMTAZIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("AMTAZIDBER_VALUEQMODE", t.VALUEQMODEColumn)
        Me.Columns.Add(_AMTAZIDBER_VALUEQMODEColumn)
        _AMTAZIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("AMTAZIDBER_VALUEINFOCONDPARAM", t.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(_AMTAZIDBER_VALUEINFOCONDPARAMColumn)
        _AMTAZIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("AMTAZIDBER_VALUEDB", t.VALUEDBColumn)
        Me.Columns.Add(_AMTAZIDBER_VALUEDBColumn)
        ' From here the same ten column names are bound to tAMTAZDTIDBER. Renaming a column on
        ' either child table means changing the matching line here, its field and its property
        ' together.
        _AMTAZDTIDBER_IDColumn = New ModelColumn(Of String, String)("AMTAZDTIDBER_ID", tAMTAZDTIDBER.IDColumn)
        Me.Columns.Add(_AMTAZDTIDBER_IDColumn)
        _AMTAZDTIDBER_IDFICColumn = New ModelColumn(Of String, String)("AMTAZDTIDBER_IDFIC", tAMTAZDTIDBER.IDFICColumn)
        Me.Columns.Add(_AMTAZDTIDBER_IDFICColumn)
        _AMTAZDTIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("AMTAZDTIDBER_IDQMODE", tAMTAZDTIDBER.IDQMODEColumn)
        Me.Columns.Add(_AMTAZDTIDBER_IDQMODEColumn)
        _AMTAZDTIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("AMTAZDTIDBER_IDINFOCONDPARAM", tAMTAZDTIDBER.IDINFOCONDPARAMColumn)
        Me.Columns.Add(_AMTAZDTIDBER_IDINFOCONDPARAMColumn)
        _AMTAZDTIDBER_IDDBColumn = New ModelColumn(Of String, String)("AMTAZDTIDBER_IDDB", tAMTAZDTIDBER.IDDBColumn)
        Me.Columns.Add(_AMTAZDTIDBER_IDDBColumn)
        _AMTAZDTIDBER_VALUEColumn = New ModelColumn(Of String, String)("AMTAZDTIDBER_VALUE", tAMTAZDTIDBER.VALUEColumn)
        Me.Columns.Add(_AMTAZDTIDBER_VALUEColumn)
        _AMTAZDTIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("AMTAZDTIDBER_VALUEFIC", tAMTAZDTIDBER.VALUEFICColumn)
        Me.Columns.Add(_AMTAZDTIDBER_VALUEFICColumn)
        _AMTAZDTIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("AMTAZDTIDBER_VALUEQMODE", tAMTAZDTIDBER.VALUEQMODEColumn)
        Me.Columns.Add(_AMTAZDTIDBER_VALUEQMODEColumn)
        _AMTAZDTIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("AMTAZDTIDBER_VALUEINFOCONDPARAM", tAMTAZDTIDBER.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(_AMTAZDTIDBER_VALUEINFOCONDPARAMColumn)
        _AMTAZDTIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("AMTAZDTIDBER_VALUEDB", tAMTAZDTIDBER.VALUEDBColumn)
        Me.Columns.Add(_AMTAZDTIDBER_VALUEDBColumn)
    End Sub
#End Region

#Region " Public properties"
    ''' <summary>
    ''' The column properties return the fields as they stand, so they give Nothing if read before
    ''' CreateColumns has run. The row view accessors at the end of the class depend on them being
    ''' set.
    ''' </summary>
    Public ReadOnly Property AMTAZIDBER_IDColumn As ModelColumn(Of String, String)
        Get
            Return _AMTAZIDBER_IDColumn
        End Get
    End Property

    Public ReadOnly Property AMTAZIDBER_IDFICColumn As ModelColumn(Of String, String)
        Get
            Return _AMTAZIDBER_IDFICColumn
        End Get
    End Property

    Public ReadOnly Property AMTAZIDBER_IDQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _AMTAZIDBER_IDQMODEColumn
        End Get
    End Property

    Public ReadOnly Property AMTAZIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _AMTAZIDBER_IDINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property AMTAZIDBER_IDDBColumn As ModelColumn(Of String, String)
        Get
            Return _AMTAZIDBER_IDDBColumn
        End Get
    End Property

    Public ReadOnly Property AMTAZIDBER_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _AMTAZIDBER_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property AMTAZIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _AMTAZIDBER_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property AMTAZIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _AMTAZIDBER_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property AMTAZIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _AMTAZIDBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property AMTAZIDBER_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _AMTAZIDBER_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' The properties from here cover the AMTAZDTIDBER group, and the AMTAZDTIDBER_ accessors of
    ''' BV_AMTAZIDBERRowView read them.
    ''' </summary>
    Public ReadOnly Property AMTAZDTIDBER_IDColumn As ModelColumn(Of String, String)
        Get
            Return _AMTAZDTIDBER_IDColumn
        End Get
    End Property

    Public ReadOnly Property AMTAZDTIDBER_IDFICColumn As ModelColumn(Of String, String)
        Get
            Return _AMTAZDTIDBER_IDFICColumn
        End Get
    End Property

    Public ReadOnly Property AMTAZDTIDBER_IDQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _AMTAZDTIDBER_IDQMODEColumn
        End Get
    End Property

    Public ReadOnly Property AMTAZDTIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _AMTAZDTIDBER_IDINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property AMTAZDTIDBER_IDDBColumn As ModelColumn(Of String, String)
        Get
            Return _AMTAZDTIDBER_IDDBColumn
        End Get
    End Property

    Public ReadOnly Property AMTAZDTIDBER_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _AMTAZDTIDBER_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property AMTAZDTIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _AMTAZDTIDBER_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property AMTAZDTIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _AMTAZDTIDBER_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property AMTAZDTIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _AMTAZDTIDBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property AMTAZDTIDBER_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _AMTAZDTIDBER_VALUEDBColumn
        End Get
    End Property

#End Region

#Region " BV_AMTAZIDBERRowView"
    ''' <summary>
    ''' Wraps each inner row in a BV_AMTAZIDBERRowView bound to this view. The DirectCast throws if
    ''' the inner row is not a BV_AMTAZIDBERRow, so this view wraps rows of the root table only, not
    ''' rows of either child table.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        Return New BV_AMTAZIDBERRowView(Me, DirectCast(innerRow, BV_AMTAZIDBERTable.BV_AMTAZIDBERRow))
    End Function

    ''' <summary>
    ''' Reports the same type that NewRow builds, so code that checks RowType agrees with the rows
    ''' actually produced.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(BV_AMTAZIDBERRowView)
        End Get
    End Property

#Region " BV_AMTAZIDBERTable"
    Partial Public Class BV_AMTAZIDBERTable : Inherits ObroFen.Data.Specialized.ModelTable
        ''' <summary>
        ''' IDX is an Integer column whose second constructor argument gives it a default of 0.
        ''' Shadows hides any base member of the same name, so callers get these typed column
        ''' instances.
        ''' </summary>
        Public Shadows ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        ''' <summary>
        ''' PKEY is marked IsPKey. InitRow fills it from the row identifier, and both child
        ''' relations use it as their parent side.
        ''' </summary>
        Public Shadows ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        ''' <summary>
        ''' No code in this class writes REFPKEY on root rows. It is the REFPKEY columns of the two
        ''' child tables that point at this table's PKEY.
        ''' </summary>
        Public Shadows ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
#Region " Constructor"
        ''' <summary>
        ''' Clone uses this constructor. It adds the three columns but creates no child tables and
        ''' no relations, so a table built this way has no AMTAZIDBER or AMTAZDTIDBER children.
        ''' </summary>
        Protected Sub New()
            MyBase.New("BV_AMTAZIDBER")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The full constructor, used under a P5AKTE parent table. The statement order below
        ''' matters.
        ''' </summary>
        Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
            MyBase.New("BV_AMTAZIDBER", parentTable)
            AddColumns()
            ' The child tables must exist before the two CreateRelation calls, because
            ' Column("AMTAZIDBER", "REFPKEY") looks the child column up by table name. Swapping
            ' these lines would leave nothing for it to find.
            CreateChildTables()
            ' Links this table's PKEY to each child's REFPKEY. The AMTAZIDBER_Row and
            ' AMTAZDTIDBER_Row getters search by this same key pair through the REFPKEY index.
            CreateRelation("BV_AMTAZIDBER_AMTAZIDBER", Columns.Column("PKEY"), Column("AMTAZIDBER", "REFPKEY"), True)
            CreateRelation("BV_AMTAZIDBER_AMTAZDTIDBER", Columns.Column("PKEY"), Column("AMTAZDTIDBER", "REFPKEY"), True)
            ' InitClass runs last in both constructors, after the columns (and here the children
            ' and relations) are in place.
            InitClass()
        End Sub

#End Region

        ''' <summary>
        ''' Produces an empty table of the same type, carrying over only the expression collection
        ''' and the extended properties. This method copies no rows, and because it uses the
        ''' parameterless constructor, the copy has no child tables or relations.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim dtCopy As ObroFen.Data.ModelTable = New BV_AMTAZIDBERTable()
            Me.Expressions.CopyTo(dtCopy.Expressions)
            MyBase.ExtendedProperties.CopyTo(dtCopy.ExtendedProperties)
            Return dtCopy
        End Function

        ''' <summary>
        ''' The order is IDX, PKEY, REFPKEY. The child tables add PKEY and REFPKEY before IDX
        ''' instead.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(IDXColumn)
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
        End Sub

        ''' <summary>
        ''' Each child constructor receives Me as its parent, and the constructor later reaches the
        ''' children by name, not through these locals. Because the method is Overridable, a derived
        ''' table can supply other children, but the relation lines still expect tables named
        ''' AMTAZIDBER and AMTAZDTIDBER.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim tAMTAZIDBER As New AMTAZIDBERTable(Me)
            Dim tAMTAZDTIDBER As New AMTAZDTIDBERTable(Me)
        End Sub

        ''' <summary>
        ''' Chooses a view constructor by the runtime type of parentRow. With no parent row, the
        ''' view covers this whole table. P5AKTE row views, P5AKTE rows, BV_AMTAZIDBER row views and
        ''' BV_AMTAZIDBER rows each get the matching overload. For example, a P5AKTERowView parent
        ''' yields New BV_AMTAZIDBERView(rowView, parentRelation).
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then Return New BV_AMTAZIDBERView(Me)
            If TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
                Return New BV_AMTAZIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
            End If
            If TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
                Return New BV_AMTAZIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
            End If
            If TypeOf parentRow Is BV_AMTAZIDBERView.BV_AMTAZIDBERRowView Then
                Return New BV_AMTAZIDBERView(DirectCast(parentRow, BV_AMTAZIDBERView.BV_AMTAZIDBERRowView), parentRelation)
            End If
            If TypeOf parentRow Is BV_AMTAZIDBERView.BV_AMTAZIDBERTable.BV_AMTAZIDBERRow Then
                Return New BV_AMTAZIDBERView(DirectCast(parentRow, BV_AMTAZIDBERView.BV_AMTAZIDBERTable.BV_AMTAZIDBERRow), parentRelation)
            End If
            ' Reached only for parent row types not tested above; whatever the base returns is
            ' passed back unchanged.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        ''' <summary>
        ''' Gives every row built through NewRow a primary key equal to its RowIdentifier, so a row
        ''' has a key before it is added to any table.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Builds and initialises a row but does not add it to the table. The getters on
        ''' BV_AMTAZIDBERRow follow the same pattern on the child tables and call AddRow themselves.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New BV_AMTAZIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(BV_AMTAZIDBERRow)
            End Get
        End Property

        ''' <summary>
        ''' The root table reports ViewRoot, while both child tables report Parameter.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.ViewRoot
            End Get
        End Property

#Region " BV_AMTAZIDBERRow"
        ''' <summary>
        ''' Typed row of the root table. Besides its own three columns, it offers accessors that
        ''' reach into the two child tables through its PKEY.
        ''' </summary>
        Public Class BV_AMTAZIDBERRow : Inherits ObroFen.Data.ModelRow
            Public Sub New(ByVal table As BV_AMTAZIDBERTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Each typed accessor casts _container to the owning table to reach the column
            ''' instance. A row whose container is not a BV_AMTAZIDBERTable fails the DirectCast.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(_container, BV_AMTAZIDBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(DirectCast(_container, BV_AMTAZIDBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BV_AMTAZIDBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, BV_AMTAZIDBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BV_AMTAZIDBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, BV_AMTAZIDBERTable).REFPKEYColumn, value)
                End Set
            End Property

#Region " ControllingElement AMTAZ NoView"
            ''' <summary>
            ''' Returns the AMTAZIDBER child row of this row, found through the REFPKEY index by
            ''' this row's PKEY. If several rows match, the first one is returned. If none match, a
            ''' row is created and added, so even reading this property can change the child table.
            ''' </summary>
            Public ReadOnly Property AMTAZIDBER_Row As AMTAZIDBERTable.AMTAZIDBERRow
                Get
                    Dim mTab As AMTAZIDBERTable = DirectCast(Me.GetSafeChildTableProperties("AMTAZIDBER"), AMTAZIDBERTable)
                    Dim mInd = mTab.IndexContainer.GetIndex(mTab.REFPKEYColumn)
                    ' mrll holds every child row whose REFPKEY equals this row's PKEY. Count is
                    ' checked before indexing, so an empty result leads to creation instead of an
                    ' index error.
                    Dim mrll = mInd.Rows(Me.PKEY)
                    Dim mrl As AMTAZIDBERTable.AMTAZIDBERRow
                    If mrll.Count <> 0 Then
                        mrl = DirectCast(mrll(0), AMTAZIDBERTable.AMTAZIDBERRow)
                    Else
                        mrl = DirectCast(mTab.NewRow(), AMTAZIDBERTable.AMTAZIDBERRow)
                        ' The new child's PKEY, already set by InitRow to its row identifier, is
                        ' replaced with a fresh GUID in "N" format: 32 hex digits with no hyphens.
                        mrl.PKEY = System.Guid.NewGuid.ToString("N")
                        ' Setting REFPKEY to this row's PKEY before AddRow ties the new row to its
                        ' parent under the same key pair as the BV_AMTAZIDBER_AMTAZIDBER relation.
                        mrl.REFPKEY = Me.PKEY
                        mTab.AddRow(mrl)
                    End If
                    Return mrl
                End Get
            End Property

            ''' <summary>
            ''' Reads and writes VALUEDB of the AMTAZIDBER child row. Both directions go through
            ''' AMTAZIDBER_Row, so either one creates the child row if it is missing.
            ''' </summary>
            Public Property AMTAZ As String
                Get
                    Return AMTAZIDBER_Row.VALUEDB
                End Get
                Set(value As String)
                    ' The With block evaluates AMTAZIDBER_Row once, so the index lookup, or the
                    ' row creation, happens a single time for the comparison and both writes.
                    With AMTAZIDBER_Row
                        ' Writes happen only when CommonFunctions.Compare.String reports the
                        ' stored VALUEDB as different from the new value. For example, with
                        ' VALUEDB "X", setting "Y" writes "Y" to both VALUEDB and VALUE. Setting
                        ' "X" again writes nothing, which leaves VALUE as it was even if it had
                        ' drifted from VALUEDB.
                        If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Returns VALUE of the same child row. Right after AMTAZ is changed it equals AMTAZ,
            ''' and it differs only once VALUE is written some other way, such as through the row
            ''' view's AMTAZIDBER_VALUE.
            ''' </summary>
            Public ReadOnly Property AMTAZ_DESC As String
                Get
                    Return AMTAZIDBER_Row.VALUE
                End Get
            End Property
#End Region

#Region " ControllingElement AMTAZDT NoView"
            ''' <summary>
            ''' Same find-or-create lookup as AMTAZIDBER_Row, but on AMTAZDTIDBER. The two child
            ''' rows of one root row both carry the root's PKEY as REFPKEY, yet they live in
            ''' different tables with separate GUID keys.
            ''' </summary>
            Public ReadOnly Property AMTAZDTIDBER_Row As AMTAZDTIDBERTable.AMTAZDTIDBERRow
                Get
                    Dim mTab As AMTAZDTIDBERTable = DirectCast(Me.GetSafeChildTableProperties("AMTAZDTIDBER"), AMTAZDTIDBERTable)
                    Dim mInd = mTab.IndexContainer.GetIndex(mTab.REFPKEYColumn)
                    Dim mrll = mInd.Rows(Me.PKEY)
                    Dim mrl As AMTAZDTIDBERTable.AMTAZDTIDBERRow
                    If mrll.Count <> 0 Then
                        mrl = DirectCast(mrll(0), AMTAZDTIDBERTable.AMTAZDTIDBERRow)
                    Else
                        mrl = DirectCast(mTab.NewRow(), AMTAZDTIDBERTable.AMTAZDTIDBERRow)
                        mrl.PKEY = System.Guid.NewGuid.ToString("N")
                        mrl.REFPKEY = Me.PKEY
                        mTab.AddRow(mrl)
                    End If
                    Return mrl
                End Get
            End Property

            ''' <summary>
            ''' AMTAZDT pairs with AMTAZDTIDBER_Row just as AMTAZ pairs with AMTAZIDBER_Row,
            ''' including the side effect of creating the child row on first read.
            ''' </summary>
            Public Property AMTAZDT As String
                Get
                    Return AMTAZDTIDBER_Row.VALUEDB
                End Get
                Set(value As String)
                    With AMTAZDTIDBER_Row
                        ' Same change test as AMTAZ: an equal value leaves both columns untouched.
                        If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Mirrors AMTAZ_DESC for the AMTAZDTIDBER child row, reading VALUE rather than
            ''' VALUEDB.
            ''' </summary>
            Public ReadOnly Property AMTAZDT_DESC As String
                Get
                    Return AMTAZDTIDBER_Row.VALUE
                End Get
            End Property
#End Region

        End Class
#End Region
    End Class
#End Region
#Region " AMTAZIDBERTable"
    Partial Public Class AMTAZIDBERTable : Inherits ObroFen.Data.Specialized.ModelTable
        ''' <summary>
        ''' Thirteen columns. PKEY is the primary key, REFPKEY holds the PKEY of the owning root
        ''' row, IDX defaults to 0, and the ID and VALUE families are all String.
        ''' </summary>
        Public Shadows ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public Shadows ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
        Public Shadows ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        Public Shadows ReadOnly IDColumn As New ModelColumn(Of String)("ID")
        Public Shadows ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC")
        Public Shadows ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE")
        Public Shadows ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM")
        Public Shadows ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB")
        Public Shadows ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
        Public Shadows ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
        Public Shadows ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
        Public Shadows ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Public Shadows ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")
#Region " Constructor"
        ''' <summary>
        ''' Parameterless constructor for Clone. Unlike the other constructor, it does not attach
        ''' the table to a root table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("AMTAZIDBER")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Attaches this table under a BV_AMTAZIDBERTable. The root's CreateChildTables calls it
        ''' with Me, and the root's lookups by the name "AMTAZIDBER" depend on the name passed here.
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_AMTAZIDBERView.BV_AMTAZIDBERTable)
            MyBase.New("AMTAZIDBER", parentTable)
            AddColumns()
            InitClass()
        End Sub

#End Region

        ''' <summary>
        ''' Like the root Clone, it copies expressions and extended properties into a new empty
        ''' table and copies no rows.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim dtCopy As ObroFen.Data.ModelTable = New BV_AMTAZIDBERView.AMTAZIDBERTable()
            Me.Expressions.CopyTo(dtCopy.Expressions)
            MyBase.ExtendedProperties.CopyTo(dtCopy.ExtendedProperties)
            Return dtCopy
        End Function

        ''' <summary>
        ''' The key columns come first, then five ID columns and five VALUE columns with matching
        ''' suffixes. The view's CreateColumns binds to those same ten non-key columns.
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
        ''' Same key setup as the root table. When AMTAZIDBER_Row creates a row, it overwrites this
        ''' PKEY with a GUID right after NewRow.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Returns a detached row, which reaches the table only through AddRow.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New AMTAZIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(AMTAZIDBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Reports the Parameter kind, like AMTAZDTIDBERTable, as opposed to ViewRoot on the root
        ''' table.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Parameter
            End Get
        End Property

#Region " AMTAZIDBERRow"
        ''' <summary>
        ''' Typed row over the thirteen columns. Each accessor casts _container to AMTAZIDBERTable
        ''' to reach the shadowed column instance.
        ''' </summary>
        Public Class AMTAZIDBERRow : Inherits ObroFen.Data.ModelRow
            Public Sub New(ByVal table As AMTAZIDBERTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Set by InitRow from the row identifier and, for rows created by AMTAZIDBER_Row,
            ''' replaced by a GUID string.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, AMTAZIDBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, AMTAZIDBERTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' This is the value the root row's getter searches the REFPKEY index by. Changing it
            ''' moves the row under another root row, or out of reach of that getter.
            ''' </summary>
            Public Property REFPKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, AMTAZIDBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, AMTAZIDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(_container, AMTAZIDBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(DirectCast(_container, AMTAZIDBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property ID As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, AMTAZIDBERTable).IDColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, AMTAZIDBERTable).IDColumn, value)
                End Set
            End Property

            Public Property IDFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, AMTAZIDBERTable).IDFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, AMTAZIDBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, AMTAZIDBERTable).IDQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, AMTAZIDBERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, AMTAZIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, AMTAZIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property IDDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, AMTAZIDBERTable).IDDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, AMTAZIDBERTable).IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The root row's AMTAZ setter writes VALUE and VALUEDB together. Setting either one
            ''' here alone leaves the two different.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, AMTAZIDBERTable).VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, AMTAZIDBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, AMTAZIDBERTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, AMTAZIDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, AMTAZIDBERTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, AMTAZIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, AMTAZIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, AMTAZIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The root row's AMTAZ getter returns VALUEDB, and its setter compares the new value
            ''' against it.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, AMTAZIDBERTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, AMTAZIDBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class
#End Region
    End Class
#End Region
#Region " AMTAZDTIDBERTable"
    Partial Public Class AMTAZDTIDBERTable : Inherits ObroFen.Data.Specialized.ModelTable
        ''' <summary>
        ''' Same layout as AMTAZIDBERTable. The two classes differ only in table name and row type,
        ''' so a column change must be made in both.
        ''' </summary>
        Public Shadows ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public Shadows ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
        Public Shadows ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        Public Shadows ReadOnly IDColumn As New ModelColumn(Of String)("ID")
        Public Shadows ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC")
        Public Shadows ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE")
        Public Shadows ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM")
        Public Shadows ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB")
        Public Shadows ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
        Public Shadows ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
        Public Shadows ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
        Public Shadows ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Public Shadows ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")
#Region " Constructor"
        Protected Sub New()
            MyBase.New("AMTAZDTIDBER")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Created by the root's CreateChildTables. The name "AMTAZDTIDBER" passed here is the one
        ''' CreateRelation and the view's CreateColumns look up.
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_AMTAZIDBERView.BV_AMTAZIDBERTable)
            MyBase.New("AMTAZDTIDBER", parentTable)
            AddColumns()
            InitClass()
        End Sub

#End Region

        ''' <summary>
        ''' Empty copy with expressions and extended properties, as in the other two tables.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim dtCopy As ObroFen.Data.ModelTable = New BV_AMTAZIDBERView.AMTAZDTIDBERTable()
            Me.Expressions.CopyTo(dtCopy.Expressions)
            MyBase.ExtendedProperties.CopyTo(dtCopy.ExtendedProperties)
            Return dtCopy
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
        ''' Here too, AMTAZDTIDBER_Row replaces this key with a GUID when it creates the row.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Detached row; AMTAZDTIDBER_Row adds it only after setting both keys.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New AMTAZDTIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(AMTAZDTIDBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Parameter
            End Get
        End Property

#Region " AMTAZDTIDBERRow"
        ''' <summary>
        ''' Typed row for AMTAZDTIDBER; its accessors cast _container to AMTAZDTIDBERTable.
        ''' </summary>
        Public Class AMTAZDTIDBERRow : Inherits ObroFen.Data.ModelRow
            Public Sub New(ByVal table As AMTAZDTIDBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, AMTAZDTIDBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, AMTAZDTIDBERTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The value AMTAZDTIDBER_Row searches by through the REFPKEY index.
            ''' </summary>
            Public Property REFPKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, AMTAZDTIDBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, AMTAZDTIDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(_container, AMTAZDTIDBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(DirectCast(_container, AMTAZDTIDBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property ID As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, AMTAZDTIDBERTable).IDColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, AMTAZDTIDBERTable).IDColumn, value)
                End Set
            End Property

            Public Property IDFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, AMTAZDTIDBERTable).IDFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, AMTAZDTIDBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, AMTAZDTIDBERTable).IDQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, AMTAZDTIDBERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, AMTAZDTIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, AMTAZDTIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property IDDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, AMTAZDTIDBERTable).IDDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, AMTAZDTIDBERTable).IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The root row's AMTAZDT setter writes this together with VALUEDB, and AMTAZDT_DESC
            ''' reads it.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, AMTAZDTIDBERTable).VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, AMTAZDTIDBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, AMTAZDTIDBERTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, AMTAZDTIDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, AMTAZDTIDBERTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, AMTAZDTIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, AMTAZDTIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, AMTAZDTIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Returned by the root row's AMTAZDT getter and compared against by its setter.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, AMTAZDTIDBERTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, AMTAZDTIDBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class
#End Region
    End Class
#End Region
#Region " BV_AMTAZIDBERRowView class"
    Partial Public Class BV_AMTAZIDBERRowView : Inherits ModelRowView

        ''' <summary>
        ''' Row view over the twenty view columns. Every accessor casts _container to
        ''' BV_AMTAZIDBERView and uses its column properties, so they work only once CreateColumns
        ''' has run. DisplayName repeats the property name except for the VALUE and VALUEDB columns.
        ''' </summary>
        <System.ComponentModel.DisplayName("AMTAZIDBER_ID")>
        Public Property AMTAZIDBER_ID As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_AMTAZIDBERView).AMTAZIDBER_IDColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, BV_AMTAZIDBERView).AMTAZIDBER_IDColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("AMTAZIDBER_IDFIC")>
        Public Property AMTAZIDBER_IDFIC As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_AMTAZIDBERView).AMTAZIDBER_IDFICColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, BV_AMTAZIDBERView).AMTAZIDBER_IDFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("AMTAZIDBER_IDQMODE")>
        Public Property AMTAZIDBER_IDQMODE As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_AMTAZIDBERView).AMTAZIDBER_IDQMODEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, BV_AMTAZIDBERView).AMTAZIDBER_IDQMODEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("AMTAZIDBER_IDINFOCONDPARAM")>
        Public Property AMTAZIDBER_IDINFOCONDPARAM As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_AMTAZIDBERView).AMTAZIDBER_IDINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, BV_AMTAZIDBERView).AMTAZIDBER_IDINFOCONDPARAMColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("AMTAZIDBER_IDDB")>
        Public Property AMTAZIDBER_IDDB As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_AMTAZIDBERView).AMTAZIDBER_IDDBColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, BV_AMTAZIDBERView).AMTAZIDBER_IDDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' DisplayName "AMTAZIDBER_DESC" labels the VALUE column, matching the root row's
        ''' AMTAZ_DESC, which also reads VALUE.
        ''' </summary>
        <System.ComponentModel.DisplayName("AMTAZIDBER_DESC")>
        Public Property AMTAZIDBER_VALUE As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_AMTAZIDBERView).AMTAZIDBER_VALUEColumn)
            End Get
            Set(value As String)
                ' This writes only the VALUE view column. Unlike the root row's AMTAZ setter, it
                ' does not also update VALUEDB.
                Me.Set(Of String)(DirectCast(_container, BV_AMTAZIDBERView).AMTAZIDBER_VALUEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("AMTAZIDBER_VALUEFIC")>
        Public Property AMTAZIDBER_VALUEFIC As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_AMTAZIDBERView).AMTAZIDBER_VALUEFICColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, BV_AMTAZIDBERView).AMTAZIDBER_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("AMTAZIDBER_VALUEQMODE")>
        Public Property AMTAZIDBER_VALUEQMODE As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_AMTAZIDBERView).AMTAZIDBER_VALUEQMODEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, BV_AMTAZIDBERView).AMTAZIDBER_VALUEQMODEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("AMTAZIDBER_VALUEINFOCONDPARAM")>
        Public Property AMTAZIDBER_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_AMTAZIDBERView).AMTAZIDBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, BV_AMTAZIDBERView).AMTAZIDBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The VALUEDB column is labelled just "AMTAZIDBER"; it is the column the root row's AMTAZ
        ''' property reads and writes.
        ''' </summary>
        <System.ComponentModel.DisplayName("AMTAZIDBER")>
        Public Property AMTAZIDBER_VALUEDB As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_AMTAZIDBERView).AMTAZIDBER_VALUEDBColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, BV_AMTAZIDBERView).AMTAZIDBER_VALUEDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The AMTAZDTIDBER accessors from here use the second group of view columns and follow the
        ''' same labelling.
        ''' </summary>
        <System.ComponentModel.DisplayName("AMTAZDTIDBER_ID")>
        Public Property AMTAZDTIDBER_ID As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_AMTAZIDBERView).AMTAZDTIDBER_IDColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, BV_AMTAZIDBERView).AMTAZDTIDBER_IDColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("AMTAZDTIDBER_IDFIC")>
        Public Property AMTAZDTIDBER_IDFIC As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_AMTAZIDBERView).AMTAZDTIDBER_IDFICColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, BV_AMTAZIDBERView).AMTAZDTIDBER_IDFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("AMTAZDTIDBER_IDQMODE")>
        Public Property AMTAZDTIDBER_IDQMODE As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_AMTAZIDBERView).AMTAZDTIDBER_IDQMODEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, BV_AMTAZIDBERView).AMTAZDTIDBER_IDQMODEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("AMTAZDTIDBER_IDINFOCONDPARAM")>
        Public Property AMTAZDTIDBER_IDINFOCONDPARAM As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_AMTAZIDBERView).AMTAZDTIDBER_IDINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, BV_AMTAZIDBERView).AMTAZDTIDBER_IDINFOCONDPARAMColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("AMTAZDTIDBER_IDDB")>
        Public Property AMTAZDTIDBER_IDDB As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_AMTAZIDBERView).AMTAZDTIDBER_IDDBColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, BV_AMTAZIDBERView).AMTAZDTIDBER_IDDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' VALUE is labelled "AMTAZDTIDBER_DESC", in line with AMTAZDT_DESC on the root row.
        ''' </summary>
        <System.ComponentModel.DisplayName("AMTAZDTIDBER_DESC")>
        Public Property AMTAZDTIDBER_VALUE As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_AMTAZIDBERView).AMTAZDTIDBER_VALUEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, BV_AMTAZIDBERView).AMTAZDTIDBER_VALUEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("AMTAZDTIDBER_VALUEFIC")>
        Public Property AMTAZDTIDBER_VALUEFIC As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_AMTAZIDBERView).AMTAZDTIDBER_VALUEFICColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, BV_AMTAZIDBERView).AMTAZDTIDBER_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("AMTAZDTIDBER_VALUEQMODE")>
        Public Property AMTAZDTIDBER_VALUEQMODE As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_AMTAZIDBERView).AMTAZDTIDBER_VALUEQMODEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, BV_AMTAZIDBERView).AMTAZDTIDBER_VALUEQMODEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("AMTAZDTIDBER_VALUEINFOCONDPARAM")>
        Public Property AMTAZDTIDBER_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_AMTAZIDBERView).AMTAZDTIDBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, BV_AMTAZIDBERView).AMTAZDTIDBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' VALUEDB is labelled "AMTAZDTIDBER", in line with AMTAZDT on the root row.
        ''' </summary>
        <System.ComponentModel.DisplayName("AMTAZDTIDBER")>
        Public Property AMTAZDTIDBER_VALUEDB As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_AMTAZIDBERView).AMTAZDTIDBER_VALUEDBColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, BV_AMTAZIDBERView).AMTAZDTIDBER_VALUEDBColumn, value)
            End Set
        End Property

    End Class
#End Region
#End Region
End Class

End Namespace
