' Defines the typed table, row and view classes for the FRMOST04 table, which sits below an FRMO
' parent and owns two child tables, FRMOST04ST01 and FRMOST04ST02. FRMOST04Table declares thirteen
' columns, builds its child tables, links their REFPKEY column to its own PKEY, and creates
' FRMOST04Row objects whose typed properties read and write those columns. FRMOST04View wraps the
' table as a master or slave view and exposes seven of its string columns through view columns,
' which FRMOST04RowView reads for each wrapped row. The table's CreateView picks the view
' constructor from the runtime type of the parent row, and both table constructors add columns
' first and call InitClass last.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen

Namespace BaseTypes.PS.FRMO
#Region "Views"


  ''' <summary>
  ''' View over FRMOST04Table that exposes only seven of its thirteen columns; PKEY, REFPKEY,
  ''' REFPKEYMAIN, IDX, USERDATZUIDBER and USERDATAENIDBER have no view column, so FRMOST04RowView
  ''' cannot reach them.
  ''' </summary>
  Public Class FRMOST04View
    Inherits Data.Specialized.ModelView

#Region "... fields..."

    ''' <summary>
    ''' These backing fields are assigned only in CreateColumns, so the read-only properties below
    ''' and every FRMOST04RowView property get Nothing until that override has run.
    ''' </summary>
    Protected _FRMOST04_OCTIMINEPASSWORDColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _FRMOST04_OCTIMINEUSERNAMEColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _FRMOST04_OPS3USERCONSUMERKEYColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _FRMOST04_OPS3USERCONSUMERSECRETKEYColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _FRMOST04_OPSDATEFORMATColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _FRMOST04_PATBASEPASSWORDColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _FRMOST04_PATBASEUSERIDColumn As Data.Generic.ModelColumn(Of String, String)


#End Region

#Region "... constructors..."

    ''' <summary>
    ''' Standard constructor
    ''' </summary>
    Public Sub New(ByVal mt As FRMOST04View.FRMOST04Table)

      ' Master constructor used by FRMOST04Table.CreateView when no parent row is given; every
      ' constructor passes the same view name "FRMO_FRMOST04".
      MyBase.New("FRMO_FRMOST04", mt)

    End Sub


    ''' <summary>
    ''' Sub table view (slave)
    ''' </summary>
    Public Sub New(ByVal parentRow As FRMOView.FRMORowView, ByVal relation As Data.ModelRelation)

      ' Slave view filtered by a row of the FRMO parent view through the given relation;
      ' CreateView routes FRMORowView parents here.
      MyBase.New("FRMO_FRMOST04", parentRow, relation)

    End Sub
    ''' <summary>
    ''' Sub table view (slave)
    ''' </summary>
    Public Sub New(ByVal parentRow As FRMOView.FRMOTable.FRMORow, ByVal relation As Data.ModelRelation)

      ' Same as the constructor above, but the parent is a plain FRMO table row rather than a row
      ' view.
      MyBase.New("FRMO_FRMOST04", parentRow, relation)

    End Sub
    ''' <summary>
    ''' Sub table view (slave)
    ''' </summary>
    Public Sub New(ByVal parentRow As FRMOST04View.FRMOST04RowView, ByVal relation As Data.ModelRelation)

      ' Accepts a row view of this same FRMOST04 type as parent, so a relation whose parent side
      ' is FRMOST04 can also build an FRMOST04 view.
      MyBase.New("FRMO_FRMOST04", parentRow, relation)

    End Sub
    ''' <summary>
    ''' Sub table view (slave)
    ''' </summary>
    Public Sub New(ByVal parentRow As FRMOST04View.FRMOST04Table.FRMOST04Row, ByVal relation As Data.ModelRelation)

      ' Plain-row counterpart of the constructor above; CreateView sends FRMOST04Row parents here.
      MyBase.New("FRMO_FRMOST04", parentRow, relation)

    End Sub
#End Region

