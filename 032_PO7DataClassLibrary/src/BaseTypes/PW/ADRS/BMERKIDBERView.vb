' Defines a data model for BMERKIDBER records in two levels. A nested table class holds thirteen
' stored columns and a typed row accessor for each. The outer view exposes ten of those columns
' under BMERKIDBER_-prefixed names through its own row-view type. The table builds its schema in
' its constructors and stamps each new row's key from the row identifier. Its CreateView picks the
' view constructor that matches the parent row it is given, so a view can sit below a P5ADRS row
' or below another BMERKIDBER row. The view finds the table under the key BMERKIDBER when it
' creates its columns, and NewRow wraps each table row in a BMERKIDBERRowView whose properties
' read and write through those view columns.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Imports PatConstants

Namespace BaseTypes.PW.ADRS

''' <summary>
''' View registered under the name P5ADRS_BMERKIDBER. All five constructors pass this same literal
''' to the base, so renaming the view means changing every call.
''' </summary>
Public Class BMERKIDBERView
  Inherits ObroFen.Data.Specialized.ModelView


  ' ''' <summary>
  ' ''' Initialisiert ein neues Object dieser Klasse aus der übergebenen Tabelle
  ' ''' </summary>
  ' ''' <param name="mt">[in] Tabelle</param>
  Public Sub New(ByVal mt As BMERKIDBERTable)
    ' Builds a top-level view directly on a table, with no parent row. BMERKIDBERTable.CreateView
    ' uses this form when it receives no parent row.
    MyBase.New("P5ADRS_BMERKIDBER", mt)
  End Sub

