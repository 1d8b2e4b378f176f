' Exposes the rows of the GRBEZSINGS1BER sub-table through a view named K021_GRBEZSINGS1BER,
' either over the whole table or limited to one parent row through a relation. The nested table
' defines eight columns and builds GRBEZSINGS1BERRow objects whose primary key is filled from the
' row identifier. Its CreateView picks the view constructor that matches the parent row's runtime
' type. Once CreateColumns has run, the view maps five of the table's string columns to view
' columns, and NewRow wraps each table row in a GRBEZSINGS1BERRowView whose properties read and
' write through those view columns. PKEY, REFPKEY and IDX exist only on the table row and have no
' view column.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.K021
Partial Public Class GRBEZSINGS1BERView
  Inherits ObroFen.Data.Specialized.ModelView

  ''' <summary>
  ''' These view columns are assigned only in CreateColumns and stay Nothing until it has run, so
  ''' the matching public properties return Nothing before then.
  ''' </summary>
  Protected _GRBEZSINGS1BER_VALUEColumn As ModelColumn(Of String, String)
  Protected _GRBEZSINGS1BER_VALUEFICColumn As ModelColumn(Of String, String)
  Protected _GRBEZSINGS1BER_VALUEQMODEColumn As ModelColumn(Of String, String)
  Protected _GRBEZSINGS1BER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
  Protected _GRBEZSINGS1BER_VALUEDBColumn As ModelColumn(Of String, String)

  ''' <summary>
  ''' Builds a view over the given table with no parent row; CreateView uses this overload when it
  ''' receives no parent.
  ''' </summary>
  Public Sub New(ByVal mt As GRBEZSINGS1BERTable)
    MyBase.New("K021_GRBEZSINGS1BER", mt)
  End Sub

  ''' <summary>
  ''' The four parent-row overloads all pass the same view name and differ only in the declared type
  ''' of the parent, so CreateView can forward a typed parent after its TypeOf checks.
  ''' </summary>
  Public Sub New(ByVal parentRow As K021View.K021RowView, ByVal relation As ModelRelation)
    MyBase.New("K021_GRBEZSINGS1BER", parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As K021View.K021Table.K021Row, ByVal relation As ModelRelation)
    MyBase.New("K021_GRBEZSINGS1BER", parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As GRBEZSINGS1BERRowView, ByVal relation As ModelRelation)
    MyBase.New("K021_GRBEZSINGS1BER", parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As GRBEZSINGS1BERTable.GRBEZSINGS1BERRow, ByVal relation As ModelRelation)
    MyBase.New("K021_GRBEZSINGS1BER", parentRow, relation)
  End Sub

  ''' <summary>
  ''' Each view column wraps the table column of the same suffix, and the Columns.Add order (VALUE,
  ''' VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB) becomes the view's column order.
  ''' </summary>
  Protected Overrides Sub CreateColumns()
    ' The key "GRBEZSINGS1BER" matches the name the nested table passes to its base constructor;
    ' if the entry is missing or is of another type, this line throws instead of producing a
    ' partial view.
    Dim mt As GRBEZSINGS1BERTable = DirectCast(_tables.Value("GRBEZSINGS1BER"), GRBEZSINGS1BERTable)
    _GRBEZSINGS1BER_VALUEColumn = New ModelColumn(Of String, String)(
      "GRBEZSINGS1BER_VALUE", mt.VALUEColumn, Nothing, Nothing)
    Columns.Add(_GRBEZSINGS1BER_VALUEColumn)
    _GRBEZSINGS1BER_VALUEFICColumn = New ModelColumn(Of String, String)(
      "GRBEZSINGS1BER_VALUEFIC", mt.VALUEFICColumn, Nothing, Nothing)
    Columns.Add(_GRBEZSINGS1BER_VALUEFICColumn)
    _GRBEZSINGS1BER_VALUEQMODEColumn = New ModelColumn(Of String, String)(
      "GRBEZSINGS1BER_VALUEQMODE", mt.VALUEQMODEColumn, Nothing, Nothing)
    Columns.Add(_GRBEZSINGS1BER_VALUEQMODEColumn)
    _GRBEZSINGS1BER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)(
      "GRBEZSINGS1BER_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
    Columns.Add(_GRBEZSINGS1BER_VALUEINFOCONDPARAMColumn)
    _GRBEZSINGS1BER_VALUEDBColumn = New ModelColumn(Of String, String)(
      "GRBEZSINGS1BER_VALUEDB", mt.VALUEDBColumn, Nothing, Nothing)
    Columns.Add(_GRBEZSINGS1BER_VALUEDBColumn)
  End Sub

  ''' <summary>
  ''' Each of the five accessors below returns the field set by CreateColumns, and the row view
  ''' properties resolve their column through these accessors on every get and set.
  ''' </summary>
  Public ReadOnly Property GRBEZSINGS1BER_VALUEColumn As ModelColumn(Of String, String)
    Get
      Return _GRBEZSINGS1BER_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property GRBEZSINGS1BER_VALUEFICColumn As ModelColumn(Of String, String)
    Get
      Return _GRBEZSINGS1BER_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property GRBEZSINGS1BER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Get
      Return _GRBEZSINGS1BER_VALUEQMODEColumn
    End Get
  End Property

  Public ReadOnly Property GRBEZSINGS1BER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Get
      Return _GRBEZSINGS1BER_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property GRBEZSINGS1BER_VALUEDBColumn As ModelColumn(Of String, String)
    Get
      Return _GRBEZSINGS1BER_VALUEDBColumn
    End Get
  End Property

  ''' <summary>
  ''' Wraps a table row in this file's row view; the DirectCast throws InvalidCastException if the
  ''' inner row is not a GRBEZSINGS1BERRow.
  ''' </summary>
  Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
    Return New GRBEZSINGS1BERRowView(Me, DirectCast(innerRow, GRBEZSINGS1BERTable.GRBEZSINGS1BERRow))
  End Function

  ''' <summary>
  ''' Reports the row view type, which matches the type NewRow creates.
  ''' </summary>
  Public Overrides ReadOnly Property RowType() As Type
    Get
      Return GetType(GRBEZSINGS1BERRowView)
    End Get
  End Property

  Partial Public Class GRBEZSINGS1BERTable
    Inherits ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' The columns are ReadOnly fields, so only the two constructors can assign them, and both
    ''' build the same eight columns with the same names and defaults.
    ''' </summary>
    Public ReadOnly PKEYColumn As ModelColumn(Of String)
    Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
    Public ReadOnly IDXColumn As ModelColumn(Of Integer)
    Public ReadOnly VALUEColumn As ModelColumn(Of String)
    Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
    Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
    Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
    Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

    ''' <summary>
    ''' The parameterless constructor is protected and is used by Clone to get a fresh table that
    ''' has no parent table.
    ''' </summary>
    Protected Sub New()
      MyBase.New("GRBEZSINGS1BER")
      ' PKEY is the only column marked as the primary key, which is the column InitRow fills for
      ' each new row.
      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
      ' IDX is the only non-string column, and it defaults to 0 instead of Nothing.
      IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
      VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
      VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
      VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

      ' AddColumns has to run after all eight fields are assigned, because it adds the field
      ' values and would otherwise add Nothing; InitClass then runs with Columns already filled.
      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' Builds the table as a child of a K021 table; the column setup is the same as in the
    ''' protected constructor.
    ''' </summary>
    Public Sub New(ByVal parentTable As K021View.K021Table)
      MyBase.New("GRBEZSINGS1BER", parentTable)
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
    ''' InitClone gets a table built by the parameterless constructor, so the clone starts with no
    ''' parent table.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New GRBEZSINGS1BERTable)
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
    ''' The branches are checked in order, and the first match decides which view constructor
    ''' receives the parent row and relation.
    ''' </summary>
    Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
      ' With no parent row the relation is ignored, and the view covers the whole table.
      If parentRow Is Nothing Then
        Return New GRBEZSINGS1BERView(Me)
      ElseIf TypeOf parentRow Is K021View.K021RowView Then
        Return New GRBEZSINGS1BERView(DirectCast(parentRow, K021View.K021RowView), parentRelation)
      ElseIf TypeOf parentRow Is K021View.K021Table.K021Row Then
        Return New GRBEZSINGS1BERView(DirectCast(parentRow, K021View.K021Table.K021Row), parentRelation)
      ElseIf TypeOf parentRow Is GRBEZSINGS1BERRowView Then
        Return New GRBEZSINGS1BERView(DirectCast(parentRow, GRBEZSINGS1BERRowView), parentRelation)
      ElseIf TypeOf parentRow Is GRBEZSINGS1BERTable.GRBEZSINGS1BERRow Then
        Return New GRBEZSINGS1BERView(DirectCast(parentRow, GRBEZSINGS1BERTable.GRBEZSINGS1BERRow), parentRelation)
      End If
      ' A parent row of any other type falls through to the base implementation.
      Return MyBase.CreateView(parentRelation, parentRow)
    End Function

    ''' <summary>
    ''' Copies the row identifier into the primary key column, so a new row whose identifier is X
    ''' starts with PKEY equal to X; this replaces the Nothing default on PKEYColumn.
    ''' </summary>
    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result.Item(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    ''' <summary>
    ''' Every row created by this method goes through InitRow, so it already has its key set when it
    ''' is returned.
    ''' </summary>
    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New GRBEZSINGS1BERRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(GRBEZSINGS1BERRow)
      End Get
    End Property

    ''' <summary>
    ''' Marks this table as a sub-table; CreateView's handling of K021 parent rows fits this.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As enumTableKind
      Get
        Return enumTableKind.SubTable
      End Get
    End Property

    Public Class GRBEZSINGS1BERRow
      Inherits ObroFen.Data.ModelRow

      Public Sub New(ByVal table As GRBEZSINGS1BERTable)
        MyBase.New(table)
      End Sub

      ''' <summary>
      ''' Each row property casts _container to GRBEZSINGS1BERTable to reach the column field, so
      ''' these properties throw InvalidCastException if the row belongs to a container of another
      ''' type.
      ''' </summary>
      Public Property PKEY As String
        Get
          Return [Get](DirectCast(_container, GRBEZSINGS1BERTable).PKEYColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, GRBEZSINGS1BERTable).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY As String
        Get
          Return [Get](DirectCast(_container, GRBEZSINGS1BERTable).REFPKEYColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, GRBEZSINGS1BERTable).REFPKEYColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' IDX is typed Integer on both get and set, in line with the table's Integer column and its
      ''' default of 0.
      ''' </summary>
      Public Property IDX As Integer
        Get
          Return [Get](DirectCast(_container, GRBEZSINGS1BERTable).IDXColumn)
        End Get
        Set(ByVal value As Integer)
          [Set](DirectCast(_container, GRBEZSINGS1BERTable).IDXColumn, value)
        End Set
      End Property

      Public Property VALUE As String
        Get
          Return [Get](DirectCast(_container, GRBEZSINGS1BERTable).VALUEColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, GRBEZSINGS1BERTable).VALUEColumn, value)
        End Set
      End Property

      Public Property VALUEFIC As String
        Get
          Return [Get](DirectCast(_container, GRBEZSINGS1BERTable).VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, GRBEZSINGS1BERTable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE As String
        Get
          Return [Get](DirectCast(_container, GRBEZSINGS1BERTable).VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, GRBEZSINGS1BERTable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM As String
        Get
          Return [Get](DirectCast(_container, GRBEZSINGS1BERTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, GRBEZSINGS1BERTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      Public Property VALUEDB As String
        Get
          Return [Get](DirectCast(_container, GRBEZSINGS1BERTable).VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, GRBEZSINGS1BERTable).VALUEDBColumn, value)
        End Set
      End Property

    End Class

  End Class

  Partial Public Class GRBEZSINGS1BERRowView
    Inherits ModelRowView

    ''' <summary>
    ''' The DisplayName is GRBEZSINGS1BER_DESC, not the property name, so grids and designers that
    ''' read DisplayName show that label for the VALUE column.
    ''' </summary>
    <System.ComponentModel.DisplayName("GRBEZSINGS1BER_DESC")> _
    Public Property GRBEZSINGS1BER_VALUE As String
      Get
        Return [Get](Of String)(DirectCast(_container, GRBEZSINGS1BERView).GRBEZSINGS1BER_VALUEColumn)
      End Get
      Set(ByVal value As String)
        [Set](Of String)(DirectCast(_container, GRBEZSINGS1BERView).GRBEZSINGS1BER_VALUEColumn, value)
      End Set
    End Property

    ''' <summary>
    ''' Each row view property casts _container to GRBEZSINGS1BERView to reach its view column; a
    ''' row view held by another view type throws on access.
    ''' </summary>
    <System.ComponentModel.DisplayName("VALUEFIC")> _
    Public Property GRBEZSINGS1BER_VALUEFIC As String
      Get
        Return [Get](Of String)(DirectCast(_container, GRBEZSINGS1BERView).GRBEZSINGS1BER_VALUEFICColumn)
      End Get
      Set(ByVal value As String)
        [Set](Of String)(DirectCast(_container, GRBEZSINGS1BERView).GRBEZSINGS1BER_VALUEFICColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("VALUEQMODE")> _
    Public Property GRBEZSINGS1BER_VALUEQMODE As String
      Get
        Return [Get](Of String)(DirectCast(_container, GRBEZSINGS1BERView).GRBEZSINGS1BER_VALUEQMODEColumn)
      End Get
      Set(ByVal value As String)
        [Set](Of String)(DirectCast(_container, GRBEZSINGS1BERView).GRBEZSINGS1BER_VALUEQMODEColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")> _
    Public Property GRBEZSINGS1BER_VALUEINFOCONDPARAM As String
      Get
        Return [Get](Of String)(DirectCast(_container, GRBEZSINGS1BERView).GRBEZSINGS1BER_VALUEINFOCONDPARAMColumn)
      End Get
      Set(ByVal value As String)
        [Set](Of String)(DirectCast(_container, GRBEZSINGS1BERView).GRBEZSINGS1BER_VALUEINFOCONDPARAMColumn, value)
      End Set
    End Property

    ''' <summary>
    ''' This property is labelled GRBEZSINGS1BER, without the _VALUEDB suffix, so bound controls
    ''' show the bare table name for this column.
    ''' </summary>
    <System.ComponentModel.DisplayName("GRBEZSINGS1BER")> _
    Public Property GRBEZSINGS1BER_VALUEDB As String
      Get
        Return [Get](Of String)(DirectCast(_container, GRBEZSINGS1BERView).GRBEZSINGS1BER_VALUEDBColumn)
      End Get
      Set(ByVal value As String)
        [Set](Of String)(DirectCast(_container, GRBEZSINGS1BERView).GRBEZSINGS1BER_VALUEDBColumn, value)
      End Set
    End Property

  End Class


End Class
End Namespace