#Region "... methods ..."

    ''' <summary>
    ''' Builds one view column for each exposed table column; each view column keeps the table
    ''' column it wraps, and the row view reads and writes through it.
    ''' </summary>
    Protected Overrides Sub CreateColumns()

      ' The table is looked up by its name "FRMOST04" and converted to FRMOST04Table, so the
      ' column fields below are only reachable when the registered table is of that type.
      Dim t As FRMOST04Table = Tables("FRMOST04")
      '-> bind view Columns to table columns
      _FRMOST04_OCTIMINEPASSWORDColumn = New Data.Generic.ModelColumn(Of String, String)("FRMOST04_OCTIMINEPASSWORD", t.OCTIMINEPASSWORDColumn)
      ' The order of these Columns.Add calls sets the view's column order, which is alphabetical
      ' here and differs from the table's own order in AddColumns.
      Columns.Add(_FRMOST04_OCTIMINEPASSWORDColumn)
      _FRMOST04_OCTIMINEUSERNAMEColumn = New Data.Generic.ModelColumn(Of String, String)("FRMOST04_OCTIMINEUSERNAME", t.OCTIMINEUSERNAMEColumn)
      Columns.Add(_FRMOST04_OCTIMINEUSERNAMEColumn)
      _FRMOST04_OPS3USERCONSUMERKEYColumn = New Data.Generic.ModelColumn(Of String, String)("FRMOST04_OPS3USERCONSUMERKEY", t.OPS3USERCONSUMERKEYColumn)
      Columns.Add(_FRMOST04_OPS3USERCONSUMERKEYColumn)
      _FRMOST04_OPS3USERCONSUMERSECRETKEYColumn = New Data.Generic.ModelColumn(Of String, String)("FRMOST04_OPS3USERCONSUMERSECRETKEY", t.OPS3USERCONSUMERSECRETKEYColumn)
      Columns.Add(_FRMOST04_OPS3USERCONSUMERSECRETKEYColumn)
      _FRMOST04_OPSDATEFORMATColumn = New Data.Generic.ModelColumn(Of String, String)("FRMOST04_OPSDATEFORMAT", t.OPSDATEFORMATColumn)
      Columns.Add(_FRMOST04_OPSDATEFORMATColumn)
      _FRMOST04_PATBASEPASSWORDColumn = New Data.Generic.ModelColumn(Of String, String)("FRMOST04_PATBASEPASSWORD", t.PATBASEPASSWORDColumn)
      Columns.Add(_FRMOST04_PATBASEPASSWORDColumn)
      _FRMOST04_PATBASEUSERIDColumn = New Data.Generic.ModelColumn(Of String, String)("FRMOST04_PATBASEUSERID", t.PATBASEUSERIDColumn)
      Columns.Add(_FRMOST04_PATBASEUSERIDColumn)

    End Sub

#End Region

#Region "... Properties"

    ''' <summary>
    ''' These read-only properties hand out the view columns to FRMOST04RowView, which casts its
    ''' container to FRMOST04View to reach them.
    ''' </summary>
    Public ReadOnly Property FRMOST04_OCTIMINEPASSWORDColumn() As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _FRMOST04_OCTIMINEPASSWORDColumn
      End Get
    End Property
    Public ReadOnly Property FRMOST04_OCTIMINEUSERNAMEColumn() As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _FRMOST04_OCTIMINEUSERNAMEColumn
      End Get
    End Property
    Public ReadOnly Property FRMOST04_OPS3USERCONSUMERKEYColumn() As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _FRMOST04_OPS3USERCONSUMERKEYColumn
      End Get
    End Property
    Public ReadOnly Property FRMOST04_OPS3USERCONSUMERSECRETKEYColumn() As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _FRMOST04_OPS3USERCONSUMERSECRETKEYColumn
      End Get
    End Property
    Public ReadOnly Property FRMOST04_OPSDATEFORMATColumn() As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _FRMOST04_OPSDATEFORMATColumn
      End Get
    End Property
    Public ReadOnly Property FRMOST04_PATBASEPASSWORDColumn() As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _FRMOST04_PATBASEPASSWORDColumn
      End Get
    End Property
    Public ReadOnly Property FRMOST04_PATBASEUSERIDColumn() As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _FRMOST04_PATBASEUSERIDColumn
      End Get
    End Property

#End Region

