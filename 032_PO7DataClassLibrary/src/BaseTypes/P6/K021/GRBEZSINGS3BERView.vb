' Presents the rows of a compact child table under a parent K021 record, through five string
' columns that each wrap a value column of the nested table. The nested table holds eight columns:
' a primary key, a reference key, an integer index and five string values. Its CreateView picks a
' view constructor from the runtime type of the parent row. The view's CreateColumns fetches that
' table by the key "GRBEZSINGS3BER" and builds one view column around each value column, so the
' table has to be registered under that key first. NewRow wraps each inner table row in a row view
' whose properties read and write through those view columns.
Namespace BaseTypes.P6.K021
Public Class GRBEZSINGS3BERView
  Inherits ObroFen.Data.Specialized.ModelView
  ' Namespace: PO7DataClassLibrary.BaseTypes.P6.K021

#Region "  ModelColumns"

  ''' <summary>
  ''' These five fields are assigned only in CreateColumns, so they and their public accessors stay
  ''' Nothing until that override has run.
  ''' </summary>
  Protected _GRBEZSINGS3BER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _GRBEZSINGS3BER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _GRBEZSINGS3BER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _GRBEZSINGS3BER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _GRBEZSINGS3BER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

#End Region ' ModelColumns

  ''' <summary>
  ''' Initializes a new instance of the <see cref="GRBEZSINGS3BERView" /> class.
  ''' Standalone ctor
  ''' </summary>
  ''' <param name="mt">The mt.</param>
  Public Sub New(ByVal mt As GRBEZSINGS3BERTable)
    ' All five constructors pass the same view name, "K021_GRBEZSINGS3BER"; CreateColumns looks
    ' the table up under the different key "GRBEZSINGS3BER", which is the name the table passes to
    ' its own base constructor.
    MyBase.New("K021_GRBEZSINGS3BER", mt)
  End Sub

  ''' <summary>
  ''' Initializes a new instance of the <see cref="GRBEZSINGS3BERView" /> class.
  ''' Row-dependent ctor
  ''' </summary>
  ''' <param name="parentRow">The parent row.</param>
  ''' <param name="relation">The relation.</param>
  Public Sub New(ByVal parentRow As K021View.K021RowView, ByVal relation As ObroFen.Data.ModelRelation)
    ' The four row-dependent overloads differ only in the static type of the parent row; each
    ' hands the name, row and relation unchanged to the base, which lets CreateView call an exact
    ' overload after its type checks.
    MyBase.New("K021_GRBEZSINGS3BER", parentRow, relation)
  End Sub

  ''' <summary>
  ''' Initializes a new instance of the <see cref="GRBEZSINGS3BERView" /> class.
  ''' Row-dependent ctor
  ''' </summary>
  ''' <param name="parentRow">The parent row.</param>
  ''' <param name="relation">The relation.</param>
  Public Sub New(ByVal parentRow As K021View.K021Table.K021Row, ByVal relation As ObroFen.Data.ModelRelation)
    MyBase.New("K021_GRBEZSINGS3BER", parentRow, relation)
  End Sub

  ''' <summary>
  ''' Initializes a new instance of the <see cref="GRBEZSINGS3BERView" /> class.
  ''' Row-dependent ctor
  ''' </summary>
  ''' <param name="parentRow">The parent row.</param>
  ''' <param name="relation">The relation.</param>
  Public Sub New(ByVal parentRow As GRBEZSINGS3BERRowView, ByVal relation As ObroFen.Data.ModelRelation)
    MyBase.New("K021_GRBEZSINGS3BER", parentRow, relation)
  End Sub

  ''' <summary>
  ''' Initializes a new instance of the <see cref="GRBEZSINGS3BERView" /> class.
  ''' Row-dependent ctor
  ''' </summary>
  ''' <param name="parentRow">The parent row.</param>
  ''' <param name="relation">The relation.</param>
  Public Sub New(ByVal parentRow As GRBEZSINGS3BERTable.GRBEZSINGS3BERRow, ByVal relation As ObroFen.Data.ModelRelation)
    MyBase.New("K021_GRBEZSINGS3BER", parentRow, relation)
  End Sub

  ''' <summary>
  ''' Builds the view columns in the same order as the table's five value columns, leaving out PKEY,
  ''' REFPKEY and IDX. Each view column gets the table column's name prefixed with
  ''' "GRBEZSINGS3BER_", so "VALUEQMODE" becomes "GRBEZSINGS3BER_VALUEQMODE".
  ''' </summary>
  Protected Overrides Sub CreateColumns()
    Dim _masterTable As GRBEZSINGS3BERTable
    ' If the entry under this key is not a GRBEZSINGS3BERTable, CType throws InvalidCastException;
    ' if the lookup yields Nothing, the cast gives Nothing and the next line throws
    ' NullReferenceException when it reads VALUEColumn.
    _masterTable = CType(_tables.Value("GRBEZSINGS3BER"), GRBEZSINGS3BERTable)
    _GRBEZSINGS3BER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("GRBEZSINGS3BER_VALUE", _masterTable.VALUEColumn)
    Me.Columns.Add(_GRBEZSINGS3BER_VALUEColumn)
    _GRBEZSINGS3BER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("GRBEZSINGS3BER_VALUEFIC", _masterTable.VALUEFICColumn)
    Me.Columns.Add(_GRBEZSINGS3BER_VALUEFICColumn)
    _GRBEZSINGS3BER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("GRBEZSINGS3BER_VALUEQMODE", _masterTable.VALUEQMODEColumn)
    Me.Columns.Add(_GRBEZSINGS3BER_VALUEQMODEColumn)
    _GRBEZSINGS3BER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("GRBEZSINGS3BER_VALUEINFOCONDPARAM", _masterTable.VALUEINFOCONDPARAMColumn)
    Me.Columns.Add(_GRBEZSINGS3BER_VALUEINFOCONDPARAMColumn)
    _GRBEZSINGS3BER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("GRBEZSINGS3BER_VALUEDB", _masterTable.VALUEDBColumn)
    Me.Columns.Add(_GRBEZSINGS3BER_VALUEDBColumn)
  End Sub

