' Defines a model view that flattens one main table and two child tables into a single set of
' string columns, together with the table and row classes behind it. When BV_AKTIONDTIDBERTable is
' built under a TAXATable, it creates the AKTIONDTIDBER and AKTIONUIDIDBER child tables and
' relates its PKEY to their REFPKEY. The view's CreateColumns looks up those three tables by name
' and binds a view column to each source column it exposes. NewRow wraps inner rows of the main
' table as BV_AKTIONDTIDBERRowView. The main row class finds its child rows through an index on
' REFPKEY and creates a missing child on first access, and its AKTIONDT and AKTIONUID accessors
' keep VALUEDB and VALUE of that child in step.
Imports ObroFen.Data

Namespace BaseTypes.P6.TAXA

  Partial Public Class BV_AKTIONDTIDBERView
    Inherits Specialized.ModelView

    ''' <summary>
    ''' Backing fields for the view columns. Each stays Nothing until CreateColumns assigns it, and
    ''' the read-only properties further down return it as it stands. The BV_AKTIONDTIDBER_ fields
    ''' map to columns of the main table, and the next two groups map to the two child tables.
    ''' </summary>
    Protected _BV_AKTIONDTIDBER_IDColumn As Generic.ModelColumn(Of String, String)
    Protected _BV_AKTIONDTIDBER_IDFICColumn As Generic.ModelColumn(Of String, String)
    Protected _BV_AKTIONDTIDBER_IDQMODEColumn As Generic.ModelColumn(Of String, String)
    Protected _BV_AKTIONDTIDBER_IDINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
    Protected _BV_AKTIONDTIDBER_IDDBColumn As Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' These five fields map to the VALUE family of the AKTIONDTIDBER child table. The view
    ''' prefixes the table name so the names stay distinct from the matching columns of the other
    ''' child.
    ''' </summary>
    Protected _AKTIONDTIDBER_VALUEColumn As Generic.ModelColumn(Of String, String)
    Protected _AKTIONDTIDBER_VALUEFICColumn As Generic.ModelColumn(Of String, String)
    Protected _AKTIONDTIDBER_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
    Protected _AKTIONDTIDBER_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
    Protected _AKTIONDTIDBER_VALUEDBColumn As Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' These fields map to the AKTIONUIDIDBER child table. That table has a VALUE1 column the other
    ''' child lacks, so this group has one more field.
    ''' </summary>
    Protected _AKTIONUIDIDBER_VALUEColumn As Generic.ModelColumn(Of String, String)
    Protected _AKTIONUIDIDBER_VALUEFICColumn As Generic.ModelColumn(Of String, String)
    Protected _AKTIONUIDIDBER_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
    Protected _AKTIONUIDIDBER_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
    Protected _AKTIONUIDIDBER_VALUEDBColumn As Generic.ModelColumn(Of String, String)
    Protected _AKTIONUIDIDBER_VALUE1Column As Generic.ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds a view over the whole table with no parent row. CreateView uses this form when
    ''' parentRow is Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As BV_AKTIONDTIDBERTable)
      MyBase.New("TAXA_BV_AKTIONDTIDBER", mt)
    End Sub

    ''' <summary>
    ''' The four parent-row constructors differ only in the declared type of the parent. Each passes
    ''' the same view name, the parent row and the relation unchanged to the base view, and
    ''' CreateView chooses among them by the runtime type of the row.
    ''' </summary>
    Public Sub New(ByVal parentRow As TAXAView.TAXARowView, ByVal relation As ModelRelation)
      MyBase.New("TAXA_BV_AKTIONDTIDBER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As TAXAView.TAXATable.TAXARow, ByVal relation As ModelRelation)
      MyBase.New("TAXA_BV_AKTIONDTIDBER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_AKTIONDTIDBERRowView, ByVal relation As ModelRelation)
      MyBase.New("TAXA_BV_AKTIONDTIDBER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_AKTIONDTIDBERTable.BV_AKTIONDTIDBERRow, ByVal relation As ModelRelation)
      MyBase.New("TAXA_BV_AKTIONDTIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Builds the view's columns by pairing a view-column name with a source column from one of
    ''' three tables fetched from Tables by name. The names must match those the table constructors
    ''' pass to their base, which are BV_AKTIONDTIDBER, AKTIONDTIDBER and AKTIONUIDIDBER, so
    ''' renaming a table breaks these lookups.
    ''' </summary>
    Protected Overrides Sub CreateColumns()

      Dim mt As BV_AKTIONDTIDBERTable = Tables("BV_AKTIONDTIDBER")
      Dim t_AKTIONDTIDBER As AKTIONDTIDBERTable = Tables("AKTIONDTIDBER")
      Dim t_AKTIONUIDIDBER As AKTIONUIDIDBERTable = Tables("AKTIONUIDIDBER")

      ' The order of the Columns.Add calls gives the column order inside the view. The main
      ' table's PKEY, REFPKEY and IDX columns are not bound here, so the view exposes only ID and
      ' its four companion columns from that table.
      _BV_AKTIONDTIDBER_IDColumn = New Generic.ModelColumn(Of String, String)("BV_AKTIONDTIDBER_ID", mt.IDColumn)
      Columns.Add(_BV_AKTIONDTIDBER_IDColumn)
      _BV_AKTIONDTIDBER_IDFICColumn = New Generic.ModelColumn(Of String, String)("BV_AKTIONDTIDBER_IDFIC", mt.IDFICColumn)
      Columns.Add(_BV_AKTIONDTIDBER_IDFICColumn)
      _BV_AKTIONDTIDBER_IDQMODEColumn = New Generic.ModelColumn(Of String, String)("BV_AKTIONDTIDBER_IDQMODE", mt.IDQMODEColumn)
      Columns.Add(_BV_AKTIONDTIDBER_IDQMODEColumn)
      _BV_AKTIONDTIDBER_IDINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("BV_AKTIONDTIDBER_IDINFOCONDPARAM", mt.IDINFOCONDPARAMColumn)
      Columns.Add(_BV_AKTIONDTIDBER_IDINFOCONDPARAMColumn)
      _BV_AKTIONDTIDBER_IDDBColumn = New Generic.ModelColumn(Of String, String)("BV_AKTIONDTIDBER_IDDB", mt.IDDBColumn)
      Columns.Add(_BV_AKTIONDTIDBER_IDDBColumn)
      ' From here on the source is the AKTIONDTIDBER child table. Its VALUE column becomes the
      ' view column that the row view labels AKTIONDTIDBER_DESC.
      _AKTIONDTIDBER_VALUEColumn = New Generic.ModelColumn(Of String, String)("AKTIONDTIDBER_VALUE", t_AKTIONDTIDBER.VALUEColumn)
      Columns.Add(_AKTIONDTIDBER_VALUEColumn)
      _AKTIONDTIDBER_VALUEFICColumn = New Generic.ModelColumn(Of String, String)("AKTIONDTIDBER_VALUEFIC", t_AKTIONDTIDBER.VALUEFICColumn)
      Columns.Add(_AKTIONDTIDBER_VALUEFICColumn)
      _AKTIONDTIDBER_VALUEQMODEColumn = New Generic.ModelColumn(Of String, String)("AKTIONDTIDBER_VALUEQMODE", t_AKTIONDTIDBER.VALUEQMODEColumn)
      Columns.Add(_AKTIONDTIDBER_VALUEQMODEColumn)
      _AKTIONDTIDBER_VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("AKTIONDTIDBER_VALUEINFOCONDPARAM", t_AKTIONDTIDBER.VALUEINFOCONDPARAMColumn)
      Columns.Add(_AKTIONDTIDBER_VALUEINFOCONDPARAMColumn)
      _AKTIONDTIDBER_VALUEDBColumn = New Generic.ModelColumn(Of String, String)("AKTIONDTIDBER_VALUEDB", t_AKTIONDTIDBER.VALUEDBColumn)
      Columns.Add(_AKTIONDTIDBER_VALUEDBColumn)
      ' From here on the source is the AKTIONUIDIDBER child table, with the same five columns as
      ' the other child and one more at the end.
      _AKTIONUIDIDBER_VALUEColumn = New Generic.ModelColumn(Of String, String)("AKTIONUIDIDBER_VALUE", t_AKTIONUIDIDBER.VALUEColumn)
      Columns.Add(_AKTIONUIDIDBER_VALUEColumn)
      _AKTIONUIDIDBER_VALUEFICColumn = New Generic.ModelColumn(Of String, String)("AKTIONUIDIDBER_VALUEFIC", t_AKTIONUIDIDBER.VALUEFICColumn)
      Columns.Add(_AKTIONUIDIDBER_VALUEFICColumn)
      _AKTIONUIDIDBER_VALUEQMODEColumn = New Generic.ModelColumn(Of String, String)("AKTIONUIDIDBER_VALUEQMODE", t_AKTIONUIDIDBER.VALUEQMODEColumn)
      Columns.Add(_AKTIONUIDIDBER_VALUEQMODEColumn)
      _AKTIONUIDIDBER_VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("AKTIONUIDIDBER_VALUEINFOCONDPARAM", t_AKTIONUIDIDBER.VALUEINFOCONDPARAMColumn)
      Columns.Add(_AKTIONUIDIDBER_VALUEINFOCONDPARAMColumn)
      _AKTIONUIDIDBER_VALUEDBColumn = New Generic.ModelColumn(Of String, String)("AKTIONUIDIDBER_VALUEDB", t_AKTIONUIDIDBER.VALUEDBColumn)
      Columns.Add(_AKTIONUIDIDBER_VALUEDBColumn)
      ' VALUE1 exists only in the AKTIONUIDIDBER child. The AKTIONUID setter on the main row
      ' clears it when the stored value changes.
      _AKTIONUIDIDBER_VALUE1Column = New Generic.ModelColumn(Of String, String)("AKTIONUIDIDBER_VALUE1", t_AKTIONUIDIDBER.VALUE1Column)
      Columns.Add(_AKTIONUIDIDBER_VALUE1Column)

    End Sub

    ''' <summary>
    ''' Read-only accessors for the columns built in CreateColumns. The row view reaches its columns
    ''' through these properties, so the property names must stay in step with the ones used there.
    ''' </summary>
    Public ReadOnly Property BV_AKTIONDTIDBER_IDColumn As Generic.ModelColumn(Of String, String)
      Get
        Return _BV_AKTIONDTIDBER_IDColumn
      End Get
    End Property
    Public ReadOnly Property BV_AKTIONDTIDBER_IDFICColumn As Generic.ModelColumn(Of String, String)
      Get
        Return _BV_AKTIONDTIDBER_IDFICColumn
      End Get
    End Property
    Public ReadOnly Property BV_AKTIONDTIDBER_IDQMODEColumn As Generic.ModelColumn(Of String, String)
      Get
        Return _BV_AKTIONDTIDBER_IDQMODEColumn
      End Get
    End Property
    Public ReadOnly Property BV_AKTIONDTIDBER_IDINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
      Get
        Return _BV_AKTIONDTIDBER_IDINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property BV_AKTIONDTIDBER_IDDBColumn As Generic.ModelColumn(Of String, String)
      Get
        Return _BV_AKTIONDTIDBER_IDDBColumn
      End Get
    End Property
    Public ReadOnly Property AKTIONDTIDBER_VALUEColumn As Generic.ModelColumn(Of String, String)
      Get
        Return _AKTIONDTIDBER_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property AKTIONDTIDBER_VALUEFICColumn As Generic.ModelColumn(Of String, String)
      Get
        Return _AKTIONDTIDBER_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property AKTIONDTIDBER_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
      Get
        Return _AKTIONDTIDBER_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property AKTIONDTIDBER_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
      Get
        Return _AKTIONDTIDBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property AKTIONDTIDBER_VALUEDBColumn As Generic.ModelColumn(Of String, String)
      Get
        Return _AKTIONDTIDBER_VALUEDBColumn
      End Get
    End Property
    Public ReadOnly Property AKTIONUIDIDBER_VALUEColumn As Generic.ModelColumn(Of String, String)
      Get
        Return _AKTIONUIDIDBER_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property AKTIONUIDIDBER_VALUEFICColumn As Generic.ModelColumn(Of String, String)
      Get
        Return _AKTIONUIDIDBER_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property AKTIONUIDIDBER_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
      Get
        Return _AKTIONUIDIDBER_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property AKTIONUIDIDBER_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
      Get
        Return _AKTIONUIDIDBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property AKTIONUIDIDBER_VALUEDBColumn As Generic.ModelColumn(Of String, String)
      Get
        Return _AKTIONUIDIDBER_VALUEDBColumn
      End Get
    End Property
    Public ReadOnly Property AKTIONUIDIDBER_VALUE1Column As Generic.ModelColumn(Of String, String)
      Get
        Return _AKTIONUIDIDBER_VALUE1Column
      End Get
    End Property

    ''' <summary>
    ''' The base view calls this to wrap a row of the inner table. CType assumes the inner row is a
    ''' BV_AKTIONDTIDBERRow, and a row of any other reference type raises InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New BV_AKTIONDTIDBERRowView(Me, CType(innerRow, BV_AKTIONDTIDBERTable.BV_AKTIONDTIDBERRow))
    End Function

    ''' <summary>
    ''' Must name the same class that NewRow creates, so code that inspects RowType sees the type it
    ''' will actually receive.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(BV_AKTIONDTIDBERRowView)
      End Get
    End Property

    ''' <summary>
    ''' Main table of the view. One row here can own linked rows in each of the two child tables.
    ''' </summary>
    Public Class BV_AKTIONDTIDBERTable
      Inherits Specialized.ModelTable

      ''' <summary>
      ''' PKEY is the primary key and the column the child relations point from, and InitRow fills
      ''' it from the row identifier. IDX is an Integer column whose given default is 0.
      ''' </summary>
      Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("REFPKEY")
      Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer) = New Generic.ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly IDColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("ID")
      Public ReadOnly IDFICColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("IDFIC")
      Public ReadOnly IDQMODEColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("IDQMODE")
      Public ReadOnly IDINFOCONDPARAMColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
      Public ReadOnly IDDBColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("IDDB")

      ''' <summary>
      ''' Parameterless form used by Clone. It adds the columns and calls InitClass but builds no
      ''' child tables and no relations.
      ''' </summary>
      Protected Sub New()
        MyBase.New("BV_AKTIONDTIDBER")

        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Full form for a table under a TAXATable. It runs in this order: columns, child tables,
      ''' relations, then InitClass.
      ''' </summary>
      Public Sub New(ByVal parentTable As TAXAView.TAXATable)
        MyBase.New("BV_AKTIONDTIDBER", parentTable)

        AddColumns()
        ' The child tables must exist before the CreateRelation calls, because Me.Column finds the
        ' AKTIONDTIDBER and AKTIONUIDIDBER tables by name.
        CreateChildTables()

        '* Relations
        CreateRelation("BV_AKTIONDTIDBER_AKTIONDTIDBER", Columns.Column("PKEY"), Me.Column("AKTIONDTIDBER", "REFPKEY"), True)

        ' Same shape as the relation above: this table's PKEY goes to REFPKEY of the
        ' AKTIONUIDIDBER child. The row accessors AKTIONDTIDBER_Row and AKTIONUIDIDBER_Row match
        ' rows on the same column pair.
        CreateRelation("BV_AKTIONDTIDBER_AKTIONUIDIDBER", Columns.Column("PKEY"), Me.Column("AKTIONUIDIDBER", "REFPKEY"), True)

        ' InitClass comes last in both constructors, after columns, child tables and relations are
        ' in place.
        InitClass()
      End Sub

      ''' <summary>
      ''' The clone starts from the parameterless constructor and leaves the copying to InitClone.
      ''' The clone's own construction therefore runs neither CreateChildTables nor CreateRelation.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New BV_AKTIONDTIDBERTable())
      End Function

      ''' <summary>
      ''' Registers the column objects declared above in the table's Columns collection, in
      ''' declaration order. Both constructors call it before anything else.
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
      ''' Overridable, so a derived table can change which child tables are built. Each child
      ''' constructor receives this table as its parent, and the relations then find the children by
      ''' name.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim tt1 As AKTIONDTIDBERTable = New AKTIONDTIDBERTable(Me)
        Dim tt2 As AKTIONUIDIDBERTable = New AKTIONUIDIDBERTable(Me)
      End Sub

      ''' <summary>
      ''' Picks a view constructor by the runtime type of parentRow, testing in order and stopping
      ''' at the first match; any other row type falls back to the base implementation. For example,
      ''' Nothing gives a view over the whole table and ignores parentRelation. A TAXARowView parent
      ''' gives a view built from that row view and parentRelation.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
        If parentRow Is Nothing Then
          Return New BV_AKTIONDTIDBERView(Me)
        ElseIf TypeOf (parentRow) Is TAXAView.TAXARowView Then
          Return New BV_AKTIONDTIDBERView(CType(parentRow, TAXAView.TAXARowView), parentRelation)
        ElseIf TypeOf (parentRow) Is TAXAView.TAXATable.TAXARow Then
          Return New BV_AKTIONDTIDBERView(CType(parentRow, TAXAView.TAXATable.TAXARow), parentRelation)
        ElseIf TypeOf (parentRow) Is BV_AKTIONDTIDBERRowView Then
          Return New BV_AKTIONDTIDBERView(CType(parentRow, BV_AKTIONDTIDBERRowView), parentRelation)
        ElseIf TypeOf (parentRow) Is BV_AKTIONDTIDBERTable.BV_AKTIONDTIDBERRow Then
          Return New BV_AKTIONDTIDBERView(CType(parentRow, BV_AKTIONDTIDBERTable.BV_AKTIONDTIDBERRow), parentRelation)
        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      ''' <summary>
      ''' Sets the primary key of a new row to its RowIdentifier, so the row has a key before it is
      ''' added. The child row accessors later overwrite the PKEY of new child rows with a GUID
      ''' string.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function
      ''' <summary>
      ''' Only builds and initialises the row. The caller still has to add it to the table, as the
      ''' child accessors do with AddRow.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New BV_AKTIONDTIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(BV_AKTIONDTIDBERRow)
        End Get
      End Property

      ''' <summary>
      ''' This main table reports ViewTable, while both child tables in this file report
      ''' LinkExtTable.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.ViewTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row of the main table. Each property reads or writes through the column objects of
      ''' the owning table, which it reaches by casting _container to BV_AKTIONDTIDBERTable.
      ''' </summary>
      Public Class BV_AKTIONDTIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As BV_AKTIONDTIDBERTable)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' Child rows store this value in their REFPKEY. The child accessors look children up under
        ''' the current PKEY, so after PKEY changes they search, and if needed create, under the new
        ''' value.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return Me.Get(CType(_container, BV_AKTIONDTIDBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, BV_AKTIONDTIDBERTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY As String
          Get
            Return Me.Get(CType(_container, BV_AKTIONDTIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, BV_AKTIONDTIDBERTable).REFPKEYColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Integer-typed, unlike the other columns, with a default of 0 set on the column.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return Me.Get(CType(_container, BV_AKTIONDTIDBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(CType(_container, BV_AKTIONDTIDBERTable).IDXColumn, value)
          End Set
        End Property
        Public Property ID As String
          Get
            Return Me.Get(CType(_container, BV_AKTIONDTIDBERTable).IDColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, BV_AKTIONDTIDBERTable).IDColumn, value)
          End Set
        End Property
        Public Property IDFIC As String
          Get
            Return Me.Get(CType(_container, BV_AKTIONDTIDBERTable).IDFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, BV_AKTIONDTIDBERTable).IDFICColumn, value)
          End Set
        End Property
        Public Property IDQMODE As String
          Get
            Return Me.Get(CType(_container, BV_AKTIONDTIDBERTable).IDQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, BV_AKTIONDTIDBERTable).IDQMODEColumn, value)
          End Set
        End Property
        Public Property IDINFOCONDPARAM As String
          Get
            Return Me.Get(CType(_container, BV_AKTIONDTIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, BV_AKTIONDTIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property IDDB As String
          Get
            Return Me.Get(CType(_container, BV_AKTIONDTIDBERTable).IDDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, BV_AKTIONDTIDBERTable).IDDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Returns the AKTIONDTIDBER child whose REFPKEY equals this row's PKEY, using the child
        ''' table's index on REFPKEY. When several rows match, the first in the returned collection
        ''' wins. When none match, a new child is created, keyed, linked and added, so even reading
        ''' this property can add a row to the child table.
        ''' </summary>
        Public ReadOnly Property AKTIONDTIDBER_Row As AKTIONDTIDBERTable.AKTIONDTIDBERRow
          Get
            ' Reaches the child table by name through the base row. The cast assumes the object
            ' found is an AKTIONDTIDBERTable.
            Dim t As AKTIONDTIDBERTable = CType(MyBase.GetSafeChildTableProperties("AKTIONDTIDBER"), AKTIONDTIDBERTable)
            Dim list As Collections.ModelRowCollection = t.IndexContainer.GetIndex(New ModelColumn() {t.REFPKEYColumn}).Rows(Me.PKEY)
            If list.Count <> 0 Then
              Return CType(list(0), AKTIONDTIDBERTable.AKTIONDTIDBERRow)
            Else
              Dim result As AKTIONDTIDBERTable.AKTIONDTIDBERRow = CType(t.NewRow, AKTIONDTIDBERTable.AKTIONDTIDBERRow)
              ' Gives the new child a GUID in N format, 32 hexadecimal digits with no hyphens, as
              ' its own key, replacing the row identifier InitRow set. REFPKEY is filled before
              ' AddRow, so the row enters the table already linked to this row.
              result.PKEY = Guid.NewGuid.ToString("N")
              result.REFPKEY = Me.PKEY
              t.AddRow(result)
              Return result
            End If
          End Get
        End Property

        ''' <summary>
        ''' AKTIONDT is the stored value of the linked AKTIONDTIDBER row, kept in its VALUEDB.
        ''' Reading it on a row with no child creates that child first, and its VALUEDB is whatever
        ''' the new row holds.
        ''' </summary>
        Public Property AKTIONDT As String
          Get
            Return Me.AKTIONDTIDBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            ' The setter writes only when the comparer from CommonFunctions.Compare.String reports
            ' the old and new strings as different, and it then sets VALUE to the same string as
            ' VALUEDB. For example, with VALUEDB "A", setting "B" makes both VALUEDB and VALUE
            ' "B", and AKTIONDT_DESC then returns "B". Setting "B" again writes nothing.
            With Me.AKTIONDTIDBER_Row
              Dim aVal = ObroFen.Common.CommonFunctions.Compare.String
              If Not aVal.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' The description half of the pair, read from VALUE of the linked row. Like AKTIONDT,
        ''' reading it creates the child row when none exists.
        ''' </summary>
        Public ReadOnly Property AKTIONDT_DESC As String
          Get
            Return Me.AKTIONDTIDBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same find-or-create logic as AKTIONDTIDBER_Row, against the AKTIONUIDIDBER child table
        ''' and its REFPKEY index.
        ''' </summary>
        Public ReadOnly Property AKTIONUIDIDBER_Row As AKTIONUIDIDBERTable.AKTIONUIDIDBERRow
          Get
            Dim t As AKTIONUIDIDBERTable = CType(MyBase.GetSafeChildTableProperties("AKTIONUIDIDBER"), AKTIONUIDIDBERTable)
            Dim list As Collections.ModelRowCollection = t.IndexContainer.GetIndex(New ModelColumn() {t.REFPKEYColumn}).Rows(Me.PKEY)
            If list.Count <> 0 Then
              Return CType(list(0), AKTIONUIDIDBERTable.AKTIONUIDIDBERRow)
            Else
              Dim result As AKTIONUIDIDBERTable.AKTIONUIDIDBERRow = CType(t.NewRow, AKTIONUIDIDBERTable.AKTIONUIDIDBERRow)
              ' New child key as above: an N-format GUID, then REFPKEY set to this row's PKEY
              ' before the row is added.
              result.PKEY = Guid.NewGuid.ToString("N")
              result.REFPKEY = Me.PKEY
              t.AddRow(result)
              Return result
            End If
          End Get
        End Property


        ''' <summary>
        ''' Works like AKTIONDT but against the AKTIONUIDIDBER row, with one extra step when the
        ''' value changes.
        ''' </summary>
        Public Property AKTIONUID As String
          Get
            Return Me.AKTIONUIDIDBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With Me.AKTIONUIDIDBER_Row
              Dim aVal = ObroFen.Common.CommonFunctions.Compare.String
              If Not aVal.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
                ' On a real change VALUE1 is cleared as well. For example, with VALUEDB "A" and
                ' VALUE1 "x", setting "B" makes VALUEDB and VALUE "B" and VALUE1 Nothing. Setting
                ' "B" again leaves VALUE1 as it is.
                .VALUE1 = Nothing
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' VALUE of the linked AKTIONUIDIDBER row, which the AKTIONUID setter keeps equal to
        ''' VALUEDB after each change it makes.
        ''' </summary>
        Public ReadOnly Property AKTIONUID_DESC As String
          Get
            Return Me.AKTIONUIDIDBER_Row.VALUE
          End Get
        End Property


      End Class

    End Class

    ''' <summary>
    ''' Child table whose rows point to a main-table row through REFPKEY. The main row's accessor
    ''' uses only the first match for a given PKEY.
    ''' </summary>
    Public Class AKTIONDTIDBERTable
      Inherits Specialized.ModelTable

      ''' <summary>
      ''' The same key layout as the main table: PKEY as primary key and REFPKEY as the link to the
      ''' parent row's PKEY.
      ''' </summary>
      Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("REFPKEY")
      Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer) = New Generic.ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUEDB")

      ''' <summary>
      ''' Parameterless form used by Clone. It has no parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("AKTIONDTIDBER")

        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Built by BV_AKTIONDTIDBERTable.CreateChildTables with that table as parent. The relation
      ''' to it is created by the parent, not here.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_AKTIONDTIDBERTable)
        MyBase.New("AKTIONDTIDBER", parentTable)

        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Clones start from the parameterless constructor, and InitClone fills in the rest.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New AKTIONDTIDBERTable())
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
      ''' Sets the primary key to the row identifier. The parent's accessor replaces it with a GUID
      ''' when it creates the row.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New AKTIONDTIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(AKTIONDTIDBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Marks this as a linked extension table, as opposed to the parent's ViewTable.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.LinkExtTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row of AKTIONDTIDBER. Its properties reach their columns by casting _container to
      ''' AKTIONDTIDBERTable.
      ''' </summary>
      Public Class AKTIONDTIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As AKTIONDTIDBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return Me.Get(CType(_container, AKTIONDTIDBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, AKTIONDTIDBERTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY As String
          Get
            Return Me.Get(CType(_container, AKTIONDTIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, AKTIONDTIDBERTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX As Integer
          Get
            Return Me.Get(CType(_container, AKTIONDTIDBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(CType(_container, AKTIONDTIDBERTable).IDXColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Description value. The parent row's AKTIONDT setter writes it together with VALUEDB, and
        ''' AKTIONDT_DESC reads it back.
        ''' </summary>
        Public Property VALUE As String
          Get
            Return Me.Get(CType(_container, AKTIONDTIDBERTable).VALUEColumn)
          End Get
          Set(ByVal newValue As String)
            Me.Set(CType(_container, AKTIONDTIDBERTable).VALUEColumn, newValue)
          End Set
        End Property
        Public Property VALUEFIC As String
          Get
            Return Me.Get(CType(_container, AKTIONDTIDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, AKTIONDTIDBERTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE As String
          Get
            Return Me.Get(CType(_container, AKTIONDTIDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, AKTIONDTIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(CType(_container, AKTIONDTIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, AKTIONDTIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Stored value that the parent row's AKTIONDT reads and compares against before writing.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return Me.Get(CType(_container, AKTIONDTIDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, AKTIONDTIDBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

    ''' <summary>
    ''' Second child table, with the same layout as AKTIONDTIDBERTable plus a VALUE1 column. It is
    ''' also linked to the parent through REFPKEY.
    ''' </summary>
    Public Class AKTIONUIDIDBERTable
      Inherits Specialized.ModelTable

      Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("REFPKEY")
      Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer) = New Generic.ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUEDB")
      ''' <summary>
      ''' Extra column of this child only. The parent row's AKTIONUID setter sets it to Nothing
      ''' whenever VALUEDB changes.
      ''' </summary>
      Public ReadOnly VALUE1Column As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUE1")

      Protected Sub New()
        MyBase.New("AKTIONUIDIDBER")

        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Built by the parent's CreateChildTables. The parent creates the relation from its PKEY to
      ''' this table's REFPKEY.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_AKTIONDTIDBERTable)
        MyBase.New("AKTIONUIDIDBER", parentTable)

        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New AKTIONUIDIDBERTable())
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
        Columns.Add(VALUE1Column)
      End Sub

      ''' <summary>
      ''' Sets the primary key to the row identifier, which the parent accessor then overwrites with
      ''' a GUID for rows it creates.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New AKTIONUIDIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(AKTIONUIDIDBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Reports LinkExtTable, like the other child table.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.LinkExtTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row of AKTIONUIDIDBER. Its properties reach their columns by casting _container to
      ''' AKTIONUIDIDBERTable.
      ''' </summary>
      Public Class AKTIONUIDIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As AKTIONUIDIDBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return Me.Get(CType(_container, AKTIONUIDIDBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, AKTIONUIDIDBERTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY As String
          Get
            Return Me.Get(CType(_container, AKTIONUIDIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, AKTIONUIDIDBERTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX As Integer
          Get
            Return Me.Get(CType(_container, AKTIONUIDIDBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(CType(_container, AKTIONUIDIDBERTable).IDXColumn, value)
          End Set
        End Property
        Public Property VALUE As String
          Get
            Return Me.Get(CType(_container, AKTIONUIDIDBERTable).VALUEColumn)
          End Get
          Set(ByVal newValue As String)
            Me.Set(CType(_container, AKTIONUIDIDBERTable).VALUEColumn, newValue)
          End Set
        End Property
        Public Property VALUEFIC As String
          Get
            Return Me.Get(CType(_container, AKTIONUIDIDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, AKTIONUIDIDBERTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE As String
          Get
            Return Me.Get(CType(_container, AKTIONUIDIDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, AKTIONUIDIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(CType(_container, AKTIONUIDIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, AKTIONUIDIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property VALUEDB As String
          Get
            Return Me.Get(CType(_container, AKTIONUIDIDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, AKTIONUIDIDBERTable).VALUEDBColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Cleared by the parent's AKTIONUID setter when the stored value changes, and written only
        ''' through this property otherwise.
        ''' </summary>
        Public Property VALUE1 As String
          Get
            Return Me.Get(CType(_container, AKTIONUIDIDBERTable).VALUE1Column)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, AKTIONUIDIDBERTable).VALUE1Column, value)
          End Set
        End Property

      End Class

    End Class

    Partial Public Class BV_AKTIONDTIDBERRowView
      Inherits ModelRowView

      ''' <summary>
      ''' The row view reads and writes the view's columns, found by casting _container to
      ''' BV_AKTIONDTIDBERView. The DisplayName labels drop the BV_AKTIONDTIDBER_ prefix for the
      ''' main-table columns; components that read System.ComponentModel attributes, such as
      ''' property grids, show the label instead of the property name.
      ''' </summary>
      <Global.System.ComponentModel.DisplayName("ID")>
      Public Property BV_AKTIONDTIDBER_ID As String
        Get
          Return Me.Get(CType(_container, BV_AKTIONDTIDBERView).BV_AKTIONDTIDBER_IDColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, BV_AKTIONDTIDBERView).BV_AKTIONDTIDBER_IDColumn, value)
        End Set
      End Property
      <Global.System.ComponentModel.DisplayName("IDFIC")>
      Public Property BV_AKTIONDTIDBER_IDFIC As String
        Get
          Return Me.Get(CType(_container, BV_AKTIONDTIDBERView).BV_AKTIONDTIDBER_IDFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, BV_AKTIONDTIDBERView).BV_AKTIONDTIDBER_IDFICColumn, value)
        End Set
      End Property
      <Global.System.ComponentModel.DisplayName("IDQMODE")>
      Public Property BV_AKTIONDTIDBER_IDQMODE As String
        Get
          Return Me.Get(CType(_container, BV_AKTIONDTIDBERView).BV_AKTIONDTIDBER_IDQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, BV_AKTIONDTIDBERView).BV_AKTIONDTIDBER_IDQMODEColumn, value)
        End Set
      End Property
      <Global.System.ComponentModel.DisplayName("IDINFOCONDPARAM")>
      Public Property BV_AKTIONDTIDBER_IDINFOCONDPARAM As String
        Get
          Return Me.Get(CType(_container, BV_AKTIONDTIDBERView).BV_AKTIONDTIDBER_IDINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, BV_AKTIONDTIDBERView).BV_AKTIONDTIDBER_IDINFOCONDPARAMColumn, value)
        End Set
      End Property
      <Global.System.ComponentModel.DisplayName("IDDB")>
      Public Property BV_AKTIONDTIDBER_IDDB As String
        Get
          Return Me.Get(CType(_container, BV_AKTIONDTIDBERView).BV_AKTIONDTIDBER_IDDBColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, BV_AKTIONDTIDBERView).BV_AKTIONDTIDBER_IDDBColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' The labels swap here: this VALUE column is shown as AKTIONDTIDBER_DESC, while VALUEDB
      ''' below is shown as plain AKTIONDTIDBER. The pairing matches AKTIONDT_DESC and AKTIONDT on
      ''' the main row.
      ''' </summary>
      <Global.System.ComponentModel.DisplayName("AKTIONDTIDBER_DESC")>
      Public Property AKTIONDTIDBER_VALUE As String
        Get
          Return Me.Get(CType(_container, BV_AKTIONDTIDBERView).AKTIONDTIDBER_VALUEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, BV_AKTIONDTIDBERView).AKTIONDTIDBER_VALUEColumn, value)
        End Set
      End Property
      <Global.System.ComponentModel.DisplayName("AKTIONDTIDBER_VALUEFIC")>
      Public Property AKTIONDTIDBER_VALUEFIC As String
        Get
          Return Me.Get(CType(_container, BV_AKTIONDTIDBERView).AKTIONDTIDBER_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, BV_AKTIONDTIDBERView).AKTIONDTIDBER_VALUEFICColumn, value)
        End Set
      End Property
      <Global.System.ComponentModel.DisplayName("AKTIONDTIDBER_VALUEQMODE")>
      Public Property AKTIONDTIDBER_VALUEQMODE As String
        Get
          Return Me.Get(CType(_container, BV_AKTIONDTIDBERView).AKTIONDTIDBER_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, BV_AKTIONDTIDBERView).AKTIONDTIDBER_VALUEQMODEColumn, value)
        End Set
      End Property
      <Global.System.ComponentModel.DisplayName("AKTIONDTIDBER_VALUEINFOCONDPARAM")>
      Public Property AKTIONDTIDBER_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(CType(_container, BV_AKTIONDTIDBERView).AKTIONDTIDBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, BV_AKTIONDTIDBERView).AKTIONDTIDBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' VALUEDB carries the bare table name as its label. Unlike the main row's AKTIONDT setter,
      ''' writing here sets only this column and leaves the VALUE column alone.
      ''' </summary>
      <Global.System.ComponentModel.DisplayName("AKTIONDTIDBER")>
      Public Property AKTIONDTIDBER_VALUEDB As String
        Get
          Return Me.Get(CType(_container, BV_AKTIONDTIDBERView).AKTIONDTIDBER_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, BV_AKTIONDTIDBERView).AKTIONDTIDBER_VALUEDBColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Description column of the second child, labelled AKTIONUIDIDBER_DESC, the same pattern as
      ''' AKTIONDTIDBER_VALUE.
      ''' </summary>
      <Global.System.ComponentModel.DisplayName("AKTIONUIDIDBER_DESC")>
      Public Property AKTIONUIDIDBER_VALUE As String
        Get
          Return Me.Get(CType(_container, BV_AKTIONDTIDBERView).AKTIONUIDIDBER_VALUEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, BV_AKTIONDTIDBERView).AKTIONUIDIDBER_VALUEColumn, value)
        End Set
      End Property
      <Global.System.ComponentModel.DisplayName("AKTIONUIDIDBER_VALUEFIC")>
      Public Property AKTIONUIDIDBER_VALUEFIC As String
        Get
          Return Me.Get(CType(_container, BV_AKTIONDTIDBERView).AKTIONUIDIDBER_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, BV_AKTIONDTIDBERView).AKTIONUIDIDBER_VALUEFICColumn, value)
        End Set
      End Property
      <Global.System.ComponentModel.DisplayName("AKTIONUIDIDBER_VALUEQMODE")>
      Public Property AKTIONUIDIDBER_VALUEQMODE As String
        Get
          Return Me.Get(CType(_container, BV_AKTIONDTIDBERView).AKTIONUIDIDBER_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, BV_AKTIONDTIDBERView).AKTIONUIDIDBER_VALUEQMODEColumn, value)
        End Set
      End Property
      <Global.System.ComponentModel.DisplayName("AKTIONUIDIDBER_VALUEINFOCONDPARAM")>
      Public Property AKTIONUIDIDBER_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(CType(_container, BV_AKTIONDTIDBERView).AKTIONUIDIDBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, BV_AKTIONDTIDBERView).AKTIONUIDIDBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Labelled with the bare table name. A write here does not clear AKTIONUIDIDBER_VALUE1,
      ''' unlike the main row's AKTIONUID setter.
      ''' </summary>
      <Global.System.ComponentModel.DisplayName("AKTIONUIDIDBER")>
      Public Property AKTIONUIDIDBER_VALUEDB As String
        Get
          Return Me.Get(CType(_container, BV_AKTIONDTIDBERView).AKTIONUIDIDBER_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, BV_AKTIONDTIDBERView).AKTIONUIDIDBER_VALUEDBColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' View column for VALUE1 of the second child, the only view column with no counterpart in
      ''' the first child.
      ''' </summary>
      <Global.System.ComponentModel.DisplayName("AKTIONUIDIDBER_VALUE1")>
      Public Property AKTIONUIDIDBER_VALUE1 As String
        Get
          Return Me.Get(CType(_container, BV_AKTIONDTIDBERView).AKTIONUIDIDBER_VALUE1Column)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, BV_AKTIONDTIDBERView).AKTIONUIDIDBER_VALUE1Column, value)
        End Set
      End Property

    End Class


  End Class

End Namespace
