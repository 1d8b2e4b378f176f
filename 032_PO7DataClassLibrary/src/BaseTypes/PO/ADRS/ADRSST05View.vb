' Defines a model view that shows each ADRSST05 row together with values from two child tables,
' AMTKRZPER07 and AMTKRZBEA, whose rows point back to their parent through REFPKEY = parent PKEY.
' ADRSST05Table is the main table. Its parent-table constructor builds the two child tables and
' the PKEY-to-REFPKEY relations. Its rows expose each child's VALUEDB and VALUE as plain string
' properties, and create the child row the first time it is needed. ADRSST05View.CreateColumns
' looks up the three tables by name and wraps selected source columns as view columns with
' table-prefixed names. ADRSST05RowView then reads and writes row data through those view columns.
' In every table constructor the order matters: column objects first, then AddColumns, then child
' tables and relations, and InitClass last.
Namespace BaseTypes.PO.ADRS

  ''' <summary>
  ''' Every constructor passes the same view name "ADRS_ADRSST05" to the base class. The overloads
  ''' differ only in whether the view is rooted at the table or hangs off a parent row through a
  ''' relation.
  ''' </summary>
  Public Class ADRSST05View

    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' These view columns stay Nothing until CreateColumns runs. The public properties below return
    ''' them unchanged, so reading a property before that point yields Nothing.
    ''' </summary>
    Protected _ADRSST05_VOLLMNRColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _AMTKRZPER07_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _AMTKRZPER07_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _AMTKRZPER07_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _AMTKRZPER07_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _AMTKRZPER07_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _AMTKRZPER07_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _AMTKRZBEA_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _AMTKRZBEA_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _AMTKRZBEA_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _AMTKRZBEA_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _AMTKRZBEA_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

    ''' <summary>
    ''' Root view over the main table with no parent row. ADRSST05Table.CreateView uses this
    ''' constructor when it is given no parent row.
    ''' </summary>
    Public Sub New(ByVal mt As ADRSST05Table)
      MyBase.New("ADRS_ADRSST05", mt)
    End Sub

    ''' <summary>
    ''' The four parent-row overloads match, one for one, the four row types that
    ''' ADRSST05Table.CreateView checks for. Each passes the relation through so the base view can
    ''' restrict itself to that parent's rows.
    ''' </summary>
    Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("ADRS_ADRSST05", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("ADRS_ADRSST05", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As ADRSST05RowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("ADRS_ADRSST05", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As ADRSST05Table.ADRSST05Row, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("ADRS_ADRSST05", parentRow, relation)
    End Sub

    ''' <summary>
    ''' The three tables are fetched from _tables by their table names. DirectCast throws an
    ''' InvalidCastException if an entry under one of these names has a different type.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      Dim mt As ADRSST05Table = DirectCast(_tables.Value("ADRSST05"), ADRSST05Table)
      Dim mt_AMTKRZPER07 As AMTKRZPER07Table = DirectCast(_tables.Value("AMTKRZPER07"), AMTKRZPER07Table)
      Dim mt_AMTKRZBEA As AMTKRZBEATable = DirectCast(_tables.Value("AMTKRZBEA"), AMTKRZBEATable)

      ' Each view column gets a name made of source table plus source column, wraps that source
      ' column, and is added to Columns. The property names in ADRSST05RowView follow this same
      ' naming, minus the "Column" suffix.
      _ADRSST05_VOLLMNRColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSST05_VOLLMNR", mt.VOLLMNRColumn, Nothing, Nothing)
      Columns.Add(_ADRSST05_VOLLMNRColumn)
      ' Six columns come from AMTKRZPER07, VALUE1 included. Only five come from AMTKRZBEA below,
      ' because AMTKRZBEATable declares no VALUE1 column.
      _AMTKRZPER07_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AMTKRZPER07_VALUE", mt_AMTKRZPER07.VALUEColumn, Nothing, Nothing)
      Columns.Add(_AMTKRZPER07_VALUEColumn)
      _AMTKRZPER07_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AMTKRZPER07_VALUEFIC", mt_AMTKRZPER07.VALUEFICColumn, Nothing, Nothing)
      Columns.Add(_AMTKRZPER07_VALUEFICColumn)
      _AMTKRZPER07_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AMTKRZPER07_VALUEQMODE", mt_AMTKRZPER07.VALUEQMODEColumn, Nothing, Nothing)
      Columns.Add(_AMTKRZPER07_VALUEQMODEColumn)
      _AMTKRZPER07_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AMTKRZPER07_VALUEINFOCONDPARAM", mt_AMTKRZPER07.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_AMTKRZPER07_VALUEINFOCONDPARAMColumn)
      _AMTKRZPER07_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AMTKRZPER07_VALUEDB", mt_AMTKRZPER07.VALUEDBColumn, Nothing, Nothing)
      Columns.Add(_AMTKRZPER07_VALUEDBColumn)
      _AMTKRZPER07_VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AMTKRZPER07_VALUE1", mt_AMTKRZPER07.VALUE1Column, Nothing, Nothing)
      Columns.Add(_AMTKRZPER07_VALUE1Column)
      ' The AMTKRZBEA block repeats the AMTKRZPER07 pattern, in the same column order but without
      ' VALUE1.
      _AMTKRZBEA_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AMTKRZBEA_VALUE", mt_AMTKRZBEA.VALUEColumn, Nothing, Nothing)
      Columns.Add(_AMTKRZBEA_VALUEColumn)
      _AMTKRZBEA_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AMTKRZBEA_VALUEFIC", mt_AMTKRZBEA.VALUEFICColumn, Nothing, Nothing)
      Columns.Add(_AMTKRZBEA_VALUEFICColumn)
      _AMTKRZBEA_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AMTKRZBEA_VALUEQMODE", mt_AMTKRZBEA.VALUEQMODEColumn, Nothing, Nothing)
      Columns.Add(_AMTKRZBEA_VALUEQMODEColumn)
      _AMTKRZBEA_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AMTKRZBEA_VALUEINFOCONDPARAM", mt_AMTKRZBEA.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_AMTKRZBEA_VALUEINFOCONDPARAMColumn)
      _AMTKRZBEA_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AMTKRZBEA_VALUEDB", mt_AMTKRZBEA.VALUEDBColumn, Nothing, Nothing)
      Columns.Add(_AMTKRZBEA_VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' Like the other column properties, this getter only returns the field that CreateColumns
    ''' assigned. It is the handle ADRSST05RowView passes to Get and Set.
    ''' </summary>
    Public ReadOnly Property ADRSST05_VOLLMNRColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _ADRSST05_VOLLMNRColumn
      End Get
    End Property
    Public ReadOnly Property AMTKRZPER07_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _AMTKRZPER07_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property AMTKRZPER07_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _AMTKRZPER07_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property AMTKRZPER07_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _AMTKRZPER07_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property AMTKRZPER07_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _AMTKRZPER07_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property AMTKRZPER07_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _AMTKRZPER07_VALUEDBColumn
      End Get
    End Property
    Public ReadOnly Property AMTKRZPER07_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _AMTKRZPER07_VALUE1Column
      End Get
    End Property
    Public ReadOnly Property AMTKRZBEA_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _AMTKRZBEA_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property AMTKRZBEA_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _AMTKRZBEA_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property AMTKRZBEA_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _AMTKRZBEA_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property AMTKRZBEA_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _AMTKRZBEA_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property AMTKRZBEA_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _AMTKRZBEA_VALUEDBColumn
      End Get
    End Property
    ''' <summary>
    ''' Wraps a main-table row in the typed row view. The DirectCast requires innerRow to be an
    ''' ADRSST05Row; any other row type throws an InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New ADRSST05RowView(Me, DirectCast(innerRow, ADRSST05Table.ADRSST05Row))
    End Function

    ''' <summary>
    ''' Reports the same type that NewRow creates, so the two stay consistent for callers that check
    ''' RowType.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(ADRSST05RowView)
      End Get
    End Property

    ''' <summary>
    ''' Main table with seven columns and PKEY as primary key. Built with a parent ADRSTable, it
    ''' owns the AMTKRZPER07 and AMTKRZBEA child tables and the relations to them.
    ''' </summary>
    Public Class ADRSST05Table

      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' ReadOnly fields may be assigned only in the constructors. Both constructors assign all
      ''' seven before AddColumns reads them.
      ''' </summary>
      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly USERDATZUIDBERColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly USERDATAENIDBERColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly REFPKEYMAINColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
      Public ReadOnly VOLLMNRColumn As ObroFen.Data.Generic.ModelColumn(Of String)

      ''' <summary>
      ''' Protected constructor used only by Clone. It adds the columns but creates no child tables
      ''' and no relations, unlike the constructor that takes a parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("ADRSST05")
        ' IsPKey marks PKEY as the table's key column. InitRow later fills this key with the row's
        ' RowIdentifier.
        Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Me.USERDATZUIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATZUIDBER")
        Me.USERDATAENIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATAENIDBER")
        Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
        Me.REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN")
        Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
        Me.VOLLMNRColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VOLLMNR")

        ' AddColumns must come after the field assignments above, or it would add Nothing entries.
        ' InitClass runs last, once the columns are in place.
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' The order here is required. CreateRelation looks up "AMTKRZPER07" and "AMTKRZBEA" by name
      ''' through Column(...), so CreateChildTables must have created those tables first.
      ''' </summary>
      Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
        MyBase.New("ADRSST05", parentTable)
        Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Me.USERDATZUIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATZUIDBER")
        Me.USERDATAENIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATAENIDBER")
        Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
        Me.REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN")
        Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
        Me.VOLLMNRColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VOLLMNR")

        AddColumns()
        CreateChildTables()
        ' Links this table's PKEY to each child's REFPKEY. This is the same key pair that
        ' ADRSST05Row uses to find its child rows through the REFPKEY index.
        CreateRelation("ADRSST05_AMTKRZPER07", Columns.Column("PKEY"), Column("AMTKRZPER07", "REFPKEY"), True)
        CreateRelation("ADRSST05_AMTKRZBEA", Columns.Column("PKEY"), Column("AMTKRZBEA", "REFPKEY"), True)
        InitClass()
      End Sub

      ''' <summary>
      ''' The clone starts from the protected constructor, so it has this table's columns but no
      ''' child tables or relations of its own. Anything beyond that depends on what InitClone
      ''' copies.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New ADRSST05Table())
      End Function

      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(USERDATZUIDBERColumn)
        Columns.Add(USERDATAENIDBERColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(REFPKEYMAINColumn)
        Columns.Add(IDXColumn)
        Columns.Add(VOLLMNRColumn)
      End Sub

      ''' <remarks>Overwrite for special initalization of child tables</remarks>
      Protected Overridable Sub CreateChildTables()
        ' The locals are never read again. The child tables are reached afterwards only by name:
        ' through Column(...) in the constructor and through GetSafeChildTableProperties in
        ' ADRSST05Row.
        Dim dummy1 As New AMTKRZPER07Table(Me)
        Dim dummy2 As New AMTKRZBEATable(Me)
      End Sub

      ''' <summary>
      ''' Chooses a constructor by the runtime type of parentRow. Nothing gives a root view; any
      ''' type not listed falls through to the base implementation. For example, an ADRSST05Row
      ''' matches the fourth branch and gets a view filtered by parentRelation from that row.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New ADRSST05View(Me)
        ElseIf TypeOf parentRow Is ADRSView.ADRSRowView Then
          Return New ADRSST05View(DirectCast(parentRow, ADRSView.ADRSRowView), parentRelation)
        ElseIf TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then
          Return New ADRSST05View(DirectCast(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
        ElseIf TypeOf parentRow Is ADRSST05View.ADRSST05RowView Then
          Return New ADRSST05View(DirectCast(parentRow, ADRSST05View.ADRSST05RowView), parentRelation)
        ElseIf TypeOf parentRow Is ADRSST05View.ADRSST05Table.ADRSST05Row Then
          Return New ADRSST05View(DirectCast(parentRow, ADRSST05View.ADRSST05Table.ADRSST05Row), parentRelation)
        End If

        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      ''' <summary>
      ''' Fills the primary key with the row's RowIdentifier, so a new row has a key before it is
      ''' added to a table. ADRSST05Row later replaces this key with a GUID for child rows it
      ''' creates.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Only creates and initialises the row. It is not added to the table; the caller must call
      ''' AddRow, as the child get-or-create properties do.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New ADRSST05Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(ADRSST05Row)
        End Get
      End Property

      ''' <summary>
      ''' The main table reports StammTable; both child tables in this file report ChildTable.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.StammTable
        End Get
      End Property

      ''' <summary>
      ''' Typed accessors over the generic Get and Set. Each accessor takes its column from
      ''' _container cast to ADRSST05Table, so a row held by any other container type throws on
      ''' access.
      ''' </summary>
      Public Class ADRSST05Row

        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As ADRSST05Table)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' PKEY is the key the child properties search for in each child table's REFPKEY index.
        ''' Changing it after child rows exist leaves those rows pointing at the old value.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return [Get](Of String)(CType(_container, ADRSST05Table).PKEYColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, ADRSST05Table).PKEYColumn, value)
          End Set
        End Property

        Public Property USERDATZUIDBER As String
          Get
            Return [Get](Of String)(CType(_container, ADRSST05Table).USERDATZUIDBERColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, ADRSST05Table).USERDATZUIDBERColumn, value)
          End Set
        End Property

        Public Property USERDATAENIDBER As String
          Get
            Return [Get](Of String)(CType(_container, ADRSST05Table).USERDATAENIDBERColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, ADRSST05Table).USERDATAENIDBERColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return [Get](Of String)(CType(_container, ADRSST05Table).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, ADRSST05Table).REFPKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEYMAIN As String
          Get
            Return [Get](Of String)(CType(_container, ADRSST05Table).REFPKEYMAINColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, ADRSST05Table).REFPKEYMAINColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' IDX is the only non-string column in this table. It is read and written as Integer
        ''' through the generic Get and Set.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return [Get](Of Integer)(CType(_container, ADRSST05Table).IDXColumn)
          End Get
          Set(value As Integer)
            [Set](Of Integer)(CType(_container, ADRSST05Table).IDXColumn, value)
          End Set
        End Property

        Public Property VOLLMNR As String
          Get
            Return [Get](Of String)(CType(_container, ADRSST05Table).VOLLMNRColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, ADRSST05Table).VOLLMNRColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Get-or-create: searches the AMTKRZPER07 child table's REFPKEY index for rows matching
        ''' this PKEY and returns the first match, ignoring any others. When no row matches, a new
        ''' child row is created, keyed to this row and added to the table. So even reading this
        ''' property can add a row: for PKEY "A1" with no child yet, the first read adds one with
        ''' REFPKEY "A1".
        ''' </summary>
        Public ReadOnly Property AMTKRZPER07_Row As AMTKRZPER07Table.AMTKRZPER07Row
          Get
            Dim mt As AMTKRZPER07Table = CType(GetSafeChildTableProperties("AMTKRZPER07"), AMTKRZPER07Table)
            Dim rows = mt.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {mt.REFPKEYColumn}).Rows(Me.PKEY)
            If rows.Count <> 0 Then
              Return CType(rows(0), AMTKRZPER07Table.AMTKRZPER07Row)
            Else
              Dim result = CType(mt.NewRow(), AMTKRZPER07Table.AMTKRZPER07Row)
              ' A GUID formatted with "N" is 32 hex digits without hyphens. It overwrites the
              ' RowIdentifier that InitRow put into PKEY.
              result.PKEY = System.Guid.NewGuid().ToString("N")
              ' Setting REFPKEY before AddRow is what lets the next lookup find this row under
              ' this parent's PKEY.
              result.REFPKEY = Me.PKEY
              mt.AddRow(result)
              Return result
            End If
          End Get
        End Property


        ''' <summary>
        ''' Reads and writes the child row's VALUEDB. Either direction may create the child row
        ''' through AMTKRZPER07_Row.
        ''' </summary>
        Public Property AMTKRZPER07 As String
          Get
            Return AMTKRZPER07_Row.VALUEDB
          End Get
          Set(value As String)
            ' The With block evaluates AMTKRZPER07_Row once, so the comparison and all three
            ' writes apply to the same child row.
            With AMTKRZPER07_Row
              ' Writes happen only when Compare.String reports a difference. Example: VALUEDB "X"
              ' set to "Y" makes VALUEDB "Y" and VALUE "Y" and clears VALUE1; setting "Y" again
              ' changes nothing, and VALUE1 keeps its value.
              If ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) = False Then
                .VALUEDB = value
                .VALUE = value
                .VALUE1 = Nothing
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns the child's VALUE. After a changing write through AMTKRZPER07, VALUE equals the
        ''' new stored value until something else writes VALUE.
        ''' </summary>
        Public ReadOnly Property AMTKRZPER07_DESC As String
          Get
            Return AMTKRZPER07_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same get-or-create lookup as AMTKRZPER07_Row, run against the AMTKRZBEA child table. A
        ''' read with no matching child adds a new row with a GUID PKEY and REFPKEY set to this
        ''' PKEY.
        ''' </summary>
        Public ReadOnly Property AMTKRZBEA_Row As AMTKRZBEATable.AMTKRZBEARow
          Get
            Dim mt As AMTKRZBEATable = CType(GetSafeChildTableProperties("AMTKRZBEA"), AMTKRZBEATable)
            Dim rows = mt.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {mt.REFPKEYColumn}).Rows(Me.PKEY)
            If rows.Count <> 0 Then
              Return CType(rows(0), AMTKRZBEATable.AMTKRZBEARow)
            Else
              Dim result = CType(mt.NewRow(), AMTKRZBEATable.AMTKRZBEARow)
              result.PKEY = System.Guid.NewGuid().ToString("N")
              result.REFPKEY = Me.PKEY
              mt.AddRow(result)
              Return result
            End If
          End Get
        End Property


        ''' <summary>
        ''' Same change check as the AMTKRZPER07 setter. It writes only VALUEDB and VALUE, because
        ''' the AMTKRZBEA table has no VALUE1 column to clear.
        ''' </summary>
        Public Property AMTKRZBEA As String
          Get
            Return AMTKRZBEA_Row.VALUEDB
          End Get
          Set(value As String)
            With AMTKRZBEA_Row
              If ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) = False Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns the AMTKRZBEA child's VALUE, creating the child row first if none matches this
        ''' PKEY.
        ''' </summary>
        Public ReadOnly Property AMTKRZBEA_DESC As String
          Get
            Return AMTKRZBEA_Row.VALUE
          End Get
        End Property

      End Class

    End Class

    ''' <summary>
    ''' Child table with nine columns, linked to its parent through REFPKEY. It defines no child
    ''' tables, relations or CreateView override of its own.
    ''' </summary>
    Public Class AMTKRZPER07Table

      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String)

      ''' <summary>
      ''' Protected constructor used by Clone. It builds and adds the same columns as the
      ''' parent-table constructor.
      ''' </summary>
      Protected Sub New()
        MyBase.New("AMTKRZPER07")
        Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
        Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
        Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
        Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
        Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
        Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
        Me.VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Takes the parent ADRSST05Table but creates no relation itself. The parent's constructor
      ''' creates the ADRSST05_AMTKRZPER07 relation after this table exists.
      ''' </summary>
      Public Sub New(ByVal parentTable As ADRSST05View.ADRSST05Table)
        MyBase.New("AMTKRZPER07", parentTable)
        Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
        Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
        Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
        Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
        Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
        Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
        Me.VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1")
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New AMTKRZPER07Table())
      End Function

      Protected Sub AddColumns()
        Me.Columns.Add(Me.PKEYColumn)
        Me.Columns.Add(Me.REFPKEYColumn)
        Me.Columns.Add(Me.IDXColumn)
        Me.Columns.Add(Me.VALUEColumn)
        Me.Columns.Add(Me.VALUEFICColumn)
        Me.Columns.Add(Me.VALUEQMODEColumn)
        Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me.VALUEDBColumn)
        Me.Columns.Add(Me.VALUE1Column)
      End Sub

      ''' <summary>
      ''' Same key rule as the main table: PKEY starts as RowIdentifier. ADRSST05Row replaces it
      ''' with a GUID when it creates the row.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New AMTKRZPER07Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(AMTKRZPER07Row)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.ChildTable
        End Get
      End Property

      ''' <summary>
      ''' Typed accessors for AMTKRZPER07 rows. Each one casts _container to AMTKRZPER07Table to
      ''' reach its column.
      ''' </summary>
      Public Class AMTKRZPER07Row

        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As AMTKRZPER07Table)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return [Get](Of String)(CType(_container, AMTKRZPER07Table).PKEYColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, AMTKRZPER07Table).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' REFPKEY holds the owning ADRSST05 row's PKEY. ADRSST05Row looks child rows up through an
        ''' index on this column.
        ''' </summary>
        Public Property REFPKEY As String
          Get
            Return [Get](Of String)(CType(_container, AMTKRZPER07Table).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, AMTKRZPER07Table).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return [Get](Of Integer)(CType(_container, AMTKRZPER07Table).IDXColumn)
          End Get
          Set(value As Integer)
            [Set](Of Integer)(CType(_container, AMTKRZPER07Table).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return [Get](Of String)(CType(_container, AMTKRZPER07Table).VALUEColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, AMTKRZPER07Table).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return [Get](Of String)(CType(_container, AMTKRZPER07Table).VALUEFICColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, AMTKRZPER07Table).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return [Get](Of String)(CType(_container, AMTKRZPER07Table).VALUEQMODEColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, AMTKRZPER07Table).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](Of String)(CType(_container, AMTKRZPER07Table).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, AMTKRZPER07Table).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUEDB is the value read and written through ADRSST05Row.AMTKRZPER07. VALUE is read
        ''' through AMTKRZPER07_DESC.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return [Get](Of String)(CType(_container, AMTKRZPER07Table).VALUEDBColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, AMTKRZPER07Table).VALUEDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE1 exists only in this child table. ADRSST05Row's AMTKRZPER07 setter clears it
        ''' whenever VALUEDB changes.
        ''' </summary>
        Public Property VALUE1 As String
          Get
            Return [Get](Of String)(CType(_container, AMTKRZPER07Table).VALUE1Column)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, AMTKRZPER07Table).VALUE1Column, value)
          End Set
        End Property
      End Class

    End Class

    ''' <summary>
    ''' Same layout as AMTKRZPER07Table without VALUE1, eight columns in all. Its rows are found and
    ''' created by ADRSST05Row.AMTKRZBEA_Row.
    ''' </summary>
    Public Class AMTKRZBEATable

      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

      ''' <summary>
      ''' Protected constructor used by Clone. It builds and adds the same eight columns as the
      ''' parent-table constructor.
      ''' </summary>
      Protected Sub New()
        MyBase.New("AMTKRZBEA")
        Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
        Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
        Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
        Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
        Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
        Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' The parent's constructor creates the ADRSST05_AMTKRZBEA relation after this table exists.
      ''' This constructor only builds and adds the columns.
      ''' </summary>
      Public Sub New(ByVal parentTable As ADRSST05View.ADRSST05Table)
        MyBase.New("AMTKRZBEA", parentTable)
        Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
        Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
        Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
        Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
        Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
        Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New AMTKRZBEATable())
      End Function

      Protected Sub AddColumns()
        Me.Columns.Add(Me.PKEYColumn)
        Me.Columns.Add(Me.REFPKEYColumn)
        Me.Columns.Add(Me.IDXColumn)
        Me.Columns.Add(Me.VALUEColumn)
        Me.Columns.Add(Me.VALUEFICColumn)
        Me.Columns.Add(Me.VALUEQMODEColumn)
        Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me.VALUEDBColumn)
      End Sub

      ''' <summary>
      ''' PKEY starts as RowIdentifier. ADRSST05Row overwrites it with a GUID for rows it creates.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New AMTKRZBEARow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(AMTKRZBEARow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.ChildTable
        End Get
      End Property

      ''' <summary>
      ''' Typed accessors for AMTKRZBEA rows. Each one casts _container to AMTKRZBEATable to reach
      ''' its column.
      ''' </summary>
      Public Class AMTKRZBEARow

        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As AMTKRZBEATable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return [Get](Of String)(CType(_container, AMTKRZBEATable).PKEYColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, AMTKRZBEATable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return [Get](Of String)(CType(_container, AMTKRZBEATable).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, AMTKRZBEATable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return [Get](Of Integer)(CType(_container, AMTKRZBEATable).IDXColumn)
          End Get
          Set(value As Integer)
            [Set](Of Integer)(CType(_container, AMTKRZBEATable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return [Get](Of String)(CType(_container, AMTKRZBEATable).VALUEColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, AMTKRZBEATable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return [Get](Of String)(CType(_container, AMTKRZBEATable).VALUEFICColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, AMTKRZBEATable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return [Get](Of String)(CType(_container, AMTKRZBEATable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, AMTKRZBEATable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](Of String)(CType(_container, AMTKRZBEATable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, AMTKRZBEATable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUEDB is the value read and written through ADRSST05Row.AMTKRZBEA. VALUE is read
        ''' through AMTKRZBEA_DESC.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return [Get](Of String)(CType(_container, AMTKRZBEATable).VALUEDBColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, AMTKRZBEATable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class


    Partial Public Class ADRSST05RowView

      Inherits ObroFen.Data.ModelRowView

      ''' <summary>
      ''' Each row-view property reads or writes through the matching ADRSST05View column, taken
      ''' from _container cast to ADRSST05View. A container of any other type throws.
      ''' </summary>
      <System.ComponentModel.DisplayName("VOLLMNR")>
      Public Property ADRSST05_VOLLMNR As String
        Get
          Return Me.Get(Of String)(CType(Me._container, ADRSST05View).ADRSST05_VOLLMNRColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, ADRSST05View).ADRSST05_VOLLMNRColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The display name pairs this column, which wraps the child's VALUE, with
      ''' ADRSST05Row.AMTKRZPER07_DESC, which also returns VALUE.
      ''' </summary>
      <System.ComponentModel.DisplayName("AMTKRZPER07_DESC")>
      Public Property AMTKRZPER07_VALUE As String
        Get
          Return Me.Get(Of String)(CType(Me._container, ADRSST05View).AMTKRZPER07_VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, ADRSST05View).AMTKRZPER07_VALUEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("AMTKRZPER07_VALUEFIC")>
      Public Property AMTKRZPER07_VALUEFIC As String
        Get
          Return Me.Get(Of String)(CType(Me._container, ADRSST05View).AMTKRZPER07_VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, ADRSST05View).AMTKRZPER07_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("AMTKRZPER07_VALUEQMODE")>
      Public Property AMTKRZPER07_VALUEQMODE As String
        Get
          Return Me.Get(Of String)(CType(Me._container, ADRSST05View).AMTKRZPER07_VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, ADRSST05View).AMTKRZPER07_VALUEQMODEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("AMTKRZPER07_VALUEINFOCONDPARAM")>
      Public Property AMTKRZPER07_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(Of String)(CType(Me._container, ADRSST05View).AMTKRZPER07_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, ADRSST05View).AMTKRZPER07_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The display name pairs VALUEDB with ADRSST05Row.AMTKRZPER07, the property that reads and
      ''' writes VALUEDB on the child row.
      ''' </summary>
      <System.ComponentModel.DisplayName("AMTKRZPER07")>
      Public Property AMTKRZPER07_VALUEDB As String
        Get
          Return Me.Get(Of String)(CType(Me._container, ADRSST05View).AMTKRZPER07_VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, ADRSST05View).AMTKRZPER07_VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Wraps the VALUE1 column that the table row's AMTKRZPER07 setter clears when VALUEDB
      ''' changes.
      ''' </summary>
      <System.ComponentModel.DisplayName("AMTKRZPER07_VALUE1")>
      Public Property AMTKRZPER07_VALUE1 As String
        Get
          Return Me.Get(Of String)(CType(Me._container, ADRSST05View).AMTKRZPER07_VALUE1Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, ADRSST05View).AMTKRZPER07_VALUE1Column, value)
        End Set
      End Property

      ''' <summary>
      ''' Same pairing as for AMTKRZPER07: VALUE is shown under the name of the table row's _DESC
      ''' property.
      ''' </summary>
      <System.ComponentModel.DisplayName("AMTKRZBEA_DESC")>
      Public Property AMTKRZBEA_VALUE As String
        Get
          Return Me.Get(Of String)(CType(Me._container, ADRSST05View).AMTKRZBEA_VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, ADRSST05View).AMTKRZBEA_VALUEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("AMTKRZBEA_VALUEFIC")>
      Public Property AMTKRZBEA_VALUEFIC As String
        Get
          Return Me.Get(Of String)(CType(Me._container, ADRSST05View).AMTKRZBEA_VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, ADRSST05View).AMTKRZBEA_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("AMTKRZBEA_VALUEQMODE")>
      Public Property AMTKRZBEA_VALUEQMODE As String
        Get
          Return Me.Get(Of String)(CType(Me._container, ADRSST05View).AMTKRZBEA_VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, ADRSST05View).AMTKRZBEA_VALUEQMODEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("AMTKRZBEA_VALUEINFOCONDPARAM")>
      Public Property AMTKRZBEA_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(Of String)(CType(Me._container, ADRSST05View).AMTKRZBEA_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, ADRSST05View).AMTKRZBEA_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUEDB is shown under "AMTKRZBEA", matching the table row property that reads and writes
      ''' it.
      ''' </summary>
      <System.ComponentModel.DisplayName("AMTKRZBEA")>
      Public Property AMTKRZBEA_VALUEDB As String
        Get
          Return Me.Get(Of String)(CType(Me._container, ADRSST05View).AMTKRZBEA_VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, ADRSST05View).AMTKRZBEA_VALUEDBColumn, value)
        End Set
      End Property


    End Class


  End Class


End Namespace