#Region " ModelColumn - Access"

  Public ReadOnly Property GRBEZSINGS3BER_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _GRBEZSINGS3BER_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property GRBEZSINGS3BER_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _GRBEZSINGS3BER_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property GRBEZSINGS3BER_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _GRBEZSINGS3BER_VALUEQMODEColumn
    End Get
  End Property

  Public ReadOnly Property GRBEZSINGS3BER_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _GRBEZSINGS3BER_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property GRBEZSINGS3BER_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _GRBEZSINGS3BER_VALUEDBColumn
    End Get
  End Property

#End Region ' ModelColumn - Access

  ''' <summary>
  ''' Creates a new row of type GRBEZSINGS3BERRowView
  ''' </summary>
  ''' <returns>GRBEZSINGS3BERRowView</returns>
  Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
    ' The inner row must be a GRBEZSINGS3BERRow; a row of any other table type makes CType throw
    ' InvalidCastException.
    Return New GRBEZSINGS3BERRowView(Me, CType(innerRow, GRBEZSINGS3BERTable.GRBEZSINGS3BERRow))
  End Function

  Public Overrides ReadOnly Property RowType() As System.Type
    Get
      ' Must stay in step with NewRow, which builds exactly this type.
      Return GetType(GRBEZSINGS3BERRowView)
    End Get
  End Property

#Region "Table "

  ''' <summary>
  ''' Holds the stored columns of the child rows, builds its own typed rows and views, and seeds
  ''' every new row's key from the row identifier.
  ''' </summary>
  Public Class GRBEZSINGS3BERTable
    Inherits ObroFen.Data.Specialized.ModelTable


