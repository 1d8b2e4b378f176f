' BIBLST05View presents a list table, BIBLST05, together with two child tables, ADRSFUNCTION and
' ADRSID, as one row shape with ten string columns. BIBLST05Table is built under a BIBLTable
' parent. Its constructor first creates both child tables and then relates its PKEY to each
' child's REFPKEY. Each BIBLST05Row reaches its child data through ADRSFUNCTION_Row and
' ADRSID_Row, which look up the child row whose REFPKEY equals the row's PKEY and create one when
' none exists. On the view side, CreateColumns fetches both child tables by name and maps each of
' their five value columns to a prefixed view column, which BIBLST05RowView then reads and writes.
Imports ObroFen.Data
Imports ObroFen.Interfaces
Imports ObroFen.Common.PatFunctions
Imports ObroFen.Data.Generic

Namespace BaseTypes.PI.BIBL
Partial Public Class BIBLST05View
   Inherits ObroFen.Data.Specialized.ModelView

  ''' <summary>
  ''' These ten view columns are assigned only in CreateColumns, five over ADRSFUNCTION and five
  ''' over ADRSID, so they are Nothing until that override has run.
  ''' </summary>
  Protected _ADRSFUNCTION_VALUEColumn As ModelColumn(Of String, String)
  Protected _ADRSFUNCTION_VALUEFICColumn As ModelColumn(Of String, String)
  Protected _ADRSFUNCTION_VALUEQMODEColumn As ModelColumn(Of String, String)
  Protected _ADRSFUNCTION_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
  Protected _ADRSFUNCTION_VALUEDBColumn As ModelColumn(Of String, String)
  Protected _ADRSID_VALUEColumn As ModelColumn(Of String, String)
  Protected _ADRSID_VALUEFICColumn As ModelColumn(Of String, String)
  Protected _ADRSID_VALUEQMODEColumn As ModelColumn(Of String, String)
  Protected _ADRSID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
  Protected _ADRSID_VALUEDBColumn As ModelColumn(Of String, String)

  ''' <summary>
  ''' Root view over the table itself, with no parent row; every constructor passes the same view
  ''' name "BIBL_BIBLST05", whatever the parent.
  ''' </summary>
  Public Sub New(mt As BIBLST05Table)
    MyBase.New("BIBL_BIBLST05", mt)
  End Sub

  ''' <summary>
  ''' This constructor and the three below serve views nested under a parent row;
  ''' BIBLST05Table.CreateView chooses among them by the runtime type of the parent row.
  ''' </summary>
  Public Sub New(parentRow As BIBLView.BIBLRowView, relation As ModelRelation)
    MyBase.New("BIBL_BIBLST05", parentRow, relation)
  End Sub

  Public Sub New(parentRow As BIBLView.BIBLTable.BIBLRow, relation As ModelRelation)
    MyBase.New("BIBL_BIBLST05", parentRow, relation)
  End Sub

  Public Sub New(parentRow As BIBLST05RowView, relation As ModelRelation)
    MyBase.New("BIBL_BIBLST05", parentRow, relation)
  End Sub

  Public Sub New(parentRow As BIBLST05Table.BIBLST05Row, relation As ModelRelation)
    MyBase.New("BIBL_BIBLST05", parentRow, relation)
  End Sub

  Protected Overrides Sub CreateColumns()
    ' The child tables are found by the keys "ADRSFUNCTION" and "ADRSID", matching the names their
    ' constructors pass to the base; DirectCast throws InvalidCastException if an entry is not of
    ' the expected table type.
    Dim functionTable As ADRSFUNCTIONTable = DirectCast(DirectCast(_tables, ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("ADRSFUNCTION"), ADRSFUNCTIONTable)
    Dim idTable As ADRSIDTable = DirectCast(DirectCast(_tables, ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("ADRSID"), ADRSIDTable)
    ' Each view column gets the child table's name as a prefix because both children have
    ' identically named columns (VALUE, VALUEFIC and so on); without the prefix the ten view
    ' columns would collide in pairs.
    _ADRSFUNCTION_VALUEColumn = New ModelColumn(Of String, String)("ADRSFUNCTION_VALUE", functionTable.VALUEColumn, Nothing, Nothing)
    ' The order of the Add calls fixes the view's column order, all five ADRSFUNCTION columns
    ' before the five ADRSID ones.
    MyBase.Columns.Add(_ADRSFUNCTION_VALUEColumn)
    _ADRSFUNCTION_VALUEFICColumn = New ModelColumn(Of String, String)("ADRSFUNCTION_VALUEFIC", functionTable.VALUEFICColumn, Nothing, Nothing)
    MyBase.Columns.Add(_ADRSFUNCTION_VALUEFICColumn)
    _ADRSFUNCTION_VALUEQMODEColumn = New ModelColumn(Of String, String)("ADRSFUNCTION_VALUEQMODE", functionTable.VALUEQMODEColumn, Nothing, Nothing)
    MyBase.Columns.Add(_ADRSFUNCTION_VALUEQMODEColumn)
    _ADRSFUNCTION_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ADRSFUNCTION_VALUEINFOCONDPARAM", functionTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
    MyBase.Columns.Add(_ADRSFUNCTION_VALUEINFOCONDPARAMColumn)
    _ADRSFUNCTION_VALUEDBColumn = New ModelColumn(Of String, String)("ADRSFUNCTION_VALUEDB", functionTable.VALUEDBColumn, Nothing, Nothing)
    MyBase.Columns.Add(_ADRSFUNCTION_VALUEDBColumn)
    ' The ADRSID block mirrors the ADRSFUNCTION block above column for column; a change to one
    ' usually needs the same change in the other.
    _ADRSID_VALUEColumn = New ModelColumn(Of String, String)("ADRSID_VALUE", idTable.VALUEColumn, Nothing, Nothing)
    MyBase.Columns.Add(_ADRSID_VALUEColumn)
    _ADRSID_VALUEFICColumn = New ModelColumn(Of String, String)("ADRSID_VALUEFIC", idTable.VALUEFICColumn, Nothing, Nothing)
    MyBase.Columns.Add(_ADRSID_VALUEFICColumn)
    _ADRSID_VALUEQMODEColumn = New ModelColumn(Of String, String)("ADRSID_VALUEQMODE", idTable.VALUEQMODEColumn, Nothing, Nothing)
    MyBase.Columns.Add(_ADRSID_VALUEQMODEColumn)
    _ADRSID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ADRSID_VALUEINFOCONDPARAM", idTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
    MyBase.Columns.Add(_ADRSID_VALUEINFOCONDPARAMColumn)
    _ADRSID_VALUEDBColumn = New ModelColumn(Of String, String)("ADRSID_VALUEDB", idTable.VALUEDBColumn, Nothing, Nothing)
    MyBase.Columns.Add(_ADRSID_VALUEDBColumn)
  End Sub

  Public ReadOnly Property ADRSFUNCTION_VALUEColumn() As ModelColumn(Of String, String)
    Get
      Return _ADRSFUNCTION_VALUEColumn
    End Get
  End Property
  Public ReadOnly Property ADRSFUNCTION_VALUEFICColumn() As ModelColumn(Of String, String)
    Get
      Return _ADRSFUNCTION_VALUEFICColumn
    End Get
  End Property
  Public ReadOnly Property ADRSFUNCTION_VALUEQMODEColumn() As ModelColumn(Of String, String)
    Get
      Return _ADRSFUNCTION_VALUEQMODEColumn
    End Get
  End Property
  Public ReadOnly Property ADRSFUNCTION_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
    Get
      Return _ADRSFUNCTION_VALUEINFOCONDPARAMColumn
    End Get
  End Property
  Public ReadOnly Property ADRSFUNCTION_VALUEDBColumn() As ModelColumn(Of String, String)
    Get
      Return _ADRSFUNCTION_VALUEDBColumn
    End Get
  End Property
  Public ReadOnly Property ADRSID_VALUEColumn() As ModelColumn(Of String, String)
    Get
      Return _ADRSID_VALUEColumn
    End Get
  End Property
  Public ReadOnly Property ADRSID_VALUEFICColumn() As ModelColumn(Of String, String)
    Get
      Return _ADRSID_VALUEFICColumn
    End Get
  End Property
  Public ReadOnly Property ADRSID_VALUEQMODEColumn() As ModelColumn(Of String, String)
    Get
      Return _ADRSID_VALUEQMODEColumn
    End Get
  End Property
  Public ReadOnly Property ADRSID_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
    Get
      Return _ADRSID_VALUEINFOCONDPARAMColumn
    End Get
  End Property
  Public ReadOnly Property ADRSID_VALUEDBColumn() As ModelColumn(Of String, String)
    Get
      Return _ADRSID_VALUEDBColumn
    End Get
  End Property

  ''' <summary>
  ''' Wraps each inner table row in a BIBLST05RowView bound to this view; DirectCast throws if the
  ''' inner row is not a BIBLST05Row.
  ''' </summary>
  Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
    Return New BIBLST05RowView(Me, DirectCast(innerRow, BIBLST05Table.BIBLST05Row))
  End Function

  Public Overrides ReadOnly Property RowType() As System.Type
    Get
      Return GetType(BIBLST05RowView)
    End Get
  End Property

  ''' <summary>
  ''' Holds the list rows themselves and owns the two child tables; its TableKind is List, while
  ''' both children report Field.
  ''' </summary>
  Public Class BIBLST05Table
    Inherits ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' Only PKEY is flagged as primary key; InitRow fills it from RowIdentifier, and child rows
    ''' point back at it through their REFPKEY.
    ''' </summary>
    Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
    Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
    Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
    Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
    Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
    ''' <summary>
    ''' IDX defaults to 0, while the string columns default to Nothing.
    ''' </summary>
    Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)

    ''' <summary>
    ''' Used only by Clone; it adds the columns but neither creates child tables nor defines
    ''' relations, so anything the clone holds beyond its columns must come from InitClone.
    ''' </summary>
    Protected Sub New()
      MyBase.New("BIBLST05")
      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' Order matters: columns first, then child tables, then relations, because each CreateRelation
    ''' call names this table's PKEY column and a REFPKEY column that must already exist in the
    ''' child.
    ''' </summary>
    Public Sub New(parentTable As BIBLView.BIBLTable)
      MyBase.New("BIBLST05", parentTable)
      AddColumns()
      ' The objects it creates are not stored, yet the next two lines resolve them by table name,
      ' so the child constructors, which receive this table as parent, are what make them
      ' reachable.
      CreateChildTables()
      ' Links this table's PKEY to ADRSFUNCTION.REFPKEY; the lookup in
      ' BIBLST05Row.ADRSFUNCTION_Row depends on that same pairing.
      MyBase.CreateRelation("BIBLST05_ADRSFUNCTION", MyBase.Columns.Column("PKEY"), MyBase.Column("ADRSFUNCTION", "REFPKEY"), True)
      MyBase.CreateRelation("BIBLST05_ADRSID", MyBase.Columns.Column("PKEY"), MyBase.Column("ADRSID", "REFPKEY"), True)
      InitClass()
    End Sub

    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New BIBLST05Table())
    End Function

    Protected Sub AddColumns()
      MyBase.Columns.Add(PKEYColumn)
      MyBase.Columns.Add(USERDATZUIDBERColumn)
      MyBase.Columns.Add(USERDATAENIDBERColumn)
      MyBase.Columns.Add(REFPKEYColumn)
      MyBase.Columns.Add(REFPKEYMAINColumn)
      MyBase.Columns.Add(IDXColumn)
    End Sub

    ''' <summary>
    ''' Overridable, so a derived table can replace the children, but the relations in the
    ''' constructor still expect tables named ADRSFUNCTION and ADRSID.
    ''' </summary>
    Protected Overridable Sub CreateChildTables()
      Dim functionTable As New ADRSFUNCTIONTable(Me)
      Dim idTable As New ADRSIDTable(Me)
    End Sub

    ''' <summary>
    ''' A Nothing parent yields a root view; the four known parent row types each map to their
    ''' matching view constructor, and any other type falls through to the base implementation.
    ''' </summary>
    Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
      Dim view As ModelView
      If parentRow Is Nothing Then
        view = New BIBLST05View(Me)
      ElseIf TypeOf parentRow Is BIBLView.BIBLRowView Then
        view = New BIBLST05View(DirectCast(parentRow, BIBLView.BIBLRowView), parentRelation)
      ElseIf TypeOf parentRow Is BIBLView.BIBLTable.BIBLRow Then
        view = New BIBLST05View(DirectCast(parentRow, BIBLView.BIBLTable.BIBLRow), parentRelation)
      ElseIf TypeOf parentRow Is BIBLST05RowView Then
        view = New BIBLST05View(DirectCast(parentRow, BIBLST05RowView), parentRelation)
      ElseIf TypeOf parentRow Is BIBLST05Row Then
        view = New BIBLST05View(DirectCast(parentRow, BIBLST05Row), parentRelation)
      Else
        view = MyBase.CreateView(parentRelation, parentRow)
      End If
      Return view
    End Function

    ''' <summary>
    ''' Every new row receives its RowIdentifier as primary key, so a row has a key before it is
    ''' added; ADRSFUNCTION_Row and ADRSID_Row later overwrite the key of child rows with a GUID.
    ''' </summary>
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    ''' <summary>
    ''' The new row only passes through InitRow; it is not added to the table here, and callers such
    ''' as ADRSFUNCTION_Row call AddRow themselves.
    ''' </summary>
    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New BIBLST05Row(Me))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(BIBLST05Row)
      End Get
    End Property

    ''' <summary>
    ''' List marks this as the multi-row table; the two child tables report Field.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.List
      End Get
    End Property

    ''' <summary>
    ''' Each typed accessor casts _container to BIBLST05Table to reach its column object, so a row
    ''' only works inside a BIBLST05Table.
    ''' </summary>
    Public Class BIBLST05Row
      Inherits ObroFen.Data.ModelRow

      Public Sub New(table As BIBLST05Table)
        MyBase.New(table)
      End Sub

      ''' <summary>
      ''' PKEY is set from RowIdentifier in InitRow; changing it afterwards stops the child lookups
      ''' from finding rows whose REFPKEY holds the old value.
      ''' </summary>
      Public Property PKEY() As String
        Get
          Return Me.Get(DirectCast(_container, BIBLST05Table).PKEYColumn)
        End Get
        Set
          Me.Set(DirectCast(_container, BIBLST05Table).PKEYColumn, Value)
        End Set
      End Property
      Public Property USERDATZUIDBER() As String
        Get
          Return Me.Get(DirectCast(_container, BIBLST05Table).USERDATZUIDBERColumn)
        End Get
        Set
          Me.Set(DirectCast(_container, BIBLST05Table).USERDATZUIDBERColumn, Value)
        End Set
      End Property
      Public Property USERDATAENIDBER() As String
        Get
          Return Me.Get(DirectCast(_container, BIBLST05Table).USERDATAENIDBERColumn)
        End Get
        Set
          Me.Set(DirectCast(_container, BIBLST05Table).USERDATAENIDBERColumn, Value)
        End Set
      End Property
      Public Property REFPKEY() As String
        Get
          Return Me.Get(DirectCast(_container, BIBLST05Table).REFPKEYColumn)
        End Get
        Set
          Me.Set(DirectCast(_container, BIBLST05Table).REFPKEYColumn, Value)
        End Set
      End Property
      Public Property REFPKEYMAIN() As String
        Get
          Return Me.Get(DirectCast(_container, BIBLST05Table).REFPKEYMAINColumn)
        End Get
        Set
          Me.Set(DirectCast(_container, BIBLST05Table).REFPKEYMAINColumn, Value)
        End Set
      End Property
      Public Property IDX() As Integer
        Get
          Return Me.Get(DirectCast(_container, BIBLST05Table).IDXColumn)
        End Get
        Set
          Me.Set(DirectCast(_container, BIBLST05Table).IDXColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' Get-or-create: reading this property adds a child row when none exists. It queries the
      ''' index on REFPKEY with this row's PKEY and returns the first match, so any further rows
      ''' with the same REFPKEY are ignored. With no match, it builds a new ADRSFUNCTION row whose
      ''' REFPKEY is this PKEY and adds it to the child table.
      ''' </summary>
      Public ReadOnly Property ADRSFUNCTION_Row() As ADRSFUNCTIONTable.ADRSFUNCTIONRow
        Get
          Dim row As ADRSFUNCTIONTable.ADRSFUNCTIONRow
          ' The child table is fetched by the name "ADRSFUNCTION", the same name used in the
          ' constructor's relation and in the view's CreateColumns.
          Dim table As ADRSFUNCTIONTable = DirectCast(MyBase.GetSafeChildTableProperties("ADRSFUNCTION"), ADRSFUNCTIONTable)
          Dim rows As ObroFen.Data.Collections.ModelRowCollection = DirectCast(table, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
          If rows.Count <> 0 Then
            row = DirectCast(rows(0), ADRSFUNCTIONTable.ADRSFUNCTIONRow)
          Else
            row = DirectCast(table.NewRow(), ADRSFUNCTIONTable.ADRSFUNCTIONRow)
            ' Format "N" gives 32 hex digits without hyphens; it replaces the RowIdentifier key
            ' that NewRow's InitRow had set.
            row.PKEY = System.Guid.NewGuid().ToString("N")
            row.REFPKEY = PKEY
            ' The row is added only after PKEY and REFPKEY are set, so it enters the table already
            ' linked to this parent row.
            DirectCast(table, ObroFen.Data.ModelTable).AddRow(row)
          End If
          Return row
        End Get
      End Property

      ''' <summary>
      ''' Reads and writes VALUEDB, while ADRSFUNCTION_DESC reads VALUE; both the getter and the
      ''' setter may create the child row through ADRSFUNCTION_Row.
      ''' </summary>
      Public Property ADRSFUNCTION() As String
        Get
          Return ADRSFUNCTION_Row.VALUEDB
        End Get
        Set
          Dim row As ADRSFUNCTIONTable.ADRSFUNCTIONRow = ADRSFUNCTION_Row
          ' Writes happen only when the string comparison reports a difference. Example: with
          ' VALUEDB "A", setting "B" writes "B" to VALUEDB and VALUE; setting "B" again writes
          ' nothing.
          If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(row.VALUEDB, Value) Then
            row.VALUEDB = Value
            ' Overwrites VALUE with the same value as VALUEDB, so any separate description in
            ' VALUE is lost whenever ADRSFUNCTION changes through this setter.
            row.VALUE = Value
          End If
          row = Nothing
        End Set
      End Property

      ''' <summary>
      ''' Returns VALUE of the child row, which equals ADRSFUNCTION right after a change through its
      ''' setter.
      ''' </summary>
      Public ReadOnly Property ADRSFUNCTION_DESC() As String
        Get
          Return ADRSFUNCTION_Row.VALUE
        End Get
      End Property

      ''' <summary>
      ''' Same get-or-create lookup as ADRSFUNCTION_Row, applied to the ADRSID child table.
      ''' </summary>
      Public ReadOnly Property ADRSID_Row() As ADRSIDTable.ADRSIDRow
        Get
          Dim row As ADRSIDTable.ADRSIDRow
          Dim table As ADRSIDTable = DirectCast(MyBase.GetSafeChildTableProperties("ADRSID"), ADRSIDTable)
          Dim rows As ObroFen.Data.Collections.ModelRowCollection = DirectCast(table, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
          If rows.Count <> 0 Then
            row = DirectCast(rows(0), ADRSIDTable.ADRSIDRow)
          Else
            row = DirectCast(table.NewRow(), ADRSIDTable.ADRSIDRow)
            row.PKEY = System.Guid.NewGuid().ToString("N")
            row.REFPKEY = PKEY
            DirectCast(table, ObroFen.Data.ModelTable).AddRow(row)
          End If
          Return row
        End Get
      End Property

      ''' <summary>
      ''' Same pairing as ADRSFUNCTION: VALUEDB is read and compared, and on a change both VALUEDB
      ''' and VALUE are written.
      ''' </summary>
      Public Property ADRSID() As String
        Get
          Return ADRSID_Row.VALUEDB
        End Get
        Set
          Dim row As ADRSIDTable.ADRSIDRow = ADRSID_Row
          If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(row.VALUEDB, Value) Then
            row.VALUEDB = Value
            row.VALUE = Value
          End If
          row = Nothing
        End Set
      End Property

      ''' <summary>
      ''' Returns VALUE of the ADRSID child row, which may create that row on first access.
      ''' </summary>
      Public ReadOnly Property ADRSID_DESC() As String
        Get
          Return ADRSID_Row.VALUE
        End Get
      End Property
    End Class
  End Class

  ''' <summary>
  ''' A Field-kind child of BIBLST05Table. Its rows hold one value in five string forms plus PKEY,
  ''' REFPKEY and IDX, and BIBLST05Row uses the first row whose REFPKEY matches its PKEY.
  ''' </summary>
  Public Class ADRSFUNCTIONTable
    Inherits ObroFen.Data.Specialized.ModelTable

    Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
    Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
    Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
    ''' <summary>
    ''' VALUEDB and VALUE are the two columns BIBLST05Row.ADRSFUNCTION writes together; VALUEFIC,
    ''' VALUEQMODE and VALUEINFOCONDPARAM are reached only through direct access or the view
    ''' columns.
    ''' </summary>
    Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
    Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
    Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
    Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
    Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

    ''' <summary>
    ''' Parameterless constructor for Clone; it has no parent table, unlike the constructor below.
    ''' </summary>
    Protected Sub New()
      MyBase.New("ADRSFUNCTION")
      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' Registers under the name "ADRSFUNCTION", which BIBLST05Table's relation and the view's
    ''' CreateColumns both use for lookup.
    ''' </summary>
    Public Sub New(parentTable As BIBLST05Table)
      MyBase.New("ADRSFUNCTION", parentTable)
      AddColumns()
      InitClass()
    End Sub

    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New ADRSFUNCTIONTable())
    End Function

    Protected Sub AddColumns()
      MyBase.Columns.Add(PKEYColumn)
      MyBase.Columns.Add(REFPKEYColumn)
      MyBase.Columns.Add(IDXColumn)
      MyBase.Columns.Add(VALUEColumn)
      MyBase.Columns.Add(VALUEFICColumn)
      MyBase.Columns.Add(VALUEQMODEColumn)
      MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
      MyBase.Columns.Add(VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' Same keying as BIBLST05Table.InitRow; ADRSFUNCTION_Row replaces this key with a GUID for the
    ''' rows it creates.
    ''' </summary>
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New ADRSFUNCTIONRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(ADRSFUNCTIONRow)
      End Get
    End Property

    Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.Field
      End Get
    End Property

    ''' <summary>
    ''' Typed row over the eight ADRSFUNCTION columns; each accessor casts _container to
    ''' ADRSFUNCTIONTable to find its column.
    ''' </summary>
    Public Class ADRSFUNCTIONRow
      Inherits ObroFen.Data.ModelRow

      Public Sub New(table As ADRSFUNCTIONTable)
        MyBase.New(table)
      End Sub

      Public Property PKEY() As String
        Get
          Return Me.Get(DirectCast(_container, ADRSFUNCTIONTable).PKEYColumn)
        End Get
        Set
          Me.Set(DirectCast(_container, ADRSFUNCTIONTable).PKEYColumn, Value)
        End Set
      End Property
      ''' <summary>
      ''' REFPKEY holds the PKEY of the owning BIBLST05 row and is the column that owner indexes
      ''' when it looks up this row.
      ''' </summary>
      Public Property REFPKEY() As String
        Get
          Return Me.Get(DirectCast(_container, ADRSFUNCTIONTable).REFPKEYColumn)
        End Get
        Set
          Me.Set(DirectCast(_container, ADRSFUNCTIONTable).REFPKEYColumn, Value)
        End Set
      End Property
      Public Property IDX() As Integer
        Get
          Return Me.Get(DirectCast(_container, ADRSFUNCTIONTable).IDXColumn)
        End Get
        Set
          Me.Set(DirectCast(_container, ADRSFUNCTIONTable).IDXColumn, Value)
        End Set
      End Property
      Public Property VALUE() As String
        Get
          Return Me.Get(DirectCast(_container, ADRSFUNCTIONTable).VALUEColumn)
        End Get
        Set
          Me.Set(DirectCast(_container, ADRSFUNCTIONTable).VALUEColumn, Value)
        End Set
      End Property
      Public Property VALUEFIC() As String
        Get
          Return Me.Get(DirectCast(_container, ADRSFUNCTIONTable).VALUEFICColumn)
        End Get
        Set
          Me.Set(DirectCast(_container, ADRSFUNCTIONTable).VALUEFICColumn, Value)
        End Set
      End Property
      Public Property VALUEQMODE() As String
        Get
          Return Me.Get(DirectCast(_container, ADRSFUNCTIONTable).VALUEQMODEColumn)
        End Get
        Set
          Me.Set(DirectCast(_container, ADRSFUNCTIONTable).VALUEQMODEColumn, Value)
        End Set
      End Property
      Public Property VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(DirectCast(_container, ADRSFUNCTIONTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set
          Me.Set(DirectCast(_container, ADRSFUNCTIONTable).VALUEINFOCONDPARAMColumn, Value)
        End Set
      End Property
      Public Property VALUEDB() As String
        Get
          Return Me.Get(DirectCast(_container, ADRSFUNCTIONTable).VALUEDBColumn)
        End Get
        Set
          Me.Set(DirectCast(_container, ADRSFUNCTIONTable).VALUEDBColumn, Value)
        End Set
      End Property
    End Class
  End Class

  ''' <summary>
  ''' Structurally identical to ADRSFUNCTIONTable but registered as "ADRSID"; BIBLST05Row.ADRSID_Row
  ''' finds its single row the same way.
  ''' </summary>
  Public Class ADRSIDTable
    Inherits ObroFen.Data.Specialized.ModelTable

    Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
    Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
    Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
    Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
    Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
    Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
    Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
    Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

    Protected Sub New()
      MyBase.New("ADRSID")
      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' The name "ADRSID" must match the lookups in BIBLST05Table's constructor,
    ''' BIBLST05Row.ADRSID_Row and the view's CreateColumns.
    ''' </summary>
    Public Sub New(parentTable As BIBLST05Table)
      MyBase.New("ADRSID", parentTable)
      AddColumns()
      InitClass()
    End Sub

    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New ADRSIDTable())
    End Function

    Protected Sub AddColumns()
      MyBase.Columns.Add(PKEYColumn)
      MyBase.Columns.Add(REFPKEYColumn)
      MyBase.Columns.Add(IDXColumn)
      MyBase.Columns.Add(VALUEColumn)
      MyBase.Columns.Add(VALUEFICColumn)
      MyBase.Columns.Add(VALUEQMODEColumn)
      MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
      MyBase.Columns.Add(VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' Primary key from RowIdentifier, later replaced by a GUID when ADRSID_Row creates the row.
    ''' </summary>
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New ADRSIDRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(ADRSIDRow)
      End Get
    End Property

    Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.Field
      End Get
    End Property

    ''' <summary>
    ''' Typed row over the eight ADRSID columns, read and written through the ADRSIDTable column
    ''' fields.
    ''' </summary>
    Public Class ADRSIDRow
      Inherits ObroFen.Data.ModelRow

      Public Sub New(table As ADRSIDTable)
        MyBase.New(table)
      End Sub

      Public Property PKEY() As String
        Get
          Return Me.Get(DirectCast(_container, ADRSIDTable).PKEYColumn)
        End Get
        Set
          Me.Set(DirectCast(_container, ADRSIDTable).PKEYColumn, Value)
        End Set
      End Property
      ''' <summary>
      ''' Links back to BIBLST05Row.PKEY; ADRSID_Row matches on this column.
      ''' </summary>
      Public Property REFPKEY() As String
        Get
          Return Me.Get(DirectCast(_container, ADRSIDTable).REFPKEYColumn)
        End Get
        Set
          Me.Set(DirectCast(_container, ADRSIDTable).REFPKEYColumn, Value)
        End Set
      End Property
      Public Property IDX() As Integer
        Get
          Return Me.Get(DirectCast(_container, ADRSIDTable).IDXColumn)
        End Get
        Set
          Me.Set(DirectCast(_container, ADRSIDTable).IDXColumn, Value)
        End Set
      End Property
      Public Property VALUE() As String
        Get
          Return Me.Get(DirectCast(_container, ADRSIDTable).VALUEColumn)
        End Get
        Set
          Me.Set(DirectCast(_container, ADRSIDTable).VALUEColumn, Value)
        End Set
      End Property
      Public Property VALUEFIC() As String
        Get
          Return Me.Get(DirectCast(_container, ADRSIDTable).VALUEFICColumn)
        End Get
        Set
          Me.Set(DirectCast(_container, ADRSIDTable).VALUEFICColumn, Value)
        End Set
      End Property
      Public Property VALUEQMODE() As String
        Get
          Return Me.Get(DirectCast(_container, ADRSIDTable).VALUEQMODEColumn)
        End Get
        Set
          Me.Set(DirectCast(_container, ADRSIDTable).VALUEQMODEColumn, Value)
        End Set
      End Property
      Public Property VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(DirectCast(_container, ADRSIDTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set
          Me.Set(DirectCast(_container, ADRSIDTable).VALUEINFOCONDPARAMColumn, Value)
        End Set
      End Property
      Public Property VALUEDB() As String
        Get
          Return Me.Get(DirectCast(_container, ADRSIDTable).VALUEDBColumn)
        End Get
        Set
          Me.Set(DirectCast(_container, ADRSIDTable).VALUEDBColumn, Value)
        End Set
      End Property
    End Class
  End Class

  Partial Public Class BIBLST05RowView
    Inherits ModelRowView
    
    ''' <summary>
    ''' The display name follows the table-row naming: the VALUE column is shown as
    ''' ADRSFUNCTION_DESC, just as BIBLST05Row.ADRSFUNCTION_DESC returns VALUE.
    ''' </summary>
    <System.ComponentModel.DisplayName("ADRSFUNCTION_DESC")>
    Public Property ADRSFUNCTION_VALUE() As String
      Get
        Return Me.Get(DirectCast(_container,BIBLST05View).ADRSFUNCTION_VALUEColumn)
      End Get
      Set
        Me.Set(DirectCast(_container, BIBLST05View).ADRSFUNCTION_VALUEColumn, Value)
      End Set
    End Property
    <System.ComponentModel.DisplayName("ADRSFUNCTION_VALUEFIC")>
    Public Property ADRSFUNCTION_VALUEFIC() As String
      Get
        Return Me.Get(DirectCast(_container,BIBLST05View).ADRSFUNCTION_VALUEFICColumn)
      End Get
      Set
        Me.Set(DirectCast(_container, BIBLST05View).ADRSFUNCTION_VALUEFICColumn, Value)
      End Set
    End Property
    <System.ComponentModel.DisplayName("ADRSFUNCTION_VALUEQMODE")>
    Public Property ADRSFUNCTION_VALUEQMODE() As String
      Get
        Return Me.Get(DirectCast(_container,BIBLST05View).ADRSFUNCTION_VALUEQMODEColumn)
      End Get
      Set
        Me.Set(DirectCast(_container, BIBLST05View).ADRSFUNCTION_VALUEQMODEColumn, Value)
      End Set
    End Property
    <System.ComponentModel.DisplayName("ADRSFUNCTION_VALUEINFOCONDPARAM")>
    Public Property ADRSFUNCTION_VALUEINFOCONDPARAM() As String
      Get
        Return Me.Get(DirectCast(_container,BIBLST05View).ADRSFUNCTION_VALUEINFOCONDPARAMColumn)
      End Get
      Set
        Me.Set(DirectCast(_container, BIBLST05View).ADRSFUNCTION_VALUEINFOCONDPARAMColumn, Value)
      End Set
    End Property
    ''' <summary>
    ''' Displayed as ADRSFUNCTION, matching BIBLST05Row.ADRSFUNCTION, which reads VALUEDB. This
    ''' setter writes only the VALUEDB view column, whereas the table row's ADRSFUNCTION setter also
    ''' copies the value into VALUE.
    ''' </summary>
    <System.ComponentModel.DisplayName("ADRSFUNCTION")>
    Public Property ADRSFUNCTION_VALUEDB() As String
      Get
        Return Me.Get(DirectCast(_container,BIBLST05View).ADRSFUNCTION_VALUEDBColumn)
      End Get
      Set
        Me.Set(DirectCast(_container, BIBLST05View).ADRSFUNCTION_VALUEDBColumn, Value)
      End Set
    End Property
    ''' <summary>
    ''' Displayed as ADRSID_DESC, mirroring BIBLST05Row.ADRSID_DESC over the VALUE column.
    ''' </summary>
    <System.ComponentModel.DisplayName("ADRSID_DESC")>
    Public Property ADRSID_VALUE() As String
      Get
        Return Me.Get(DirectCast(_container,BIBLST05View).ADRSID_VALUEColumn)
      End Get
      Set
        Me.Set(DirectCast(_container, BIBLST05View).ADRSID_VALUEColumn, Value)
      End Set
    End Property
    <System.ComponentModel.DisplayName("ADRSID_VALUEFIC")>
    Public Property ADRSID_VALUEFIC() As String
      Get
        Return Me.Get(DirectCast(_container,BIBLST05View).ADRSID_VALUEFICColumn)
      End Get
      Set
        Me.Set(DirectCast(_container, BIBLST05View).ADRSID_VALUEFICColumn, Value)
      End Set
    End Property
    <System.ComponentModel.DisplayName("ADRSID_VALUEQMODE")>
    Public Property ADRSID_VALUEQMODE() As String
      Get
        Return Me.Get(DirectCast(_container,BIBLST05View).ADRSID_VALUEQMODEColumn)
      End Get
      Set
        Me.Set(DirectCast(_container, BIBLST05View).ADRSID_VALUEQMODEColumn, Value)
      End Set
    End Property
    <System.ComponentModel.DisplayName("ADRSID_VALUEINFOCONDPARAM")>
    Public Property ADRSID_VALUEINFOCONDPARAM() As String
      Get
        Return Me.Get(DirectCast(_container,BIBLST05View).ADRSID_VALUEINFOCONDPARAMColumn)
      End Get
      Set
        Me.Set(DirectCast(_container, BIBLST05View).ADRSID_VALUEINFOCONDPARAMColumn, Value)
      End Set
    End Property
    ''' <summary>
    ''' Displayed as ADRSID. Like ADRSFUNCTION_VALUEDB, it sets only its own view column and leaves
    ''' ADRSID_VALUE unchanged.
    ''' </summary>
    <System.ComponentModel.DisplayName("ADRSID")>
    Public Property ADRSID_VALUEDB() As String
      Get
        Return Me.Get(DirectCast(_container,BIBLST05View).ADRSID_VALUEDBColumn)
      End Get
      Set
        Me.Set(DirectCast(_container, BIBLST05View).ADRSID_VALUEDBColumn, Value)
      End Set
    End Property

  End Class
    
End Class ' BIBLST05View
End Namespace ' PO7DataClassLibrary.BaseTypes.PI.BIBL
