' Builds a model view that shows rows of the ADRSST04 sub-table alongside fields of their MUFUID
' child rows, as six flat string columns. When ADRSST04Table is built under an ADRS parent table,
' it creates a MUFUIDTable child and relates that child's REFPKEY to its own PKEY. Each
' ADRSST04Row reaches its MUFUID row through an index on REFPKEY, and creates one if none exists.
' The view's CreateColumns looks up both tables by name and wraps their columns, and NewRow wraps
' each inner row in an ADRSST04RowView that reads and writes through those view columns. The
' table's CreateView picks the view constructor that matches the runtime type of the parent row.
Option Explicit On
Option Strict On
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports PatConstants

Namespace BaseTypes.P6.ADRS
Partial Public Class ADRSST04View
  Inherits ObroFen.Data.Specialized.ModelView

#Region "VIEW-COLUMNS"

  ''' <summary>
  ''' Each view-column field stays Nothing until CreateColumns assigns it, so the row view
  ''' properties below only work once the view has built its columns.
  ''' </summary>
  Protected _ADRSST04_MUFUVALUEColumn As ModelColumn(Of String, String)
  Public ReadOnly Property ADRSST04_MUFUVALUEColumn As ModelColumn(Of String, String)
    Get
      Return (_ADRSST04_MUFUVALUEColumn)
    End Get
  End Property
  ''' <summary>
  ''' Wraps the MUFUID VALUE column, which the row view shows under the display name MUFUID_DESC.
  ''' </summary>
  Protected _MUFUID_VALUEColumn As ModelColumn(Of String, String)
  Public ReadOnly Property MUFUID_VALUEColumn As ModelColumn(Of String, String)
    Get
      Return (_MUFUID_VALUEColumn)
    End Get
  End Property
  Protected _MUFUID_VALUEFICColumn As ModelColumn(Of String, String)
  Public ReadOnly Property MUFUID_VALUEFICColumn As ModelColumn(Of String, String)
    Get
      Return (_MUFUID_VALUEFICColumn)
    End Get
  End Property
  Protected _MUFUID_VALUEQMODEColumn As ModelColumn(Of String, String)
  Public ReadOnly Property MUFUID_VALUEQMODEColumn As ModelColumn(Of String, String)
    Get
      Return (_MUFUID_VALUEQMODEColumn)
    End Get
  End Property
  Protected _MUFUID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
  Public ReadOnly Property MUFUID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Get
      Return (_MUFUID_VALUEINFOCONDPARAMColumn)
    End Get
  End Property
  ''' <summary>
  ''' Wraps the MUFUID VALUEDB column, which the row view shows under the display name MUFUID, the
  ''' same name as the row-level MUFUID property.
  ''' </summary>
  Protected _MUFUID_VALUEDBColumn As ModelColumn(Of String, String)
  Public ReadOnly Property MUFUID_VALUEDBColumn As ModelColumn(Of String, String)
    Get
      Return (_MUFUID_VALUEDBColumn)
    End Get
  End Property

  ''' <summary>
  ''' Builds the view straight on the table, with no parent row; every constructor passes the same
  ''' view name to the base class.
  ''' </summary>
  Public Sub New(mt As ADRSST04Table)
    MyBase.New("ADRS_ADRSST04", mt)

  End Sub
  ''' <summary>
  ''' The four parent-row overloads differ only in the static type of the parent, and
  ''' ADRSST04Table.CreateView chooses among them by testing the parent row's runtime type.
  ''' </summary>
  Public Sub New(parentRow As ADRSView.ADRSRowView, relation As ModelRelation)
    MyBase.New("ADRS_ADRSST04", parentRow, relation)
  End Sub
  Public Sub New(parentRow As ADRSView.ADRSTable.ADRSRow, relation As ModelRelation)
    MyBase.New("ADRS_ADRSST04", parentRow, relation)
  End Sub
  Public Sub New(parentRow As ADRSST04RowView, relation As ModelRelation)
    MyBase.New("ADRS_ADRSST04", parentRow, relation)
  End Sub
  Public Sub New(parentRow As ADRSST04Table.ADRSST04Row, relation As ModelRelation)
    MyBase.New("ADRS_ADRSST04", parentRow, relation)
  End Sub

  ''' <summary>
  ''' Takes both tables from _tables by the keys "ADRSST04" and "MUFUID"; each CType throws
  ''' InvalidCastException if the entry under that key is of another table type.
  ''' </summary>
  Protected Overrides Sub CreateColumns()
    Dim xADRSST04Table As ADRSST04Table = CType(_tables.Value("ADRSST04"), ADRSST04Table)
    Dim xMUFUIDTable As MUFUIDTable = CType(_tables.Value("MUFUID"), MUFUIDTable)

    ' Each view column is kept in its field for the typed row view properties and is also added to
    ' Columns so the base view knows it.
    _ADRSST04_MUFUVALUEColumn = New ModelColumn(Of String, String)("ADRSST04_MUFUVALUE", xADRSST04Table.MUFUVALUEColumn, Nothing, Nothing)
    Columns.Add(_ADRSST04_MUFUVALUEColumn)

    _MUFUID_VALUEColumn = New ModelColumn(Of String, String)("MUFUID_VALUE", xMUFUIDTable.VALUEColumn, Nothing, Nothing)
    Columns.Add(_MUFUID_VALUEColumn)

    _MUFUID_VALUEFICColumn = New ModelColumn(Of String, String)("MUFUID_VALUEFIC", xMUFUIDTable.VALUEFICColumn, Nothing, Nothing)
    Columns.Add(_MUFUID_VALUEFICColumn)

    _MUFUID_VALUEQMODEColumn = New ModelColumn(Of String, String)("MUFUID_VALUEQMODE", xMUFUIDTable.VALUEQMODEColumn, Nothing, Nothing)
    Columns.Add(_MUFUID_VALUEQMODEColumn)

    _MUFUID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("MUFUID_VALUEINFOCONDPARAM", xMUFUIDTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
    Columns.Add(_MUFUID_VALUEINFOCONDPARAMColumn)

    _MUFUID_VALUEDBColumn = New ModelColumn(Of String, String)("MUFUID_VALUEDB", xMUFUIDTable.VALUEDBColumn, Nothing, Nothing)
    Columns.Add(_MUFUID_VALUEDBColumn)

  End Sub

#End Region

  ''' <summary>
  ''' Each inner row must be an ADRSST04Row; any other row type makes the cast throw
  ''' InvalidCastException.
  ''' </summary>
  Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
    Return (New ADRSST04RowView(Me, CType(innerRow, ADRSST04Table.ADRSST04Row)))
  End Function
  Public Overrides ReadOnly Property RowType() As System.Type
    Get
      Return (GetType(ADRSST04RowView))
    End Get
  End Property

#Region "VIEW-TABLES"

  ''' <summary>
  ''' The ADRSST04 sub-table: five typed columns, with PKEY as the primary key and IDX defaulting to
  ''' 0 while the string columns default to Nothing.
  ''' </summary>
  Public Class ADRSST04Table
    Inherits ObroFen.Data.Specialized.ModelTable

    Public ReadOnly PKEYColumn As ModelColumn(Of String)
    Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
    Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
    Public ReadOnly IDXColumn As ModelColumn(Of Integer)
    Public ReadOnly MUFUVALUEColumn As ModelColumn(Of String)

    ''' <summary>
    ''' Used only by Clone: it creates and adds the same columns, but it creates no MUFUID child
    ''' table and no relation itself.
    ''' </summary>
    Protected Sub New()
      MyBase.New("ADRSST04")
      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
      REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
      IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
      MUFUVALUEColumn = New ModelColumn(Of String)("MUFUVALUE", Nothing)
      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' Order matters here: the columns must exist before AddColumns, and CreateChildTables must run
    ''' before CreateRelation, because the relation looks up the REFPKEY column of the table named
    ''' MUFUID.
    ''' </summary>
    Public Sub New(parentTable As ADRSView.ADRSTable)
      MyBase.New("ADRSST04", parentTable)
      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
      REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
      IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
      MUFUVALUEColumn = New ModelColumn(Of String)("MUFUVALUE", Nothing)
      AddColumns()
      CreateChildTables()
      MyBase.CreateRelation("ADRSST04_MUFUID", MyBase.Columns.Column("PKEY"), MyBase.Column("MUFUID", "REFPKEY"), True)
      InitClass()
    End Sub

    ''' <summary>
    ''' Starts from the parameterless constructor, so the clone gets only the columns from this
    ''' class; whatever else it has comes from InitClone.
    ''' </summary>
    Public Overrides Function Clone() As ModelTable
      Return InitClone(New ADRSST04Table())
    End Function

    Protected Sub AddColumns()
      MyBase.Columns.Add(PKEYColumn)
      MyBase.Columns.Add(REFPKEYColumn)
      MyBase.Columns.Add(REFPKEYMAINColumn)
      MyBase.Columns.Add(IDXColumn)
      MyBase.Columns.Add(MUFUVALUEColumn)
    End Sub

    ''' <summary>
    ''' The new MUFUIDTable is given Me as its parent and is not kept here; being Overridable lets a
    ''' subclass build other child tables instead.
    ''' </summary>
    Protected Overridable Sub CreateChildTables()
      Dim xMUFUIDTable As New MUFUIDTable(Me)
    End Sub

    ''' <summary>
    ''' A Nothing parent gives a table-level view. The type checks run in order, and the first match
    ''' wins; any other parent type falls back to the base implementation.
    ''' </summary>
    Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
      Dim result As ModelView
      If parentRow Is Nothing Then
        result = New ADRSST04View(Me)
      ElseIf TypeOf parentRow Is ADRSView.ADRSRowView Then
        result = New ADRSST04View(CType(parentRow, ADRSView.ADRSRowView), parentRelation)
      ElseIf TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then
        result = New ADRSST04View(CType(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
      ElseIf TypeOf parentRow Is ADRSST04RowView Then
        result = New ADRSST04View(CType(parentRow, ADRSST04RowView), parentRelation)
      ElseIf TypeOf parentRow Is ADRSST04Row Then
        result = New ADRSST04View(CType(parentRow, ADRSST04Row), parentRelation)
      Else
        result = MyBase.CreateView(parentRelation, parentRow)
      End If
      Return result
    End Function

    ''' <summary>
    ''' Sets the primary key to the row's RowIdentifier, so a fresh row has a key before any caller
    ''' sets one.
    ''' </summary>
    Protected Overrides Function InitRow(result As ModelRow) As ModelRow
      result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New ADRSST04Row(Me))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return (GetType(ADRSST04Row))
      End Get
    End Property

    Public Overrides ReadOnly Property TableKind() As enumTableKind
      Get
        Return enumTableKind.SubTable
      End Get
    End Property

    ''' <summary>
    ''' Each accessor casts _container to ADRSST04Table on every call to reach the typed column, so
    ''' the row must belong to an ADRSST04Table.
    ''' </summary>
    Public Class ADRSST04Row
      Inherits ModelRow

      Public Sub New(table As ADRSST04Table)
        MyBase.New(table)
      End Sub

      Public Property PKEY() As String
        Get
          Return Me.Get(CType(_container, ADRSST04Table).PKEYColumn)
        End Get
        Set(value As String)
          Me.Set(CType(_container, ADRSST04Table).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY() As String
        Get
          Return Me.Get(CType(_container, ADRSST04Table).REFPKEYColumn)
        End Get
        Set(value As String)
          Me.Set(CType(_container, ADRSST04Table).REFPKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEYMAIN() As String
        Get
          Return Me.Get(CType(_container, ADRSST04Table).REFPKEYMAINColumn)
        End Get
        Set(value As String)
          Me.Set(CType(_container, ADRSST04Table).REFPKEYMAINColumn, value)
        End Set
      End Property

      Public Property IDX() As Integer
        Get
          Return Me.Get(CType(_container, ADRSST04Table).IDXColumn)
        End Get
        Set(value As Integer)
          Me.Set(CType(_container, ADRSST04Table).IDXColumn, value)
        End Set
      End Property

      Public Property MUFUVALUE() As String
        Get
          Return Me.Get(CType(_container, ADRSST04Table).MUFUVALUEColumn)
        End Get
        Set(value As String)
          Me.Set(CType(_container, ADRSST04Table).MUFUVALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Finds the MUFUID row whose REFPKEY equals this row's PKEY through the child table's
      ''' REFPKEY index. If several match, only the first is used. If none match, this getter itself
      ''' adds a new child row. Example: with PKEY "A1" and no child row, the first read adds a
      ''' MUFUID row with REFPKEY "A1", and later reads find that same row. A new row starts with
      ''' VALUE and VALUEDB as Nothing.
      ''' </summary>
      Public ReadOnly Property MUFUID_Row() As MUFUIDTable.MUFUIDRow
        Get
          Dim result As MUFUIDTable.MUFUIDRow
          Dim childTable As MUFUIDTable = CType(MyBase.GetSafeChildTableProperties("MUFUID"), MUFUIDTable)
          Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
          If rows.Count <> 0 Then
            result = CType(rows(0), MUFUIDTable.MUFUIDRow)
          Else
            ' NewRow runs InitRow, which sets PKEY to the RowIdentifier; the next line then
            ' replaces it with a fresh GUID in "N" form, which is 32 hex digits with no hyphens.
            result = CType(childTable.NewRow(), MUFUIDTable.MUFUIDRow)
            result.PKEY = System.Guid.NewGuid().ToString("N")
            result.REFPKEY = PKEY
            childTable.AddRow(result)
          End If
          Return result
        End Get
      End Property

      ''' <summary>
      ''' Reads and writes the child row's VALUEDB. Because both go through MUFUID_Row, even a plain
      ''' read can add a MUFUID row.
      ''' </summary>
      Public Property MUFUID() As String
        Get
          Return MUFUID_Row.VALUEDB
        End Get
        Set(value As String)
          With MUFUID_Row
            ' Writes only when the comparison reports a difference. Example: with VALUEDB "X",
            ' setting "X" changes nothing, while setting "Y" sets both VALUEDB and VALUE to "Y",
            ' overwriting any VALUE set elsewhere.
            If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
              .VALUEDB = value
              .VALUE = value
            End If
          End With
        End Set
      End Property

      ''' <summary>
      ''' Returns the child row's VALUE, which matches MUFUID after each changing set above, until
      ''' something writes VALUE directly.
      ''' </summary>
      Public ReadOnly Property MUFUID_DESC() As String
        Get
          Return MUFUID_Row.VALUE
        End Get
      End Property

    End Class

  End Class

  ''' <summary>
  ''' The MUFUID child table, whose TableKind is MultiFunction. Unlike ADRSST04Table, it does not
  ''' override CreateView, and neither of its constructors creates child tables or relations.
  ''' </summary>
  Public Class MUFUIDTable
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
    ''' Used only by Clone, and builds the same eight columns as the parent-taking constructor.
    ''' </summary>
    Protected Sub New()
      MyBase.New("MUFUID")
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
    ''' Called from ADRSST04Table.CreateChildTables, with the sub-table passed as the parent.
    ''' </summary>
    Public Sub New(parentTable As ADRSST04Table)
      MyBase.New("MUFUID", parentTable)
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

    Public Overrides Function Clone() As ModelTable
      Return InitClone(New MUFUIDTable())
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
    ''' Gives each new row its RowIdentifier as the primary key; ADRSST04Row.MUFUID_Row overwrites
    ''' this with a GUID for the rows it creates.
    ''' </summary>
    Protected Overrides Function InitRow(result As ModelRow) As ModelRow
      result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New MUFUIDRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return (GetType(MUFUIDRow))
      End Get
    End Property

    Public Overrides ReadOnly Property TableKind() As enumTableKind
      Get
        Return enumTableKind.MultiFunction
      End Get
    End Property

    ''' <summary>
    ''' Each accessor casts _container to MUFUIDTable on every call, so the row must belong to a
    ''' MUFUIDTable.
    ''' </summary>
    Public Class MUFUIDRow
      Inherits ModelRow

      Public Sub New(table As MUFUIDTable)
        MyBase.New(table)
      End Sub

      Public Property PKEY() As String
        Get
          Return Me.Get(CType(_container, MUFUIDTable).PKEYColumn)
        End Get
        Set(value As String)
          Me.Set(CType(_container, MUFUIDTable).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY() As String
        Get
          Return Me.Get(CType(_container, MUFUIDTable).REFPKEYColumn)
        End Get
        Set(value As String)
          Me.Set(CType(_container, MUFUIDTable).REFPKEYColumn, value)
        End Set
      End Property

      Public Property IDX() As Integer
        Get
          Return Me.Get(CType(_container, MUFUIDTable).IDXColumn)
        End Get
        Set(value As Integer)
          Me.Set(CType(_container, MUFUIDTable).IDXColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Copied from VALUEDB by the ADRSST04Row.MUFUID setter whenever that setter changes the
      ''' value.
      ''' </summary>
      Public Property VALUE() As String
        Get
          Return Me.Get(CType(_container, MUFUIDTable).VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(CType(_container, MUFUIDTable).VALUEColumn, value)
        End Set
      End Property

      Public Property VALUEFIC() As String
        Get
          Return Me.Get(CType(_container, MUFUIDTable).VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(CType(_container, MUFUIDTable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE() As String
        Get
          Return Me.Get(CType(_container, MUFUIDTable).VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(CType(_container, MUFUIDTable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(CType(_container, MUFUIDTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(CType(_container, MUFUIDTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' This is the value the ADRSST04Row.MUFUID setter compares against before writing both
      ''' VALUEDB and VALUE.
      ''' </summary>
      Public Property VALUEDB() As String
        Get
          Return Me.Get(CType(_container, MUFUIDTable).VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(CType(_container, MUFUIDTable).VALUEDBColumn, value)
        End Set
      End Property

    End Class

  End Class

#End Region

#Region "VIEW-ROWVIEW"

  Partial Public Class ADRSST04RowView
    Inherits ModelRowView

    ''' <summary>
    ''' Each property casts _container to ADRSST04View to reach its view column, so this row view
    ''' must belong to an ADRSST04View whose CreateColumns has already run.
    ''' </summary>
    <System.ComponentModel.DisplayName("MUFUVALUE")>
    Public Property ADRSST04_MUFUVALUE() As String
      Get
        Return Me.Get(CType(_container, ADRSST04View).ADRSST04_MUFUVALUEColumn)
      End Get
      Set(value As String)
        Me.Set(CType(_container, ADRSST04View).ADRSST04_MUFUVALUEColumn, value)
      End Set
    End Property

    ''' <summary>
    ''' The display name MUFUID_DESC matches the row-level property that also reads VALUE.
    ''' </summary>
    <System.ComponentModel.DisplayName("MUFUID_DESC")>
    Public Property MUFUID_VALUE() As String
      Get
        Return Me.Get(CType(_container, ADRSST04View).MUFUID_VALUEColumn)
      End Get
      Set(value As String)
        Me.Set(CType(_container, ADRSST04View).MUFUID_VALUEColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("MUFUID_VALUEFIC")>
    Public Property MUFUID_VALUEFIC() As String
      Get
        Return Me.Get(CType(_container, ADRSST04View).MUFUID_VALUEFICColumn)
      End Get
      Set(value As String)
        Me.Set(CType(_container, ADRSST04View).MUFUID_VALUEFICColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("MUFUID_VALUEQMODE")>
    Public Property MUFUID_VALUEQMODE() As String
      Get
        Return Me.Get(CType(_container, ADRSST04View).MUFUID_VALUEQMODEColumn)
      End Get
      Set(value As String)
        Me.Set(CType(_container, ADRSST04View).MUFUID_VALUEQMODEColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("MUFUID_VALUEINFOCONDPARAM")>
    Public Property MUFUID_VALUEINFOCONDPARAM() As String
      Get
        Return Me.Get(CType(_container, ADRSST04View).MUFUID_VALUEINFOCONDPARAMColumn)
      End Get
      Set(value As String)
        Me.Set(CType(_container, ADRSST04View).MUFUID_VALUEINFOCONDPARAMColumn, value)
      End Set
    End Property

    ''' <summary>
    ''' This setter writes through the view column, not through ADRSST04Row.MUFUID, which is the
    ''' setter above that also copies the value into VALUE.
    ''' </summary>
    <System.ComponentModel.DisplayName("MUFUID")>
    Public Property MUFUID_VALUEDB() As String
      Get
        Return Me.Get(CType(_container, ADRSST04View).MUFUID_VALUEDBColumn)
      End Get
      Set(value As String)
        Me.Set(CType(_container, ADRSST04View).MUFUID_VALUEDBColumn, value)
      End Set
    End Property

  End Class

#End Region

End Class
End Namespace