#Region " ModelColumns"


    ''' <summary>
    ''' These columns are field initializers, so they already exist when the constructor body calls
    ''' AddColumns. PKEY is the only column flagged IsPKey, and IDX is the only non-string column,
    ''' with default 0 where the others default to Nothing.
    ''' </summary>
    Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
    Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
    Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer) = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
    Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
    Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
    Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
    Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
    Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)


#End Region ' ModelColumns


    ''' <summary>
    ''' Used by Clone to build an empty table with no parent; both constructors must run AddColumns
    ''' before InitClass, because AddColumns is what puts the columns into the collection.
    ''' </summary>
    Protected Sub New()
      MyBase.New("GRBEZSINGS3BER")
      AddColumns()
      InitClass()
    End Sub
    Public Sub New(ByVal parentTable As K021View.K021Table)
      MyBase.New("GRBEZSINGS3BER", parentTable)
      AddColumns()
      InitClass()
    End Sub

    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      ' The protected constructor gives the copy its own set of column objects; InitClone then
      ' works on that fresh table.
      Return InitClone(New GRBEZSINGS3BERView.GRBEZSINGS3BERTable())
    End Function


    ''' <summary>
    ''' Adds all eight columns in a fixed order, the key columns first and then the five values that
    ''' the view exposes.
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
    ''' Creates a new view.
    ''' </summary>
    Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
      ' Without a parent row, the view is built on this table alone and parentRelation is not
      ' used.
      If (parentRow Is Nothing) Then
        Return New GRBEZSINGS3BERView(Me)
      End If
      ' With a K021RowView parent, the row-dependent constructor taking that type is chosen and
      ' parentRelation is passed on; the next three checks do the same for the other accepted
      ' parent types.
      If (TypeOf parentRow Is K021View.K021RowView) Then
        Return New GRBEZSINGS3BERView(CType(parentRow, K021View.K021RowView), parentRelation)
      End If
      If (TypeOf parentRow Is K021View.K021Table.K021Row) Then
        Return New GRBEZSINGS3BERView(CType(parentRow, K021View.K021Table.K021Row), parentRelation)
      End If
      If (TypeOf parentRow Is GRBEZSINGS3BERView.GRBEZSINGS3BERRowView) Then
        Return New GRBEZSINGS3BERView(CType(parentRow, GRBEZSINGS3BERView.GRBEZSINGS3BERRowView), parentRelation)
      End If
      If (TypeOf parentRow Is GRBEZSINGS3BERTable.GRBEZSINGS3BERRow) Then
        Return New GRBEZSINGS3BERView(CType(parentRow, GRBEZSINGS3BERTable.GRBEZSINGS3BERRow), parentRelation)
      End If
      ' Any other parent row type is left to the base implementation.
      Return MyBase.CreateView(parentRelation, parentRow)
    End Function

    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      ' Writes the row's RowIdentifier into the primary key column, so a row starts with its key
      ' equal to its identifier; for example, a row with identifier "A1" gets PKEY "A1".
      result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
      ' Every row made through this method goes through InitRow, so none starts with an empty key.
      Return InitRow(New GRBEZSINGS3BERTable.GRBEZSINGS3BERRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(GRBEZSINGS3BERTable.GRBEZSINGS3BERRow)
      End Get
    End Property


    Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
      Get
        ' Fixed value; this table always reports itself as Compact.
        Return PatConstants.enumTableKind.Compact
      End Get
    End Property


#Region "Row "

    ''' <summary>
    ''' Represents a single row of GRBEZSINGS3BERTable
    ''' </summary>
    Public Class GRBEZSINGS3BERRow
      Inherits ObroFen.Data.ModelRow

      Public Sub New(ByVal table As GRBEZSINGS3BERTable)
        MyBase.New(table)
      End Sub

      ''' <summary>
      ''' Each accessor casts _container to GRBEZSINGS3BERTable on every call to find the matching
      ''' column, so a row held by any other container type throws InvalidCastException.
      ''' </summary>
      Public Property PKEY() As String
        Get
          Return [Get](CType(_container, GRBEZSINGS3BERTable).PKEYColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, GRBEZSINGS3BERTable).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY() As String
        Get
          Return [Get](CType(_container, GRBEZSINGS3BERTable).REFPKEYColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, GRBEZSINGS3BERTable).REFPKEYColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The only integer property; a newly created row reads 0 here until IDX is set.
      ''' </summary>
      Public Property IDX() As Integer
        Get
          Return [Get](CType(_container, GRBEZSINGS3BERTable).IDXColumn)
        End Get
        Set(ByVal value As Integer)
          [Set](CType(_container, GRBEZSINGS3BERTable).IDXColumn, value)
        End Set
      End Property

      Public Property VALUE() As String
        Get
          Return [Get](CType(_container, GRBEZSINGS3BERTable).VALUEColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, GRBEZSINGS3BERTable).VALUEColumn, value)
        End Set
      End Property

      Public Property VALUEFIC() As String
        Get
          Return [Get](CType(_container, GRBEZSINGS3BERTable).VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, GRBEZSINGS3BERTable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE() As String
        Get
          Return [Get](CType(_container, GRBEZSINGS3BERTable).VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, GRBEZSINGS3BERTable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM() As String
        Get
          Return [Get](CType(_container, GRBEZSINGS3BERTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, GRBEZSINGS3BERTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      Public Property VALUEDB() As String
        Get
          Return [Get](CType(_container, GRBEZSINGS3BERTable).VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, GRBEZSINGS3BERTable).VALUEDBColumn, value)
        End Set
      End Property

    End Class

#End Region ' "Row"

  End Class

#End Region ' Table

#Region "RowView "

  Partial Public Class GRBEZSINGS3BERRowView
    Inherits ObroFen.Data.ModelRowView

    ''' <summary>
    ''' DisplayName sets the label that component-model bindings show for this property; here the
    ''' value column is labelled "GRBEZSINGS3BER_DESC" instead of its property name.
    ''' </summary>
    <System.ComponentModel.DisplayName("GRBEZSINGS3BER_DESC")>
    Public Property GRBEZSINGS3BER_VALUE() As String
      Get
        ' Reads go through the view column that CreateColumns built around the table's VALUE
        ' column, so they fail until that method has run and assigned the column.
        Return [Get](CType(_container, GRBEZSINGS3BERView).GRBEZSINGS3BER_VALUEColumn)
      End Get
      Set(ByVal value As String)
        [Set](CType(_container, GRBEZSINGS3BERView).GRBEZSINGS3BER_VALUEColumn, value)
      End Set
    End Property

    ''' <summary>
    ''' The labels for VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM leave off the "GRBEZSINGS3BER_"
    ''' prefix that the property names carry.
    ''' </summary>
    <System.ComponentModel.DisplayName("VALUEFIC")>
    Public Property GRBEZSINGS3BER_VALUEFIC() As String
      Get
        Return [Get](CType(_container, GRBEZSINGS3BERView).GRBEZSINGS3BER_VALUEFICColumn)
      End Get
      Set(ByVal value As String)
        [Set](CType(_container, GRBEZSINGS3BERView).GRBEZSINGS3BER_VALUEFICColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("VALUEQMODE")>
    Public Property GRBEZSINGS3BER_VALUEQMODE() As String
      Get
        Return [Get](CType(_container, GRBEZSINGS3BERView).GRBEZSINGS3BER_VALUEQMODEColumn)
      End Get
      Set(ByVal value As String)
        [Set](CType(_container, GRBEZSINGS3BERView).GRBEZSINGS3BER_VALUEQMODEColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
    Public Property GRBEZSINGS3BER_VALUEINFOCONDPARAM() As String
      Get
        Return [Get](CType(_container, GRBEZSINGS3BERView).GRBEZSINGS3BER_VALUEINFOCONDPARAMColumn)
      End Get
      Set(ByVal value As String)
        [Set](CType(_container, GRBEZSINGS3BERView).GRBEZSINGS3BER_VALUEINFOCONDPARAMColumn, value)
      End Set
    End Property

    ''' <summary>
    ''' VALUEDB is labelled with the plain table name "GRBEZSINGS3BER", so a caller matching columns
    ''' by display name must use that label rather than the property name.
    ''' </summary>
    <System.ComponentModel.DisplayName("GRBEZSINGS3BER")>
    Public Property GRBEZSINGS3BER_VALUEDB() As String
      Get
        Return [Get](CType(_container, GRBEZSINGS3BERView).GRBEZSINGS3BER_VALUEDBColumn)
      End Get
      Set(ByVal value As String)
        [Set](CType(_container, GRBEZSINGS3BERView).GRBEZSINGS3BER_VALUEDBColumn, value)
      End Set
    End Property

  End Class

#End Region ' "RowView"

End Class

End Namespace