#Region " Constructors for cloning "

  ''' <summary>
  ''' Cloning constructors, one for each parent-row type that BMERKIDBERTable.CreateView recognises.
  ''' Each forwards the parent row and relation so the base can bind the view to that parent; the
  ''' two P5ADRS overloads attach the view below a P5ADRS row.
  ''' </summary>
  Public Sub New(ByVal parentRow As P5ADRSView.P5ADRSRowView, ByVal relation As ModelRelation)
    MyBase.New("P5ADRS_BMERKIDBER", parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As P5ADRSView.P5ADRSTable.P5ADRSRow, ByVal relation As ModelRelation)
    MyBase.New("P5ADRS_BMERKIDBER", parentRow, relation)
  End Sub

  ''' <summary>
  ''' Self-referencing overloads: the parent is itself a BMERKIDBER row view or table row, so views
  ''' of this type can nest below one another through the given relation.
  ''' </summary>
  Public Sub New(ByVal parentRow As BMERKIDBERRowView, ByVal relation As ModelRelation)
    MyBase.New("P5ADRS_BMERKIDBER", parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As BMERKIDBERTable.BMERKIDBERRow, ByVal relation As ModelRelation)
    MyBase.New("P5ADRS_BMERKIDBER", parentRow, relation)
  End Sub

#End Region

  ' ''' <summary>
  ' ''' Anlegen der Spalten
  ' ''' </summary>
  Protected Overrides Sub CreateColumns()
    Dim mt As BMERKIDBERTable
    ' The key BMERKIDBER matches the name BMERKIDBERTable passes to its base constructor. If the
    ' stored entry is some other table type, the CType throws InvalidCastException.
    mt = CType(_tables.Value("BMERKIDBER"), BMERKIDBERTable)
    ' Each view column pairs a BMERKIDBER_-prefixed name with the table column it reads from, and
    ' both type arguments are String to match the String table columns. The field is assigned as
    ' well as added, because the row-view properties reach the column through the field, not
    ' through the collection.
    _BMERKIDBER_IDColumn = New ModelColumn(Of String, String)("BMERKIDBER_ID", mt.IDColumn)

    ' The order of these Add calls sets the view's column order. PKEY, REFPKEY and IDX are never
    ' mapped, so they cannot be reached through the view or its rows.
    MyBase.Columns.Add(_BMERKIDBER_IDColumn)

    _BMERKIDBER_IDFICColumn = New ModelColumn(Of String, String)("BMERKIDBER_IDFIC", mt.IDFICColumn)

    MyBase.Columns.Add(_BMERKIDBER_IDFICColumn)

    _BMERKIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("BMERKIDBER_IDQMODE", mt.IDQMODEColumn)

    MyBase.Columns.Add(_BMERKIDBER_IDQMODEColumn)

    _BMERKIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BMERKIDBER_IDINFOCONDPARAM", mt.IDINFOCONDPARAMColumn)

    MyBase.Columns.Add(_BMERKIDBER_IDINFOCONDPARAMColumn)

    _BMERKIDBER_IDDBColumn = New ModelColumn(Of String, String)("BMERKIDBER_IDDB", mt.IDDBColumn)

    MyBase.Columns.Add(_BMERKIDBER_IDDBColumn)

    ' VALUE maps to BMERKIDBER_VALUE, which the row view labels BMERKIDBER_DESC for display.
    _BMERKIDBER_VALUEColumn = New ModelColumn(Of String, String)("BMERKIDBER_VALUE", mt.VALUEColumn)

    MyBase.Columns.Add(_BMERKIDBER_VALUEColumn)

    _BMERKIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("BMERKIDBER_VALUEFIC", mt.VALUEFICColumn)

    MyBase.Columns.Add(_BMERKIDBER_VALUEFICColumn)

    _BMERKIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("BMERKIDBER_VALUEQMODE", mt.VALUEQMODEColumn)

    MyBase.Columns.Add(_BMERKIDBER_VALUEQMODEColumn)

    _BMERKIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BMERKIDBER_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn)

    MyBase.Columns.Add(_BMERKIDBER_VALUEINFOCONDPARAMColumn)

    ' Last mapped column; the row view shows it under the display name BMERKIDBER rather than
    ' VALUEDB.
    _BMERKIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("BMERKIDBER_VALUEDB", mt.VALUEDBColumn)

    MyBase.Columns.Add(_BMERKIDBER_VALUEDBColumn)

  End Sub

  ''' <summary>
  ''' The backing fields hold Nothing until CreateColumns assigns them. The public properties and
  ''' every row-view accessor therefore depend on CreateColumns having run before any row value is
  ''' read or written.
  ''' </summary>
  Protected _BMERKIDBER_IDColumn As ModelColumn(Of String, String)

  ''' <summary>
  ''' BMERKIDBERRowView uses this accessor to address the column. It returns the same instance that
  ''' CreateColumns added to Columns.
  ''' </summary>
  Public ReadOnly Property BMERKIDBER_IDColumn() As ModelColumn(Of String, String)
    Get
      Return Me._BMERKIDBER_IDColumn
    End Get
  End Property

  Protected _BMERKIDBER_IDFICColumn As ModelColumn(Of String, String)

  Public ReadOnly Property BMERKIDBER_IDFICColumn() As ModelColumn(Of String, String)
    Get
      Return Me._BMERKIDBER_IDFICColumn
    End Get
  End Property

  Protected _BMERKIDBER_IDQMODEColumn As ModelColumn(Of String, String)

  Public ReadOnly Property BMERKIDBER_IDQMODEColumn() As ModelColumn(Of String, String)
    Get
      Return Me._BMERKIDBER_IDQMODEColumn
    End Get
  End Property

  Protected _BMERKIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)

  Public ReadOnly Property BMERKIDBER_IDINFOCONDPARAMColumn() As ModelColumn(Of String, String)
    Get
      Return Me._BMERKIDBER_IDINFOCONDPARAMColumn
    End Get
  End Property

  Protected _BMERKIDBER_IDDBColumn As ModelColumn(Of String, String)

  Public ReadOnly Property BMERKIDBER_IDDBColumn() As ModelColumn(Of String, String)
    Get
      Return Me._BMERKIDBER_IDDBColumn
    End Get
  End Property

  ''' <summary>
  ''' The VALUE group mirrors the ID group one for one. VALUE, VALUEFIC, VALUEQMODE,
  ''' VALUEINFOCONDPARAM and VALUEDB carry the same suffixes as the ID columns.
  ''' </summary>
  Protected _BMERKIDBER_VALUEColumn As ModelColumn(Of String, String)

  Public ReadOnly Property BMERKIDBER_VALUEColumn() As ModelColumn(Of String, String)
    Get
      Return Me._BMERKIDBER_VALUEColumn
    End Get
  End Property

  Protected _BMERKIDBER_VALUEFICColumn As ModelColumn(Of String, String)

  Public ReadOnly Property BMERKIDBER_VALUEFICColumn() As ModelColumn(Of String, String)
    Get
      Return Me._BMERKIDBER_VALUEFICColumn
    End Get
  End Property

  Protected _BMERKIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)

  Public ReadOnly Property BMERKIDBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
    Get
      Return Me._BMERKIDBER_VALUEQMODEColumn
    End Get
  End Property

  Protected _BMERKIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

  Public ReadOnly Property BMERKIDBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
    Get
      Return Me._BMERKIDBER_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Protected _BMERKIDBER_VALUEDBColumn As ModelColumn(Of String, String)

  Public ReadOnly Property BMERKIDBER_VALUEDBColumn() As ModelColumn(Of String, String)
    Get
      Return Me._BMERKIDBER_VALUEDBColumn
    End Get
  End Property

  ' ''' <summary>
  ' ''' Anlegen der View - Row
  ' ''' </summary>
  ' ''' <param name="innerRow">[in] innere Row</param>
  ' ''' <returns>View - Row</returns>
  Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
    ' Called to turn an inner table row into this view's row object. The CType throws
    ' InvalidCastException for any inner row that is not a BMERKIDBERRow, so the view works only
    ' over rows of BMERKIDBERTable.
    Return New BMERKIDBERRowView(Me, CType(innerRow, BMERKIDBERTable.BMERKIDBERRow))
  End Function

  ' ''' <summary>
  ' ''' Typ der kleinsten Einheit (Zeile)
  ' ''' </summary>
  ' ''' <returns>Datentyp als System.Type</returns>
  Public Overrides ReadOnly Property RowType() As System.Type
    Get
      ' Must name the type that NewRow actually creates, so these two members change together.
      Return GetType(BMERKIDBERRowView)
    End Get
  End Property

  '****************************************************************************************************
  '****************************************************************************************************

  '*****************************
  '****   T a b l e         ****
  '*****************************

