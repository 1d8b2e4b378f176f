' Defines a master table whose rows each link to two child tables through REFPKEY, and a view that
' flattens the master's five ID columns and each child's five VALUE columns into one 15-column
' row. Building the master table with its parent-table constructor also builds both child tables
' and relates each child's REFPKEY to the master's PKEY. A master row reaches its child data
' through lazy accessors: reading one finds the child row whose REFPKEY equals the master PKEY, or
' creates, links and adds one. The view's columns wrap the tables' columns, and its row views read
' and write through them.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic


Namespace BaseTypes.P6.TALA

  ''' <summary>
  ''' View over the master table that exposes selected columns of the master and of both child
  ''' tables as one flat row; it is built either on the whole master table or on the rows under a
  ''' parent row reached through a relation.
  ''' </summary>
  Public Class BV_CMERKIDBERView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' The five master-table columns as the view sees them; CreateColumns fills these fields and
    ''' the matching read-only properties return them.
    ''' </summary>
    Protected _BV_CMERKIDBER_IDColumn As ModelColumn(Of String, String)
    Protected _BV_CMERKIDBER_IDFICColumn As ModelColumn(Of String, String)
    Protected _BV_CMERKIDBER_IDQMODEColumn As ModelColumn(Of String, String)
    Protected _BV_CMERKIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _BV_CMERKIDBER_IDDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' The five columns taken from the CMERKIDBER child table; CreateColumns fills them after the
    ''' master group.
    ''' </summary>
    Protected _CMERKIDBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _CMERKIDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _CMERKIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _CMERKIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _CMERKIDBER_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' The five columns taken from the CMERKOPBER child table; CreateColumns fills them last.
    ''' </summary>
    Protected _CMERKOPBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _CMERKOPBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _CMERKOPBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _CMERKOPBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _CMERKOPBER_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds the view over a whole master table; CreateView uses this overload when it is given no
    ''' parent row. Every constructor passes the same view name, "TALA_BV_CMERKIDBER", to the base
    ''' class.
    ''' </summary>
    Public Sub New(ByVal mt As BV_CMERKIDBERTable)
      MyBase.New("TALA_BV_CMERKIDBER", mt)
    End Sub

    ''' <summary>
    ''' Builds the view for the rows under a parent row from the enclosing TALA view, reached
    ''' through the given relation.
    ''' </summary>
    Public Sub New(parentRow As TALAView.TALARowView, relation As ModelRelation)
      MyBase.New("TALA_BV_CMERKIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the previous overload, but the parent is a raw TALA table row rather than a row
    ''' view.
    ''' </summary>
    Public Sub New(parentRow As TALAView.TALATable.TALARow, relation As ModelRelation)
      MyBase.New("TALA_BV_CMERKIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Parent is a row view of this same view type, so a master row can act as the parent of a
    ''' nested view through a relation.
    ''' </summary>
    Public Sub New(parentRow As BV_CMERKIDBERRowView, relation As ModelRelation)
      MyBase.New("TALA_BV_CMERKIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Parent is a raw master-table row; CreateView picks this overload for a BV_CMERKIDBERRow.
    ''' </summary>
    Public Sub New(parentRow As BV_CMERKIDBERTable.BV_CMERKIDBERRow, relation As ModelRelation)
      MyBase.New("TALA_BV_CMERKIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Creates the view's 15 columns. Each one pairs a view-level name, prefixed with its source
    ''' table's name, with the table column that holds the data. Columns are added in three groups:
    ''' master, CMERKIDBER, then CMERKOPBER, so their positions in Columns follow that order. The
    ''' matching properties stay Nothing until this runs.
    ''' </summary>
    Protected Overrides Sub CreateColumns()

      ' Gets the three tables from the base class's _tables collection by name and casts each one
      ' to its typed class, so the typed column fields below (IDColumn, VALUEColumn and so on) can
      ' be used.
      Dim BV_CMERKIDBER As BV_CMERKIDBERTable = _tables("BV_CMERKIDBER")
      Dim CMERKIDBER As CMERKIDBERTable = _tables("CMERKIDBER")
      Dim CMERKOPBER As CMERKOPBERTable = _tables("CMERKOPBER")

      ' The first argument is the name the view exposes; the second is the table column that holds
      ' the value. A row view's BV_CMERKIDBER_ID property therefore reads the master table's ID
      ' column.
      _BV_CMERKIDBER_IDColumn = New ModelColumn(Of String, String)("BV_CMERKIDBER_ID", BV_CMERKIDBER.IDColumn)
      Me.Columns.Add(_BV_CMERKIDBER_IDColumn)
      _BV_CMERKIDBER_IDFICColumn = New ModelColumn(Of String, String)("BV_CMERKIDBER_IDFIC", BV_CMERKIDBER.IDFICColumn)
      Me.Columns.Add(_BV_CMERKIDBER_IDFICColumn)
      _BV_CMERKIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("BV_CMERKIDBER_IDQMODE", BV_CMERKIDBER.IDQMODEColumn)
      Me.Columns.Add(_BV_CMERKIDBER_IDQMODEColumn)
      _BV_CMERKIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BV_CMERKIDBER_IDINFOCONDPARAM", BV_CMERKIDBER.IDINFOCONDPARAMColumn)
      Me.Columns.Add(_BV_CMERKIDBER_IDINFOCONDPARAMColumn)
      _BV_CMERKIDBER_IDDBColumn = New ModelColumn(Of String, String)("BV_CMERKIDBER_IDDB", BV_CMERKIDBER.IDDBColumn)
      Me.Columns.Add(_BV_CMERKIDBER_IDDBColumn)

      ' The CMERKIDBER group mirrors the master group but draws on the child table's VALUE*
      ' columns.
      _CMERKIDBER_VALUEColumn = New ModelColumn(Of String, String)("CMERKIDBER_VALUE", CMERKIDBER.VALUEColumn)
      Me.Columns.Add(_CMERKIDBER_VALUEColumn)
      _CMERKIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("CMERKIDBER_VALUEFIC", CMERKIDBER.VALUEFICColumn)
      Me.Columns.Add(_CMERKIDBER_VALUEFICColumn)
      _CMERKIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("CMERKIDBER_VALUEQMODE", CMERKIDBER.VALUEQMODEColumn)
      Me.Columns.Add(_CMERKIDBER_VALUEQMODEColumn)
      _CMERKIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CMERKIDBER_VALUEINFOCONDPARAM", CMERKIDBER.VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(_CMERKIDBER_VALUEINFOCONDPARAMColumn)
      _CMERKIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("CMERKIDBER_VALUEDB", CMERKIDBER.VALUEDBColumn)
      Me.Columns.Add(_CMERKIDBER_VALUEDBColumn)

      ' The CMERKOPBER group comes last; the row view's CMERKOPBER_* properties use these columns.
      _CMERKOPBER_VALUEColumn = New ModelColumn(Of String, String)("CMERKOPBER_VALUE", CMERKOPBER.VALUEColumn)
      Me.Columns.Add(_CMERKOPBER_VALUEColumn)
      _CMERKOPBER_VALUEFICColumn = New ModelColumn(Of String, String)("CMERKOPBER_VALUEFIC", CMERKOPBER.VALUEFICColumn)
      Me.Columns.Add(_CMERKOPBER_VALUEFICColumn)
      _CMERKOPBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("CMERKOPBER_VALUEQMODE", CMERKOPBER.VALUEQMODEColumn)
      Me.Columns.Add(_CMERKOPBER_VALUEQMODEColumn)
      _CMERKOPBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CMERKOPBER_VALUEINFOCONDPARAM", CMERKOPBER.VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(_CMERKOPBER_VALUEINFOCONDPARAMColumn)
      _CMERKOPBER_VALUEDBColumn = New ModelColumn(Of String, String)("CMERKOPBER_VALUEDB", CMERKOPBER.VALUEDBColumn)
      Me.Columns.Add(_CMERKOPBER_VALUEDBColumn)

    End Sub

    ''' <summary>
    ''' Read-only access to the wrapped columns for callers and for BV_CMERKIDBERRowView, whose
    ''' properties cast them to ModelColumn(Of String) to get and set values. Each one returns
    ''' Nothing if CreateColumns has not run yet.
    ''' </summary>
    Public ReadOnly Property BV_CMERKIDBER_IDColumn As ModelColumn(Of String, String)
      Get
        Return _BV_CMERKIDBER_IDColumn
      End Get
    End Property

    Public ReadOnly Property BV_CMERKIDBER_IDFICColumn As ModelColumn(Of String, String)
      Get
        Return _BV_CMERKIDBER_IDFICColumn
      End Get
    End Property

    Public ReadOnly Property BV_CMERKIDBER_IDQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _BV_CMERKIDBER_IDQMODEColumn
      End Get
    End Property

    Public ReadOnly Property BV_CMERKIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _BV_CMERKIDBER_IDINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property BV_CMERKIDBER_IDDBColumn As ModelColumn(Of String, String)
      Get
        Return _BV_CMERKIDBER_IDDBColumn
      End Get
    End Property

    Public ReadOnly Property CMERKIDBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _CMERKIDBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property CMERKIDBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _CMERKIDBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property CMERKIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _CMERKIDBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property CMERKIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _CMERKIDBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property CMERKIDBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _CMERKIDBER_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property CMERKOPBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _CMERKOPBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property CMERKOPBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _CMERKOPBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property CMERKOPBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _CMERKOPBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property CMERKOPBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _CMERKOPBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property CMERKOPBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _CMERKOPBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Wraps a table row in this view's row type. innerRow must be a BV_CMERKIDBERRow; any other
    ''' row type makes CType throw InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      Return New BV_CMERKIDBERRowView(Me, CType(innerRow, BV_CMERKIDBERTable.BV_CMERKIDBERRow))
    End Function

    ''' <summary>
    ''' Tells the base class that this view's rows are BV_CMERKIDBERRowView, the type NewRow
    ''' produces.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(BV_CMERKIDBERRowView)
      End Get
    End Property

    ''' <summary>
    ''' Master table. Its rows carry PKEY, REFPKEY, IDX and five ID columns, and own the CMERKIDBER
    ''' and CMERKOPBER child tables, which link to it through their REFPKEY.
    ''' </summary>
    Public Class BV_CMERKIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' PKEY is the primary key (IsPKey is set in both constructors); it is the value the child
      ''' rows' REFPKEY points at. REFPKEY points to this table's own parent, and IDX is the only
      ''' Integer column.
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
      ''' Bare constructor used only by Clone. It adds the columns but builds no child tables and no
      ''' relations, so a row of a table made this way cannot reach CMERKIDBER_Row or CMERKOPBER_Row
      ''' through child tables created here.
      ''' </summary>
      Protected Sub New()
        MyBase.New("BV_CMERKIDBER")

        ' Marks PKEY as the key column; InitRow writes each new row's RowIdentifier into the
        ' table's PrimaryKeyColumn.
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}

        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")

        IDXColumn = New ModelColumn(Of Integer)("IDX")

        IDColumn = New ModelColumn(Of String)("ID")

        IDFICColumn = New ModelColumn(Of String)("IDFIC")

        IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")

        IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")

        IDDBColumn = New ModelColumn(Of String)("IDDB")


        ' The columns must be added before InitClass runs, so the base setup sees the full set.
        AddColumns()

        InitClass()
      End Sub


      ''' <summary>
      ''' Full constructor used when the table hangs under a TALA parent table. The order matters:
      ''' columns are added first because the relations look up PKEY in Columns, the child tables
      ''' come next because the relations look up their REFPKEY columns by table name, and InitClass
      ''' runs last.
      ''' </summary>
      Public Sub New(parentTable As TALAView.TALATable)
        MyBase.New("BV_CMERKIDBER", parentTable)

        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}

        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")

        IDXColumn = New ModelColumn(Of Integer)("IDX")

        IDColumn = New ModelColumn(Of String)("ID")

        IDFICColumn = New ModelColumn(Of String)("IDFIC")

        IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")

        IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")

        IDDBColumn = New ModelColumn(Of String)("IDDB")

        ' Adds the eight columns before the child tables and relations are built.
        AddColumns()

        ' Must run before CreateRelation, which looks up the columns "CMERKIDBER"."REFPKEY" and
        ' "CMERKOPBER"."REFPKEY" by table name.
        CreateChildTables()

        ' Relates each master PKEY to the REFPKEY of the CMERKIDBER rows; the row accessor
        ' CMERKIDBER_Row relies on the same pairing when it searches by REFPKEY.
        CreateRelation("BV_CMERKIDBER_CMERKIDBER", Columns.Column("PKEY"), Me.Column("CMERKIDBER", "REFPKEY"), True)
        ' Same pairing for the CMERKOPBER child table.
        CreateRelation("BV_CMERKIDBER_CMERKOPBER", Columns.Column("PKEY"), Me.Column("CMERKOPBER", "REFPKEY"), True)

        InitClass()
      End Sub


      ''' <summary>
      ''' Clones through the protected bare constructor and passes the new table to InitClone in the
      ''' base class. The new table itself is built without child tables or relations.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New BV_CMERKIDBERTable)
      End Function

      ''' <summary>
      ''' Registers the column fields in declaration order; both constructors call it exactly once,
      ''' before InitClass.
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
      ''' Constructs both child tables with this table as their parent. The instances are not kept
      ''' in fields; the relations and GetSafeChildTableProperties later find them by the names
      ''' "CMERKIDBER" and "CMERKOPBER". Overridable, so a subclass can change which children are
      ''' built.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()

        Dim __CMERKIDBER As New CMERKIDBERTable(Me)
        Dim __CMERKOPBER As New CMERKOPBERTable(Me)
      End Sub

      ''' <summary>
      ''' Picks the view constructor that matches the parent row's runtime type. Each type test is
      ''' checked in order, and a parent row of any other type falls through to the base
      ''' implementation.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        ' No parent row means a view over this whole table.
        If parentRow Is Nothing Then
          Return New BV_CMERKIDBERView(Me)
        ElseIf TypeOf parentRow Is TALAView.TALARowView Then
          ' A TALA row view as parent, narrowed with DirectCast to select the matching constructor
          ' overload.
          Return New BV_CMERKIDBERView(DirectCast(parentRow, TALAView.TALARowView), parentRelation)
        ElseIf TypeOf parentRow Is TALAView.TALATable.TALARow Then
          ' A raw TALA table row as parent.
          Return New BV_CMERKIDBERView(DirectCast(parentRow, TALAView.TALATable.TALARow), parentRelation)
        ElseIf TypeOf parentRow Is BV_CMERKIDBERRowView Then
          ' A master row view as parent, giving a nested view of the same kind.
          Return New BV_CMERKIDBERView(DirectCast(parentRow, BV_CMERKIDBERRowView), parentRelation)
        ElseIf TypeOf parentRow Is BV_CMERKIDBERTable.BV_CMERKIDBERRow Then
          ' A raw master row as parent.
          Return New BV_CMERKIDBERView(DirectCast(parentRow, BV_CMERKIDBERTable.BV_CMERKIDBERRow), parentRelation)
        End If
        ' Reached only when parentRow is not Nothing and matches none of the four types above.
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      ''' <summary>
      ''' Seeds the primary key column with the row's RowIdentifier. The child-row accessors
      ''' overwrite PKEY with a GUID string right after NewRow.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function


      ''' <summary>
      ''' Every new master row passes through InitRow, so its PKEY holds the RowIdentifier before
      ''' the caller sees it.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New BV_CMERKIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(BV_CMERKIDBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Reports this table's kind to the framework as LeftTableForField_Row_Detail; the two child
      ''' tables report Child_Tables instead.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.LeftTableForField_Row_Detail
        End Get
      End Property

      ''' <summary>
      ''' Typed master row. Each column property casts the row's container to BV_CMERKIDBERTable to
      ''' reach the column fields, so the row must belong to a table of that type. CMERK and CMERKOP
      ''' reach the child rows through lazy accessors.
      ''' </summary>
      Public Class BV_CMERKIDBERRow
        Inherits ObroFen.Data.ModelRow


        Public Sub New(table As BV_CMERKIDBERTable)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' PKEY is the value the child accessors search for in each child table's REFPKEY column;
        ''' changing it afterwards leaves existing child rows under the old key, and the next
        ''' accessor read creates a new one.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return Me.Get(Of String)(CType(Me._container, BV_CMERKIDBERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(Me._container, BV_CMERKIDBERTable).PKEYColumn, value)
          End Set
        End Property


        Public Property REFPKEY As String
          Get
            Return Me.Get(Of String)(CType(Me._container, BV_CMERKIDBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(Me._container, BV_CMERKIDBERTable).REFPKEYColumn, value)
          End Set
        End Property


        ''' <summary>
        ''' IDX is stored as Integer, unlike the other String columns.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return Me.Get(Of Integer)(CType(Me._container, BV_CMERKIDBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(Of Integer)(CType(Me._container, BV_CMERKIDBERTable).IDXColumn, value)
          End Set
        End Property


        Public Property ID As String
          Get
            Return Me.Get(Of String)(CType(Me._container, BV_CMERKIDBERTable).IDColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(Me._container, BV_CMERKIDBERTable).IDColumn, value)
          End Set
        End Property

        Public Property IDFIC As String
          Get
            Return Me.Get(Of String)(CType(Me._container, BV_CMERKIDBERTable).IDFICColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(Me._container, BV_CMERKIDBERTable).IDFICColumn, value)
          End Set
        End Property

        Public Property IDQMODE As String
          Get
            Return Me.Get(Of String)(CType(Me._container, BV_CMERKIDBERTable).IDQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(Me._container, BV_CMERKIDBERTable).IDQMODEColumn, value)
          End Set
        End Property

        Public Property IDINFOCONDPARAM As String
          Get
            Return Me.Get(Of String)(CType(Me._container, BV_CMERKIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(Me._container, BV_CMERKIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property IDDB As String
          Get
            Return Me.Get(Of String)(CType(Me._container, BV_CMERKIDBERTable).IDDBColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(Me._container, BV_CMERKIDBERTable).IDDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Get-or-create accessor for the single CMERKIDBER row linked to this master row. It
        ''' searches the child table's REFPKEY index for this row's PKEY and returns the first
        ''' match. If there is none, it creates, links and adds a new row, so even a plain read can
        ''' add a child row.
        ''' </summary>
        Public ReadOnly Property CMERKIDBER_Row As CMERKIDBERTable.CMERKIDBERRow
          Get
            Const ChildTablePropertyName As String = "CMERKIDBER"
            ' Finds the child table by the name that CreateChildTables gave it.
            Dim __childTable As CMERKIDBERTable = GetSafeChildTableProperties(ChildTablePropertyName)

            ' Rows of the child table whose REFPKEY equals this row's PKEY, found through the
            ' table's index on REFPKEY.
            Dim rows = __childTable.IndexContainer.GetIndex(__childTable.REFPKEYColumn).Rows(PKEY)


            ' The Integer Count is used as a Boolean: any non-zero count is True. With duplicates,
            ' only the first row is ever returned.
            If rows.Count Then
              Return CType(rows(0), CMERKIDBERTable.CMERKIDBERRow)
            End If

            ' NewRow goes through the child table's InitRow, which first sets PKEY to the
            ' RowIdentifier.
            Dim result = CType(__childTable.NewRow, CMERKIDBERTable.CMERKIDBERRow)

            ' Replaces that key with a new GUID in "N" format: 32 hexadecimal digits with no
            ' hyphens.
            result.PKEY = Guid.NewGuid().ToString("N")
            ' Links the child to this master row. Example: a master row with PKEY "p1" gets a
            ' child row with a fresh GUID key and REFPKEY "p1", which the lookup above matches on
            ' later reads.
            result.REFPKEY = Me.PKEY

            ' Adds the row to the child table; without this the row would exist only as the
            ' returned object, and each read would build another one.
            __childTable.AddRow(result)

            Return result

          End Get
        End Property

        ''' <summary>
        ''' Reads the linked CMERKIDBER row's VALUEDB, creating that row first if it does not exist
        ''' yet.
        ''' </summary>
        Public Property CMERK As String
          Get
            Return Me.CMERKIDBER_Row.VALUEDB
          End Get
          Set(value As String)
            With Me.CMERKIDBER_Row
              ' Writes only when the shared string comparer reports a difference, which avoids
              ' setting the same value on the row again.
              If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                ' A set writes the same string into both VALUEDB and VALUE. Setting CMERK to "A"
                ' makes both CMERK and CMERK_DESC read "A" until VALUE is changed on its own.
                .VALUEDB = value
                .VALUE = value
              End If
            End With

          End Set
        End Property

        ''' <summary>
        ''' Returns the child row's VALUE rather than VALUEDB; the CMERK setter keeps the two equal,
        ''' but a direct write to VALUE can make them differ.
        ''' </summary>
        Public ReadOnly Property CMERK_DESC As String
          Get
            Return Me.CMERKIDBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same get-or-create logic as CMERKIDBER_Row, applied to the CMERKOPBER child table: first
        ''' match by REFPKEY, otherwise a new row keyed by a GUID and linked to this PKEY.
        ''' </summary>
        Public ReadOnly Property CMERKOPBER_Row As CMERKOPBERTable.CMERKOPBERRow
          Get
            Const ChildTablePropertyName As String = "CMERKOPBER"
            Dim __childTable As CMERKOPBERTable = GetSafeChildTableProperties(ChildTablePropertyName)

            Dim rows = __childTable.IndexContainer.GetIndex(__childTable.REFPKEYColumn).Rows(PKEY)


            If rows.Count Then
              Return CType(rows(0), CMERKOPBERTable.CMERKOPBERRow)
            End If

            Dim result = CType(__childTable.NewRow, CMERKOPBERTable.CMERKOPBERRow)

            result.PKEY = Guid.NewGuid().ToString("N")
            result.REFPKEY = Me.PKEY

            __childTable.AddRow(result)

            Return result

          End Get
        End Property

        ''' <summary>
        ''' Same pattern as CMERK: reads VALUEDB of the CMERKOPBER row, and a set that changes the
        ''' value writes it into both VALUEDB and VALUE.
        ''' </summary>
        Public Property CMERKOP As String
          Get
            Return Me.CMERKOPBER_Row.VALUEDB
          End Get
          Set(value As String)
            With Me.CMERKOPBER_Row
              If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With

          End Set
        End Property

        ''' <summary>
        ''' VALUE of the CMERKOPBER row, created on first access if needed.
        ''' </summary>
        Public ReadOnly Property CMERKOP_DESC As String
          Get
            Return Me.CMERKOPBER_Row.VALUE
          End Get
        End Property
      End Class
    End Class


    ''' <summary>
    ''' Child table of the master, holding the VALUE* columns for CMERKIDBER; its REFPKEY holds the
    ''' PKEY of the owning master row.
    ''' </summary>
    Public Class CMERKIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Bare constructor used by Clone; it builds the columns but registers no parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("CMERKIDBER")


        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}


        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")


        IDXColumn = New ModelColumn(Of Integer)("IDX")


        VALUEColumn = New ModelColumn(Of String)("VALUE")


        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")


        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")


        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")


        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

        AddColumns()

        InitClass()
      End Sub

      ''' <summary>
      ''' Constructor used by the master's CreateChildTables; passing the parent table to the base
      ''' class is what ties this table to the master.
      ''' </summary>
      Public Sub New(parentTable As BV_CMERKIDBERTable)
        MyBase.New("CMERKIDBER", parentTable)

        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}

        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")

        IDXColumn = New ModelColumn(Of Integer)("IDX")

        VALUEColumn = New ModelColumn(Of String)("VALUE")

        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")

        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")

        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")

        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

        AddColumns()

        InitClass()

      End Sub

      ''' <summary>
      ''' Clones through the bare constructor; the clone carries no parent table passed to its
      ''' constructor.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New CMERKIDBERTable)
      End Function

      ''' <summary>
      ''' Column registration order gives the positions PKEY, REFPKEY, IDX, then the VALUE* columns.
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

      ''' <summary>
      ''' Seeds PKEY with RowIdentifier; the master's CMERKIDBER_Row accessor then replaces it with
      ''' a GUID.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function


      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New CMERKIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(CMERKIDBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Marks this table as a child table for the framework.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Child_Tables
        End Get
      End Property


      ''' <summary>
      ''' Typed CMERKIDBER row; each property casts the container to CMERKIDBERTable, so the row
      ''' must belong to such a table.
      ''' </summary>
      Public Class CMERKIDBERRow
        Inherits ObroFen.Data.ModelRow


        Public Sub New(table As CMERKIDBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return Me.Get(Of String)(CType(Me._container, CMERKIDBERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(Me._container, CMERKIDBERTable).PKEYColumn, value)
          End Set
        End Property


        ''' <summary>
        ''' Holds the PKEY of the owning master row; CMERKIDBER_Row searches on this column.
        ''' </summary>
        Public Property REFPKEY As String
          Get
            Return Me.Get(Of String)(CType(Me._container, CMERKIDBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(Me._container, CMERKIDBERTable).REFPKEYColumn, value)
          End Set
        End Property


        Public Property IDX As Integer
          Get
            Return Me.Get(Of Integer)(CType(Me._container, CMERKIDBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(Of Integer)(CType(Me._container, CMERKIDBERTable).IDXColumn, value)
          End Set
        End Property


        ''' <summary>
        ''' The VALUE column; it feeds CMERK_DESC and the view's CMERKIDBER_VALUE, which is shown as
        ''' "CMERKIDBER_DESC".
        ''' </summary>
        Public Property VALUE As String
          Get
            Return Me.Get(Of String)(CType(Me._container, CMERKIDBERTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(Me._container, CMERKIDBERTable).VALUEColumn, value)
          End Set
        End Property


        Public Property VALUEFIC As String
          Get
            Return Me.Get(Of String)(CType(Me._container, CMERKIDBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(Me._container, CMERKIDBERTable).VALUEFICColumn, value)
          End Set
        End Property


        Public Property VALUEQMODE As String
          Get
            Return Me.Get(Of String)(CType(Me._container, CMERKIDBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(Me._container, CMERKIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property


        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(Of String)(CType(Me._container, CMERKIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(Me._container, CMERKIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property


        ''' <summary>
        ''' The VALUEDB column; it backs CMERK and the view's CMERKIDBER_VALUEDB.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return Me.Get(Of String)(CType(Me._container, CMERKIDBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(Me._container, CMERKIDBERTable).VALUEDBColumn, value)
          End Set
        End Property
      End Class

    End Class


    ''' <summary>
    ''' Second child table of the master, with the same eight-column layout as CMERKIDBERTable,
    ''' serving CMERKOPBER_Row and CMERKOP.
    ''' </summary>
    Public Class CMERKOPBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Bare constructor used by Clone; it builds no parent link.
      ''' </summary>
      Protected Sub New()
        MyBase.New("CMERKOPBER")


        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}


        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")


        IDXColumn = New ModelColumn(Of Integer)("IDX")


        VALUEColumn = New ModelColumn(Of String)("VALUE")


        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")


        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")


        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")


        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

        AddColumns()

        InitClass()
      End Sub

      ''' <summary>
      ''' Constructor used by the master's CreateChildTables; the parent table passed to the base
      ''' class ties this table to the master.
      ''' </summary>
      Public Sub New(parentTable As BV_CMERKIDBERTable)
        MyBase.New("CMERKOPBER", parentTable)

        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}

        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")

        IDXColumn = New ModelColumn(Of Integer)("IDX")

        VALUEColumn = New ModelColumn(Of String)("VALUE")

        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")

        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")

        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")

        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

        AddColumns()

        InitClass()

      End Sub

      ''' <summary>
      ''' Clones through the bare constructor, so the clone carries no parent table passed to its
      ''' constructor.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New CMERKOPBERTable)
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
      ''' Seeds PKEY with RowIdentifier; CMERKOPBER_Row overwrites it with a GUID.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function


      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New CMERKOPBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(CMERKOPBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Marks this table as a child table for the framework.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Child_Tables
        End Get
      End Property


      ''' <summary>
      ''' Typed CMERKOPBER row; its properties cast the container to CMERKOPBERTable.
      ''' </summary>
      Public Class CMERKOPBERRow
        Inherits ObroFen.Data.ModelRow


        Public Sub New(table As CMERKOPBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return Me.Get(Of String)(CType(Me._container, CMERKOPBERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(Me._container, CMERKOPBERTable).PKEYColumn, value)
          End Set
        End Property


        ''' <summary>
        ''' Holds the PKEY of the owning master row; CMERKOPBER_Row looks rows up by this value.
        ''' </summary>
        Public Property REFPKEY As String
          Get
            Return Me.Get(Of String)(CType(Me._container, CMERKOPBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(Me._container, CMERKOPBERTable).REFPKEYColumn, value)
          End Set
        End Property


        Public Property IDX As Integer
          Get
            Return Me.Get(Of Integer)(CType(Me._container, CMERKOPBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(Of Integer)(CType(Me._container, CMERKOPBERTable).IDXColumn, value)
          End Set
        End Property


        Public Property VALUE As String
          Get
            Return Me.Get(Of String)(CType(Me._container, CMERKOPBERTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(Me._container, CMERKOPBERTable).VALUEColumn, value)
          End Set
        End Property


        Public Property VALUEFIC As String
          Get
            Return Me.Get(Of String)(CType(Me._container, CMERKOPBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(Me._container, CMERKOPBERTable).VALUEFICColumn, value)
          End Set
        End Property


        Public Property VALUEQMODE As String
          Get
            Return Me.Get(Of String)(CType(Me._container, CMERKOPBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(Me._container, CMERKOPBERTable).VALUEQMODEColumn, value)
          End Set
        End Property


        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(Of String)(CType(Me._container, CMERKOPBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(Me._container, CMERKOPBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property


        ''' <summary>
        ''' VALUEDB backs CMERKOP; VALUE backs CMERKOP_DESC.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return Me.Get(Of String)(CType(Me._container, CMERKOPBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(Me._container, CMERKOPBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class
    End Class

    Partial Public Class BV_CMERKIDBERRowView
      Inherits ModelRowView

      ''' <summary>
      ''' Each row-view property casts its container to BV_CMERKIDBERView, takes the matching
      ''' wrapped column and casts it to ModelColumn(Of String) for Get and Set. The row view must
      ''' belong to a BV_CMERKIDBERView whose CreateColumns has run. DisplayName sets the label
      ''' shown in bound UI.
      ''' </summary>
      <DisplayName("ID")>
      Public Property BV_CMERKIDBER_ID As String
        Get
          Return Me.Get(CType(CType(Me._container, BV_CMERKIDBERView).BV_CMERKIDBER_IDColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(CType(CType(Me._container, BV_CMERKIDBERView).BV_CMERKIDBER_IDColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("IDFIC")>
      Public Property BV_CMERKIDBER_IDFIC As String
        Get
          Return Me.Get(CType(CType(Me._container, BV_CMERKIDBERView).BV_CMERKIDBER_IDFICColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(CType(CType(Me._container, BV_CMERKIDBERView).BV_CMERKIDBER_IDFICColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("IDQMODE")>
      Public Property BV_CMERKIDBER_IDQMODE As String
        Get
          Return Me.Get(CType(CType(Me._container, BV_CMERKIDBERView).BV_CMERKIDBER_IDQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(CType(CType(Me._container, BV_CMERKIDBERView).BV_CMERKIDBER_IDQMODEColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("IDINFOCONDPARAM")>
      Public Property BV_CMERKIDBER_IDINFOCONDPARAM As String
        Get
          Return Me.Get(CType(CType(Me._container, BV_CMERKIDBERView).BV_CMERKIDBER_IDINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(CType(CType(Me._container, BV_CMERKIDBERView).BV_CMERKIDBER_IDINFOCONDPARAMColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("IDDB")>
      Public Property BV_CMERKIDBER_IDDB As String
        Get
          Return Me.Get(CType(CType(Me._container, BV_CMERKIDBERView).BV_CMERKIDBER_IDDBColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(CType(CType(Me._container, BV_CMERKIDBERView).BV_CMERKIDBER_IDDBColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' The child's VALUE column is labelled "CMERKIDBER_DESC", matching the row-level CMERK_DESC,
      ''' which also reads VALUE.
      ''' </summary>
      <DisplayName("CMERKIDBER_DESC")>
      Public Property CMERKIDBER_VALUE As String
        Get
          Return Me.Get(CType(CType(Me._container, BV_CMERKIDBERView).CMERKIDBER_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(CType(CType(Me._container, BV_CMERKIDBERView).CMERKIDBER_VALUEColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("CMERKIDBER_VALUEFIC")>
      Public Property CMERKIDBER_VALUEFIC As String
        Get
          Return Me.Get(CType(CType(Me._container, BV_CMERKIDBERView).CMERKIDBER_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(CType(CType(Me._container, BV_CMERKIDBERView).CMERKIDBER_VALUEFICColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("CMERKIDBER_VALUEQMODE")>
      Public Property CMERKIDBER_VALUEQMODE As String
        Get
          Return Me.Get(CType(CType(Me._container, BV_CMERKIDBERView).CMERKIDBER_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(CType(CType(Me._container, BV_CMERKIDBERView).CMERKIDBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("CMERKIDBER_VALUEINFOCONDPARAM")>
      Public Property CMERKIDBER_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(CType(CType(Me._container, BV_CMERKIDBERView).CMERKIDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(CType(CType(Me._container, BV_CMERKIDBERView).CMERKIDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      ''' <summary>
      ''' VALUEDB is labelled with the bare table name, matching the row-level CMERK, which reads
      ''' VALUEDB.
      ''' </summary>
      <DisplayName("CMERKIDBER")>
      Public Property CMERKIDBER_VALUEDB As String
        Get
          Return Me.Get(CType(CType(Me._container, BV_CMERKIDBERView).CMERKIDBER_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(CType(CType(Me._container, BV_CMERKIDBERView).CMERKIDBER_VALUEDBColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      ''' <summary>
      ''' As with CMERKIDBER, VALUE carries the _DESC label.
      ''' </summary>
      <DisplayName("CMERKOPBER_DESC")>
      Public Property CMERKOPBER_VALUE As String
        Get
          Return Me.Get(CType(CType(Me._container, BV_CMERKIDBERView).CMERKOPBER_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(CType(CType(Me._container, BV_CMERKIDBERView).CMERKOPBER_VALUEColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("CMERKOPBER_VALUEFIC")>
      Public Property CMERKOPBER_VALUEFIC As String
        Get
          Return Me.Get(CType(CType(Me._container, BV_CMERKIDBERView).CMERKOPBER_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(CType(CType(Me._container, BV_CMERKIDBERView).CMERKOPBER_VALUEFICColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("CMERKOPBER_VALUEQMODE")>
      Public Property CMERKOPBER_VALUEQMODE As String
        Get
          Return Me.Get(CType(CType(Me._container, BV_CMERKIDBERView).CMERKOPBER_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(CType(CType(Me._container, BV_CMERKIDBERView).CMERKOPBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("CMERKOPBER_VALUEINFOCONDPARAM")>
      Public Property CMERKOPBER_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(CType(CType(Me._container, BV_CMERKIDBERView).CMERKOPBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(CType(CType(Me._container, BV_CMERKIDBERView).CMERKOPBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      ''' <summary>
      ''' VALUEDB again carries the bare table name as its label, matching CMERKOP on the table row.
      ''' </summary>
      <DisplayName("CMERKOPBER")>
      Public Property CMERKOPBER_VALUEDB As String
        Get
          Return Me.Get(CType(CType(Me._container, BV_CMERKIDBERView).CMERKOPBER_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(CType(CType(Me._container, BV_CMERKIDBERView).CMERKOPBER_VALUEDBColumn, ModelColumn(Of String)), value)
        End Set
      End Property
    End Class

  End Class

End Namespace