#Region "... view row class..."

    ''' <summary>
    ''' Wraps each inner row in an FRMOST04RowView, so the typed properties of that class work on
    ''' every row the view produces.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
      Return New FRMOST04RowView(Me, innerRow)
    End Function
    ''' <summary>
    ''' Must name the same type that NewRow creates, so callers that check RowType see the class
    ''' they actually get.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(FRMOST04RowView)
      End Get
    End Property

#End Region


    ''' <summary>
    ''' Typed table whose constructors define the columns, the child tables and the PKEY-to-REFPKEY
    ''' relations, and which produces FRMOST04Row objects.
    ''' </summary>
    Public Class FRMOST04Table
      Inherits Data.Specialized.ModelTable


      ''' <summary>
      ''' The column fields are ReadOnly and set only in the constructors, so each table instance
      ''' keeps the same column objects for its whole life.
      ''' </summary>
      Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly USERDATZUIDBERColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly OCTIMINEUSERNAMEColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly PATBASEUSERIDColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly USERDATAENIDBERColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly OCTIMINEPASSWORDColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly PATBASEPASSWORDColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly REFPKEYMAINColumn As Data.Generic.ModelColumn(Of String)
      ''' <summary>
      ''' IDX is the only Int32 column; every other column holds strings.
      ''' </summary>
      Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Int32)
      Public ReadOnly OPS3USERCONSUMERKEYColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly OPS3USERCONSUMERSECRETKEYColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly OPSDATEFORMATColumn As Data.Generic.ModelColumn(Of String)



#Region "... constructors..."

      ''' <summary>
      ''' Protected constructor used by Clone; unlike the public one it builds no child tables and
      ''' no relations, and only adds the columns and calls InitClass.
      ''' </summary>
      Protected Sub New()

        MyBase.New("FRMOST04")

        PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY")
        ' Marks PKEY as the key column before AddColumns runs; InitRow later fills this key for
        ' each new row.
        PKEYColumn.IsPKey = True
        USERDATZUIDBERColumn = New Data.Generic.ModelColumn(Of String)("USERDATZUIDBER")
        OCTIMINEUSERNAMEColumn = New Data.Generic.ModelColumn(Of String)("OCTIMINEUSERNAME")
        PATBASEUSERIDColumn = New Data.Generic.ModelColumn(Of String)("PATBASEUSERID")
        USERDATAENIDBERColumn = New Data.Generic.ModelColumn(Of String)("USERDATAENIDBER")
        OCTIMINEPASSWORDColumn = New Data.Generic.ModelColumn(Of String)("OCTIMINEPASSWORD")
        PATBASEPASSWORDColumn = New Data.Generic.ModelColumn(Of String)("PATBASEPASSWORD")
        REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY")
        REFPKEYMAINColumn = New Data.Generic.ModelColumn(Of String)("REFPKEYMAIN")
        IDXColumn = New Data.Generic.ModelColumn(Of Int32)("IDX")
        OPS3USERCONSUMERKEYColumn = New Data.Generic.ModelColumn(Of String)("OPS3USERCONSUMERKEY")
        OPS3USERCONSUMERSECRETKEYColumn = New Data.Generic.ModelColumn(Of String)("OPS3USERCONSUMERSECRETKEY")
        OPSDATEFORMATColumn = New Data.Generic.ModelColumn(Of String)("OPSDATEFORMAT")


        ' Columns are added only after every field is created, because AddColumns reads all
        ' thirteen fields.
        AddColumns()


        InitClass()

      End Sub
      ''' <summary>
      ''' Public constructor for a table that hangs below an FRMO table; it runs the same column
      ''' setup, then builds the children and the relations between them.
      ''' </summary>
      Public Sub New(ByVal parentTable As FRMOView.FRMOTable)

        MyBase.New("FRMOST04", parentTable)

        PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY")
        PKEYColumn.IsPKey = True
        USERDATZUIDBERColumn = New Data.Generic.ModelColumn(Of String)("USERDATZUIDBER")
        OCTIMINEUSERNAMEColumn = New Data.Generic.ModelColumn(Of String)("OCTIMINEUSERNAME")
        PATBASEUSERIDColumn = New Data.Generic.ModelColumn(Of String)("PATBASEUSERID")
        USERDATAENIDBERColumn = New Data.Generic.ModelColumn(Of String)("USERDATAENIDBER")
        OCTIMINEPASSWORDColumn = New Data.Generic.ModelColumn(Of String)("OCTIMINEPASSWORD")
        PATBASEPASSWORDColumn = New Data.Generic.ModelColumn(Of String)("PATBASEPASSWORD")
        REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY")
        REFPKEYMAINColumn = New Data.Generic.ModelColumn(Of String)("REFPKEYMAIN")
        IDXColumn = New Data.Generic.ModelColumn(Of Int32)("IDX")
        OPS3USERCONSUMERKEYColumn = New Data.Generic.ModelColumn(Of String)("OPS3USERCONSUMERKEY")
        OPS3USERCONSUMERSECRETKEYColumn = New Data.Generic.ModelColumn(Of String)("OPS3USERCONSUMERSECRETKEY")
        OPSDATEFORMATColumn = New Data.Generic.ModelColumn(Of String)("OPSDATEFORMAT")

        AddColumns()

        ' Child tables must exist before the relations below, because CreateRelation finds the
        ' child REFPKEY columns by child table name.
        CreateChildTables()


        '-> relations 
        CreateRelation("FRMOST04_FRMOST04ST02", Columns.Column("PKEY"), Column("FRMOST04ST02", "REFPKEY"), True)
        ' Each relation joins this table's PKEY to the child's REFPKEY; the row properties
        ' FRMOST04ST01_Row and FRMOST04ST02_Row look up children by that same REFPKEY value.
        CreateRelation("FRMOST04_FRMOST04ST01", Columns.Column("PKEY"), Column("FRMOST04ST01", "REFPKEY"), True)

        InitClass()

      End Sub
      ''' <summary>
      ''' The clone is built with the protected constructor, so it gets the columns but not the
      ''' child tables or relations that the public constructor adds.
      ''' </summary>
      Public Overrides Function Clone() As Data.ModelTable
        Return InitClone(New FRMOST04Table)
      End Function

      ''' <summary>
      ''' The order here sets the table's column order; a new column field has to be added here as
      ''' well as created in both constructors.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(USERDATZUIDBERColumn)
        Columns.Add(OCTIMINEUSERNAMEColumn)
        Columns.Add(PATBASEUSERIDColumn)
        Columns.Add(USERDATAENIDBERColumn)
        Columns.Add(OCTIMINEPASSWORDColumn)
        Columns.Add(PATBASEPASSWORDColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(REFPKEYMAINColumn)
        Columns.Add(IDXColumn)
        Columns.Add(OPS3USERCONSUMERKEYColumn)
        Columns.Add(OPS3USERCONSUMERSECRETKEYColumn)
        Columns.Add(OPSDATEFORMATColumn)
      End Sub
      ''' <summary>
      ''' Overridable so a derived table can build other child tables; each child is constructed
      ''' with this table as its parent.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()

        Dim childT As Data.Specialized.ModelTable

        childT = New FRMOST04ST02View.FRMOST04ST02Table(Me)
        ' The local variable is overwritten and never read afterwards; only the construction of
        ' each child table with Me as argument matters.
        childT = New FRMOST04ST01View.FRMOST04ST01Table(Me)
      End Sub

#End Region

      ''' <summary>
      ''' Chooses a view constructor from the runtime type of parentRow: Nothing gives a master
      ''' view, and the two FRMO types and the two FRMOST04 types each give a slave view through
      ''' parentRelation.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As Data.ModelView
        If parentRow Is Nothing Then
          Return New FRMOST04View(Me)
        ElseIf TypeOf parentRow Is FRMOView.FRMORowView Then
          Return New FRMOST04View(CType(parentRow, FRMOView.FRMORowView), parentRelation)
        ElseIf TypeOf parentRow Is FRMOView.FRMOTable.FRMORow Then
          Return New FRMOST04View(CType(parentRow, FRMOView.FRMOTable.FRMORow), parentRelation)
        ElseIf TypeOf parentRow Is FRMOST04View.FRMOST04RowView Then
          Return New FRMOST04View(CType(parentRow, FRMOST04View.FRMOST04RowView), parentRelation)
        ElseIf TypeOf parentRow Is FRMOST04View.FRMOST04Table.FRMOST04Row Then
          Return New FRMOST04View(CType(parentRow, FRMOST04View.FRMOST04Table.FRMOST04Row), parentRelation)
        End If
        ' Any other parent row type falls through to the base class, which decides how to build
        ' the view.
        Return MyBase.CreateView(parentRelation, parentRow)

      End Function
      Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
        ' A new row gets its own RowIdentifier as key, so it has a PKEY before any caller sets
        ' one; child rows can reference it at once.
        result.Item(PrimaryKeyColumn) = result.RowIdentifier     'default self referencing PKEY
        Return result
      End Function
      Public Overrides Function NewRow() As Data.ModelRowBase
        ' Every new row passes through InitRow, so rows made here always start with a key.
        Return InitRow(New FRMOST04Row(Me))
      End Function
      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(FRMOST04Row)
        End Get
      End Property
      Public Overrides ReadOnly Property TableKind() As enumTableKind
        Get
          Return enumTableKind.Standard
        End Get
      End Property

      ''' <summary>
      ''' Typed row whose properties cast the container to FRMOST04Table to reach the column fields;
      ''' a row held by any other table type would fail that cast.
      ''' </summary>
      Public Class FRMOST04Row
        Inherits Data.ModelRow
        Public Sub New(ByVal table As FRMOST04Table)
          MyBase.New(table)
        End Sub
        Public Property PKEY() As String
          Get
            ' Get and Set go through the base row methods with the column object, not a column
            ' name, so renaming a column string does not affect this lookup.
            Return Me.Get(CType(_container, FRMOST04Table).PKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(_container, FRMOST04Table).PKEYColumn, Value)
          End Set
        End Property
        Public Property USERDATZUIDBER() As String
          Get
            Return Me.Get(CType(_container, FRMOST04Table).USERDATZUIDBERColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(_container, FRMOST04Table).USERDATZUIDBERColumn, Value)
          End Set
        End Property
        Public Property OCTIMINEUSERNAME() As String
          Get
            Return Me.Get(CType(_container, FRMOST04Table).OCTIMINEUSERNAMEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(_container, FRMOST04Table).OCTIMINEUSERNAMEColumn, Value)
          End Set
        End Property
        Public Property PATBASEUSERID() As String
          Get
            Return Me.Get(CType(_container, FRMOST04Table).PATBASEUSERIDColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(_container, FRMOST04Table).PATBASEUSERIDColumn, Value)
          End Set
        End Property
        Public Property USERDATAENIDBER() As String
          Get
            Return Me.Get(CType(_container, FRMOST04Table).USERDATAENIDBERColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(_container, FRMOST04Table).USERDATAENIDBERColumn, Value)
          End Set
        End Property
        Public Property OCTIMINEPASSWORD() As String
          Get
            Return Me.Get(CType(_container, FRMOST04Table).OCTIMINEPASSWORDColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(_container, FRMOST04Table).OCTIMINEPASSWORDColumn, Value)
          End Set
        End Property
        Public Property PATBASEPASSWORD() As String
          Get
            Return Me.Get(CType(_container, FRMOST04Table).PATBASEPASSWORDColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(_container, FRMOST04Table).PATBASEPASSWORDColumn, Value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            Return Me.Get(CType(_container, FRMOST04Table).REFPKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(_container, FRMOST04Table).REFPKEYColumn, Value)
          End Set
        End Property
        Public Property REFPKEYMAIN() As String
          Get
            Return Me.Get(CType(_container, FRMOST04Table).REFPKEYMAINColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(_container, FRMOST04Table).REFPKEYMAINColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Typed as Int32 to match IDXColumn; the base Get result is converted to that type on
        ''' return.
        ''' </summary>
        Public Property IDX() As Int32
          Get
            Return Me.Get(CType(_container, FRMOST04Table).IDXColumn)
          End Get
          Set(ByVal Value As Int32)
            Me.Set(CType(_container, FRMOST04Table).IDXColumn, Value)
          End Set
        End Property
        Public Property OPS3USERCONSUMERKEY() As String
          Get
            Return Me.Get(CType(_container, FRMOST04Table).OPS3USERCONSUMERKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(_container, FRMOST04Table).OPS3USERCONSUMERKEYColumn, Value)
          End Set
        End Property
        Public Property OPS3USERCONSUMERSECRETKEY() As String
          Get
            Return Me.Get(CType(_container, FRMOST04Table).OPS3USERCONSUMERSECRETKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(_container, FRMOST04Table).OPS3USERCONSUMERSECRETKEYColumn, Value)
          End Set
        End Property
        Public Property OPSDATEFORMAT() As String
          Get
            Return Me.Get(CType(_container, FRMOST04Table).OPSDATEFORMATColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(_container, FRMOST04Table).OPSDATEFORMATColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' Default property that returns the child FRMOST04ST02 row at position rowIndex among the
        ''' children whose REFPKEY equals this row's PKEY, optionally creating missing rows.
        ''' </summary>
        Default Public ReadOnly Property FRMOST04ST02_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As FRMOST04ST02View.FRMOST04ST02Table.FRMOST04ST02Row
          Get
            Dim t As FRMOST04ST02View.FRMOST04ST02Table = GetSafeChildTableProperties("FRMOST04ST02")

            ' Uses the child table's index on REFPKEY to get only the children of this row, keyed
            ' by the current PKEY value.
            Dim rows As Data.Collections.ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY)
            ' A present row is returned directly; with rowIndex 1 and three children, the second
            ' child comes back and nothing is created.
            If rows.Count > rowIndex Then
              Return rows(rowIndex)
            ElseIf ensureRow Then
              ' With ensureRow set, rows are appended until the index exists; for rowIndex 2 and
              ' no children, rows with IDX 0, 1 and 2 are added and the last one is returned
              ' through the property name. The loop rereads rows.Count each pass, so it ends only
              ' when added rows show up in that collection.
              Do
                FRMOST04ST02_Row = New FRMOST04ST02View.FRMOST04ST02Table.FRMOST04ST02Row(t)
                ' Format "N" gives the GUID as 32 hex digits without hyphens, so each created
                ' child gets its own key.
                FRMOST04ST02_Row.PKEY = System.Guid.NewGuid.ToString("N")
                FRMOST04ST02_Row.REFPKEY = PKEY
                ' IDX is the number of siblings before the add, so created rows are numbered in
                ' order starting from the existing count.
                FRMOST04ST02_Row.IDX = rows.Count
                t.AddRow(FRMOST04ST02_Row)
              Loop Until rows.Count > rowIndex
            Else
              ' Without ensureRow a missing position yields Nothing rather than an exception.
              Return Nothing
            End If

          End Get
        End Property
        ''' <summary>
        ''' All FRMOST04ST02 children of this row, taken from the same REFPKEY index as the default
        ''' property; it never creates rows and is empty when there are none.
        ''' </summary>
        Public ReadOnly Property FRMOST04ST02_Rows() As IEnumerable(Of FRMOST04ST02View.FRMOST04ST02Table.FRMOST04ST02Row)
          Get
            Dim t As FRMOST04ST02View.FRMOST04ST02Table = GetSafeChildTableProperties("FRMOST04ST02")
            Return t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of FRMOST04ST02View.FRMOST04ST02Table.FRMOST04ST02Row)()
          End Get
        End Property

        ''' <summary>
        ''' Same lookup and creation rules as FRMOST04ST02_Row, applied to the FRMOST04ST01 child
        ''' table; this one is not the default property.
        ''' </summary>
        Public ReadOnly Property FRMOST04ST01_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As FRMOST04ST01View.FRMOST04ST01Table.FRMOST04ST01Row
          Get
            Dim t As FRMOST04ST01View.FRMOST04ST01Table = GetSafeChildTableProperties("FRMOST04ST01")

            Dim rows As Data.Collections.ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY)
            If rows.Count > rowIndex Then
              Return rows(rowIndex)
            ElseIf ensureRow Then
              Do
                FRMOST04ST01_Row = New FRMOST04ST01View.FRMOST04ST01Table.FRMOST04ST01Row(t)
                FRMOST04ST01_Row.PKEY = System.Guid.NewGuid.ToString("N")
                FRMOST04ST01_Row.REFPKEY = PKEY
                FRMOST04ST01_Row.IDX = rows.Count
                t.AddRow(FRMOST04ST01_Row)
              Loop Until rows.Count > rowIndex
            Else
              Return Nothing
            End If

          End Get
        End Property
        ''' <summary>
        ''' Read-only enumeration of the FRMOST04ST01 children matching this row's PKEY; nothing is
        ''' created.
        ''' </summary>
        Public ReadOnly Property FRMOST04ST01_Rows() As IEnumerable(Of FRMOST04ST01View.FRMOST04ST01Table.FRMOST04ST01Row)
          Get
            Dim t As FRMOST04ST01View.FRMOST04ST01Table = GetSafeChildTableProperties("FRMOST04ST01")
            Return t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of FRMOST04ST01View.FRMOST04ST01Table.FRMOST04ST01Row)()
          End Get
        End Property

      End Class

    End Class


    Partial Public Class FRMOST04RowView
      Inherits Data.ModelRowView

      ''' <summary>
      ''' DisplayName from System.ComponentModel gives bound controls the column name without the
      ''' FRMOST04_ prefix of the property.
      ''' </summary>
      <DisplayName("OCTIMINEPASSWORD")> _
      Public Property FRMOST04_OCTIMINEPASSWORD() As String
        Get
          ' Reads through the view column of the containing FRMOST04View, which CreateColumns
          ' bound to the table column, so view and table rows share the value.
          Return Me.Get(CType(Me._container, FRMOST04View).FRMOST04_OCTIMINEPASSWORDColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, FRMOST04View).FRMOST04_OCTIMINEPASSWORDColumn, value)
        End Set
      End Property

      <DisplayName("OCTIMINEUSERNAME")> _
      Public Property FRMOST04_OCTIMINEUSERNAME() As String
        Get
          Return Me.Get(CType(Me._container, FRMOST04View).FRMOST04_OCTIMINEUSERNAMEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, FRMOST04View).FRMOST04_OCTIMINEUSERNAMEColumn, value)
        End Set
      End Property

      <DisplayName("OPS3USERCONSUMERKEY")> _
      Public Property FRMOST04_OPS3USERCONSUMERKEY() As String
        Get
          Return Me.Get(CType(Me._container, FRMOST04View).FRMOST04_OPS3USERCONSUMERKEYColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, FRMOST04View).FRMOST04_OPS3USERCONSUMERKEYColumn, value)
        End Set
      End Property

      <DisplayName("OPS3USERCONSUMERSECRETKEY")> _
      Public Property FRMOST04_OPS3USERCONSUMERSECRETKEY() As String
        Get
          Return Me.Get(CType(Me._container, FRMOST04View).FRMOST04_OPS3USERCONSUMERSECRETKEYColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, FRMOST04View).FRMOST04_OPS3USERCONSUMERSECRETKEYColumn, value)
        End Set
      End Property

      <DisplayName("OPSDATEFORMAT")> _
      Public Property FRMOST04_OPSDATEFORMAT() As String
        Get
          Return Me.Get(CType(Me._container, FRMOST04View).FRMOST04_OPSDATEFORMATColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, FRMOST04View).FRMOST04_OPSDATEFORMATColumn, value)
        End Set
      End Property

      <DisplayName("PATBASEPASSWORD")> _
      Public Property FRMOST04_PATBASEPASSWORD() As String
        Get
          Return Me.Get(CType(Me._container, FRMOST04View).FRMOST04_PATBASEPASSWORDColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, FRMOST04View).FRMOST04_PATBASEPASSWORDColumn, value)
        End Set
      End Property

      <DisplayName("PATBASEUSERID")> _
      Public Property FRMOST04_PATBASEUSERID() As String
        Get
          Return Me.Get(CType(Me._container, FRMOST04View).FRMOST04_PATBASEUSERIDColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, FRMOST04View).FRMOST04_PATBASEUSERIDColumn, value)
        End Set
      End Property


    End Class

  End Class

#End Region

End Namespace