#Region " Table "

  ''' <summary>
  ''' Lookup table with thirteen stored columns. Unlike the view, it also holds the PKEY key,
  ''' REFPKEY and the Integer column IDX.
  ''' </summary>
  Public Class BMERKIDBERTable
    Inherits ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' IsPKey marks PKEY as the key column, the only one declared here with that flag. InitRow
    ''' later fills the key from each new row's identifier.
    ''' </summary>
    Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
    Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
    Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
    Public ReadOnly IDColumn As New ModelColumn(Of String)("ID")
    Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC")
    Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE")
    Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM")
    Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB")
    Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
    Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
    Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
    Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
    Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

    ''' <summary>
    ''' Parameterless constructor, used by Clone, that builds a table with no parent. Columns are
    ''' added before InitClass so the full schema exists when InitClass runs.
    ''' </summary>
    Protected Sub New()
      MyBase.New("BMERKIDBER")
      AddColumns()
      InitClass()
    End Sub

    'Constructor for cloning
    Public Sub New(ByVal parentTable As P5ADRSView.P5ADRSTable)
      ' Cloning constructor that binds the table to a P5ADRS parent table. The schema is built in
      ' the same order as in the parameterless constructor.
      MyBase.New("BMERKIDBER", parentTable)
      AddColumns()
      InitClass()
    End Sub

    ' ''' <summary>
    ' ''' Create new instance of current table.
    ' ''' </summary>
    ' ''' <returns>New instance of current table</returns>
    ' ''' <remarks>Do not copy any data, only properties and schema of table</remarks>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      ' The clone gets its schema from AddColumns in the parameterless constructor, so only
      ' expressions and extended properties are copied. Rows and any parent table are not carried
      ' over.
      Dim cln As ObroFen.Data.ModelTable = New BMERKIDBERTable()
      MyBase.Expressions.CopyTo(cln.Expressions)
      MyBase.ExtendedProperties.CopyTo(CType(cln, ModelRowContainer).ExtendedProperties)
      Return cln
    End Function

    ' ''' <summary>
    ' ''' Anlegen der Spalten
    ' ''' </summary>
    Protected Sub AddColumns()

      ' Registers the thirteen column fields: PKEY, REFPKEY and IDX first, then the ID group, then
      ' the VALUE group.
      MyBase.Columns.Add(PKEYColumn)
      MyBase.Columns.Add(REFPKEYColumn)
      MyBase.Columns.Add(IDXColumn)
      MyBase.Columns.Add(IDColumn)
      MyBase.Columns.Add(IDFICColumn)
      MyBase.Columns.Add(IDQMODEColumn)
      MyBase.Columns.Add(IDINFOCONDPARAMColumn)
      MyBase.Columns.Add(IDDBColumn)
      MyBase.Columns.Add(VALUEColumn)
      MyBase.Columns.Add(VALUEFICColumn)
      MyBase.Columns.Add(VALUEQMODEColumn)
      MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
      MyBase.Columns.Add(VALUEDBColumn)
    End Sub

    '''' <summary>
    '''' Anlegen der View
    '''' </summary>
    '''' <param name="parentRelation">[in] Relation zur Parent-Row</param>
    '''' <param name="parentRow">[in] Parent-Row</param>
    '''' <returns>View</returns>
    Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
      ' A missing parent row yields a top-level view over this table.
      If parentRow Is Nothing Then
        Return New BMERKIDBERView(Me)
      ElseIf TypeOf parentRow Is P5ADRSView.P5ADRSRowView Then
        ' Each recognised parent-row type selects the view constructor with the same parameter
        ' type. The TypeOf checks run in this order, and the first match wins.
        Return New BMERKIDBERView(CType(parentRow, P5ADRSView.P5ADRSRowView), parentRelation)
      ElseIf TypeOf parentRow Is P5ADRSView.P5ADRSTable.P5ADRSRow Then
        Return New BMERKIDBERView(CType(parentRow, P5ADRSView.P5ADRSTable.P5ADRSRow), parentRelation)
      ElseIf TypeOf parentRow Is BMERKIDBERView.BMERKIDBERRowView Then
        Return New BMERKIDBERView(CType(parentRow, BMERKIDBERView.BMERKIDBERRowView), parentRelation)
      ElseIf TypeOf parentRow Is BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow Then
        Return New BMERKIDBERView(CType(parentRow, BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow), parentRelation)
      Else
        ' Any other parent-row type is handed to the base implementation unchanged.
        Return MyBase.CreateView(parentRelation, parentRow)
      End If

    End Function

    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      ' Writes the row's own identifier into the base's PrimaryKeyColumn, so every row is keyed as
      ' soon as it is created. For example, a row whose RowIdentifier is R1 starts with R1 as its
      ' key value.
      result.Item(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    Public Overrides Function NewRow() As ModelRowBase
      ' Creating rows through this method rather than the row constructor alone is what makes
      ' InitRow assign the key.
      Dim res As New BMERKIDBERRow(Me)
      Return InitRow(res)
    End Function


    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(BMERKIDBERRow)
      End Get
    End Property

    Public Overrides ReadOnly Property TableKind() As enumTableKind
      Get
        ' Reports this table as LookupBase to any caller that branches on enumTableKind.
        Return enumTableKind.LookupBase
      End Get
    End Property

    ''' <summary>
    ''' Typed row for the table. Each property reads or writes one column through the table that
    ''' contains the row.
    ''' </summary>
    Public Class BMERKIDBERRow
      Inherits ObroFen.Data.ModelRow

      Sub New(ByVal table As BMERKIDBERTable)
        MyBase.New(table)
      End Sub

      Public Property PKEY() As String
        Get
          ' _container is cast to BMERKIDBERTable on every access, so a row held by any other
          ' container type throws InvalidCastException.
          Return Me.Get(Of String)(CType(_container, BMERKIDBERTable).PKEYColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(Of String)(CType(_container, BMERKIDBERTable).PKEYColumn, Value)
        End Set
      End Property

      Public Property REFPKEY() As String
        Get
          Return Me.Get(Of String)(CType(_container, BMERKIDBERTable).REFPKEYColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(Of String)(CType(_container, BMERKIDBERTable).REFPKEYColumn, Value)
        End Set
      End Property

      Public Property IDX() As Integer
        Get
          ' IDX is the only Integer column; every other column of this table is String.
          Return Me.Get(Of Integer)(CType(_container, BMERKIDBERTable).IDXColumn)
        End Get
        Set(ByVal Value As Integer)
          Me.Set(Of Integer)(CType(_container, BMERKIDBERTable).IDXColumn, Value)
        End Set
      End Property

      Public Property ID() As String
        Get
          Return Me.Get(Of String)(CType(_container, BMERKIDBERTable).IDColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(Of String)(CType(_container, BMERKIDBERTable).IDColumn, Value)
        End Set
      End Property

      Public Property IDFIC() As String
        Get
          Return Me.Get(Of String)(CType(_container, BMERKIDBERTable).IDFICColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(Of String)(CType(_container, BMERKIDBERTable).IDFICColumn, Value)
        End Set
      End Property

      Public Property IDQMODE() As String
        Get
          Return Me.Get(Of String)(CType(_container, BMERKIDBERTable).IDQMODEColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(Of String)(CType(_container, BMERKIDBERTable).IDQMODEColumn, Value)
        End Set
      End Property

      Public Property IDINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(CType(_container, BMERKIDBERTable).IDINFOCONDPARAMColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(Of String)(CType(_container, BMERKIDBERTable).IDINFOCONDPARAMColumn, Value)
        End Set
      End Property

      Public Property IDDB() As String
        Get
          Return Me.Get(Of String)(CType(_container, BMERKIDBERTable).IDDBColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(Of String)(CType(_container, BMERKIDBERTable).IDDBColumn, Value)
        End Set
      End Property

      Public Property VALUE() As String
        Get
          Return Me.Get(Of String)(CType(_container, BMERKIDBERTable).VALUEColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(Of String)(CType(_container, BMERKIDBERTable).VALUEColumn, Value)
        End Set
      End Property

      Public Property VALUEFIC() As String
        Get
          Return Me.Get(Of String)(CType(_container, BMERKIDBERTable).VALUEFICColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(Of String)(CType(_container, BMERKIDBERTable).VALUEFICColumn, Value)
        End Set
      End Property

      Public Property VALUEQMODE() As String
        Get
          Return Me.Get(Of String)(CType(_container, BMERKIDBERTable).VALUEQMODEColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(Of String)(CType(_container, BMERKIDBERTable).VALUEQMODEColumn, Value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(CType(_container, BMERKIDBERTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(Of String)(CType(_container, BMERKIDBERTable).VALUEINFOCONDPARAMColumn, Value)
        End Set
      End Property

      Public Property VALUEDB() As String
        Get
          ' VALUEDB is the last stored column; its view counterpart is BMERKIDBER_VALUEDB.
          Return Me.Get(Of String)(CType(_container, BMERKIDBERTable).VALUEDBColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(Of String)(CType(_container, BMERKIDBERTable).VALUEDBColumn, Value)
        End Set
      End Property

    End Class

  End Class

#End Region

  '*****************************
  '****     R o w           ****
  '*****************************

#Region " Row "

  Partial Public Class BMERKIDBERRowView
    Inherits ObroFen.Data.ModelRowView

    ''' <summary>
    ''' DisplayName supplies the label that System.ComponentModel consumers, such as bound grids,
    ''' show for the property. For most properties here it is the table column name without the
    ''' BMERKIDBER_ prefix.
    ''' </summary>
    <System.ComponentModel.DisplayName("ID")>
    Public Property BMERKIDBER_ID() As String
      Get
        ' Reads through the parent view's column field, so the value comes from the ID column of
        ' the underlying table row. _container must be a BMERKIDBERView, or the CType throws
        ' InvalidCastException.
        Return Me.Get(Of String)(CType(_container, BMERKIDBERView).BMERKIDBER_IDColumn)
      End Get
      Set(ByVal Value As String)
        ' Writes go through the same view column, so they reach the ID column of the underlying
        ' table row.
        Me.Set(Of String)(CType(_container, BMERKIDBERView).BMERKIDBER_IDColumn, Value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("IDFIC")>
    Public Property BMERKIDBER_IDFIC() As String
      Get
        Return Me.Get(Of String)(CType(_container, BMERKIDBERView).BMERKIDBER_IDFICColumn)
      End Get
      Set(ByVal Value As String)
        Me.Set(Of String)(CType(_container, BMERKIDBERView).BMERKIDBER_IDFICColumn, Value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("IDQMODE")>
    Public Property BMERKIDBER_IDQMODE() As String
      Get
        Return Me.Get(Of String)(CType(_container, BMERKIDBERView).BMERKIDBER_IDQMODEColumn)
      End Get
      Set(ByVal Value As String)
        Me.Set(Of String)(CType(_container, BMERKIDBERView).BMERKIDBER_IDQMODEColumn, Value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("IDINFOCONDPARAM")>
    Public Property BMERKIDBER_IDINFOCONDPARAM() As String
      Get
        Return Me.Get(Of String)(CType(_container, BMERKIDBERView).BMERKIDBER_IDINFOCONDPARAMColumn)
      End Get
      Set(ByVal Value As String)
        Me.Set(Of String)(CType(_container, BMERKIDBERView).BMERKIDBER_IDINFOCONDPARAMColumn, Value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("IDDB")>
    Public Property BMERKIDBER_IDDB() As String
      Get
        Return Me.Get(Of String)(CType(_container, BMERKIDBERView).BMERKIDBER_IDDBColumn)
      End Get
      Set(ByVal Value As String)
        Me.Set(Of String)(CType(_container, BMERKIDBERView).BMERKIDBER_IDDBColumn, Value)
      End Set
    End Property

    ''' <summary>
    ''' Labelled BMERKIDBER_DESC rather than VALUE, so this value appears under that heading in
    ''' bound displays.
    ''' </summary>
    <System.ComponentModel.DisplayName("BMERKIDBER_DESC")>
    Public Property BMERKIDBER_VALUE() As String
      Get
        Return Me.Get(Of String)(CType(_container, BMERKIDBERView).BMERKIDBER_VALUEColumn)
      End Get
      Set(ByVal Value As String)
        Me.Set(Of String)(CType(_container, BMERKIDBERView).BMERKIDBER_VALUEColumn, Value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("VALUEFIC")>
    Public Property BMERKIDBER_VALUEFIC() As String
      Get
        Return Me.Get(Of String)(CType(_container, BMERKIDBERView).BMERKIDBER_VALUEFICColumn)
      End Get
      Set(ByVal Value As String)
        Me.Set(Of String)(CType(_container, BMERKIDBERView).BMERKIDBER_VALUEFICColumn, Value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("VALUEQMODE")>
    Public Property BMERKIDBER_VALUEQMODE() As String
      Get
        Return Me.Get(Of String)(CType(_container, BMERKIDBERView).BMERKIDBER_VALUEQMODEColumn)
      End Get
      Set(ByVal Value As String)
        Me.Set(Of String)(CType(_container, BMERKIDBERView).BMERKIDBER_VALUEQMODEColumn, Value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
    Public Property BMERKIDBER_VALUEINFOCONDPARAM() As String
      Get
        Return Me.Get(Of String)(CType(_container, BMERKIDBERView).BMERKIDBER_VALUEINFOCONDPARAMColumn)
      End Get
      Set(ByVal Value As String)
        Me.Set(Of String)(CType(_container, BMERKIDBERView).BMERKIDBER_VALUEINFOCONDPARAMColumn, Value)
      End Set
    End Property

    ''' <summary>
    ''' Labelled BMERKIDBER, unlike the ID-group properties, whose labels repeat their column names.
    ''' </summary>
    <System.ComponentModel.DisplayName("BMERKIDBER")>
    Public Property BMERKIDBER_VALUEDB() As String
      Get
        Return Me.Get(Of String)(CType(_container, BMERKIDBERView).BMERKIDBER_VALUEDBColumn)
      End Get
      Set(ByVal Value As String)
        ' Writes through the view column that CreateColumns mapped to VALUEDBColumn of the table
        ' row.
        Me.Set(Of String)(CType(_container, BMERKIDBERView).BMERKIDBER_VALUEDBColumn, Value)
      End Set
    End Property

  End Class

#End Region


End Class

End Namespace
