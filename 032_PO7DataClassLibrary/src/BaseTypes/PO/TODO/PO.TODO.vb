Imports ObroFen.Data
Imports ObroFen.Collections
Imports ObroFen.Data.Specialized
Imports System.ComponentModel
Namespace BaseTypes.PO.TODO
Partial Public Class FEGRUBERView
  Inherits ObroFen.Data.Specialized.ModelView
  ''' <summary>
  ''' View-side columns, each bound in CreateColumns to the same-named VALUE* column of the
  ''' underlying table; they stay Nothing until then.
  ''' </summary>
  Protected _FEGRUBER_VALUEColumn As Generic.ModelColumn(Of String, String)
  Protected _FEGRUBER_VALUEFICColumn As Generic.ModelColumn(Of String, String)
  Protected _FEGRUBER_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
  Protected _FEGRUBER_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
  Protected _FEGRUBER_VALUEDBColumn As Generic.ModelColumn(Of String, String)

  ''' <summary>
  ''' Builds a view over the given table with no parent row.
  ''' </summary>
  Public Sub New(ByVal mt As FEGRUBERView.FEGRUBERTable)
    MyBase.New("TODO_FEGRUBER", mt)
  End Sub

  ''' <summary>
  ''' The four parent-row constructors differ only in the parent type they accept; each passes the
  ''' row and relation unchanged to the base, and FEGRUBERTable.CreateView picks among them.
  ''' </summary>
  Public Sub New(ByVal parentRow As TODOView.TODORowView, ByVal relation As ObroFen.Data.ModelRelation)
    MyBase.New("TODO_FEGRUBER", parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As TODOView.TODOTable.TODORow, ByVal relation As ObroFen.Data.ModelRelation)
    MyBase.New("TODO_FEGRUBER", parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As FEGRUBERView.FEGRUBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
    MyBase.New("TODO_FEGRUBER", parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As FEGRUBERView.FEGRUBERTable.FEGRUBERRow, ByVal relation As ObroFen.Data.ModelRelation)
    MyBase.New("TODO_FEGRUBER", parentRow, relation)
  End Sub

  Protected Overrides Sub CreateColumns()
    ' Fetches the table from the base-class _tables lookup under the key "FEGRUBER", the name both
    ' FEGRUBERTable constructors pass to the base; the CType throws InvalidCastException if that
    ' entry is some other table type.
    Dim mt As FEGRUBERView.FEGRUBERTable = CType(_tables.Value("FEGRUBER"), FEGRUBERView.FEGRUBERTable)
    ' Each view column gets a FEGRUBER_ prefix and points at its source table column; adding it to
    ' Columns right after creation fixes the view's order as VALUE, VALUEFIC, VALUEQMODE,
    ' VALUEINFOCONDPARAM, VALUEDB, while PKEY, REFPKEY and IDX are not projected.
    _FEGRUBER_VALUEColumn = New Generic.ModelColumn(Of String, String)("FEGRUBER_VALUE", mt.VALUEColumn, Nothing, Nothing)
    Columns.Add(_FEGRUBER_VALUEColumn)
    _FEGRUBER_VALUEFICColumn = New Generic.ModelColumn(Of String, String)("FEGRUBER_VALUEFIC", mt.VALUEFICColumn, Nothing, Nothing)
    Columns.Add(_FEGRUBER_VALUEFICColumn)
    _FEGRUBER_VALUEQMODEColumn = New Generic.ModelColumn(Of String, String)("FEGRUBER_VALUEQMODE", mt.VALUEQMODEColumn, Nothing, Nothing)
    Columns.Add(_FEGRUBER_VALUEQMODEColumn)
    _FEGRUBER_VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("FEGRUBER_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
    Columns.Add(_FEGRUBER_VALUEINFOCONDPARAMColumn)
    _FEGRUBER_VALUEDBColumn = New Generic.ModelColumn(Of String, String)("FEGRUBER_VALUEDB", mt.VALUEDBColumn, Nothing, Nothing)
    Columns.Add(_FEGRUBER_VALUEDBColumn)
  End Sub

  ''' <summary>
  ''' Returns the field set in CreateColumns; FEGRUBERRowView.FEGRUBER_VALUE reads and writes
  ''' through it, and the four properties below serve their matching row-view properties the same
  ''' way.
  ''' </summary>
  Public ReadOnly Property FEGRUBER_VALUEColumn As Generic.ModelColumn(Of String, String)
    Get
      Return _FEGRUBER_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property FEGRUBER_VALUEFICColumn As Generic.ModelColumn(Of String, String)
    Get
      Return _FEGRUBER_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property FEGRUBER_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
    Get
      Return _FEGRUBER_VALUEQMODEColumn
    End Get
  End Property

  Public ReadOnly Property FEGRUBER_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
    Get
      Return _FEGRUBER_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property FEGRUBER_VALUEDBColumn As Generic.ModelColumn(Of String, String)
    Get
      Return _FEGRUBER_VALUEDBColumn
    End Get
  End Property

  ''' <summary>
  ''' Wraps an inner table row in a typed row view; innerRow must be an FEGRUBERRow or the cast
  ''' throws InvalidCastException.
  ''' </summary>
  Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
    Return New FEGRUBERView.FEGRUBERRowView(Me, CType(innerRow, FEGRUBERView.FEGRUBERTable.FEGRUBERRow))
  End Function

  ''' <summary>
  ''' Reports the wrapper type that NewRow creates, so the two have to change together.
  ''' </summary>
  Public Overrides ReadOnly Property RowType As Type
    Get
      Return GetType(FEGRUBERView.FEGRUBERRowView)
    End Get
  End Property

  ''' <summary>
  ''' Holds the stored columns; each field is ReadOnly and created once per instance in a
  ''' constructor, so a row's accessors find the same column objects on its table every time.
  ''' </summary>
  Public Class FEGRUBERTable
    Inherits ObroFen.Data.Specialized.ModelTable
    Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
    Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)
    Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer)
    Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String)
    Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String)
    Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String)
    Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
    Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String)

    ''' <summary>
    ''' Protected and parameterless, used by Clone to make a copy without a parent table; it builds
    ''' the same columns as the public constructor, so a column added to one must also be added to
    ''' the other and to AddColumns.
    ''' </summary>
    Protected Sub New()
      MyBase.New("FEGRUBER")
      ' PKEY is the only column flagged IsPKey; IDX is the only non-string column and gets 0 where
      ' the string columns get Nothing.
      PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", 0)
      VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
      VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
      VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
      VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)
      ' InitClass is called only after all eight columns are in Columns.
      AddColumns()
      InitClass()
    End Sub

    Public Sub New(ByVal parentTable As TODOView.TODOTable)
      MyBase.New("FEGRUBER", parentTable)
      PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", 0)
      VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
      VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
      VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
      VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)
      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' Starts from the parentless constructor, so the new instance already has its full column set
    ''' when InitClone receives it.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New FEGRUBERTable())
    End Function

    Protected Sub AddColumns()
      ' Registration order sets column positions: PKEY first, then REFPKEY, IDX and the five
      ' VALUE* columns.
      Columns.Add(PKEYColumn)
      Columns.Add(REFPKEYColumn)
      Columns.Add(IDXColumn)
      Columns.Add(VALUEColumn)
      Columns.Add(VALUEFICColumn)
      Columns.Add(VALUEQMODEColumn)
      Columns.Add(VALUEINFOCONDPARAMColumn)
      Columns.Add(VALUEDBColumn)
    End Sub

    Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
      ' Dispatches on the runtime type of parentRow. Nothing gives a view over this table alone,
      ' each of the four known row and row-view types gets its typed constructor, and any other
      ' type falls back to the base implementation. TypeOf also matches subclasses, so for a
      ' derived row type the first matching branch wins.
      If parentRow Is Nothing Then
        Return New FEGRUBERView(Me)
      ElseIf TypeOf parentRow Is TODOView.TODORowView Then
        Return New FEGRUBERView(CType(parentRow, TODOView.TODORowView), parentRelation)
      ElseIf TypeOf parentRow Is TODOView.TODOTable.TODORow Then
        Return New FEGRUBERView(CType(parentRow, TODOView.TODOTable.TODORow), parentRelation)
      ElseIf TypeOf parentRow Is FEGRUBERView.FEGRUBERRowView Then
        Return New FEGRUBERView(CType(parentRow, FEGRUBERView.FEGRUBERRowView), parentRelation)
      ElseIf TypeOf parentRow Is FEGRUBERView.FEGRUBERTable.FEGRUBERRow Then
        Return New FEGRUBERView(CType(parentRow, FEGRUBERView.FEGRUBERTable.FEGRUBERRow), parentRelation)
      Else
        Return MyBase.CreateView(parentRelation, parentRow)
      End If
    End Function

    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      ' Copies the row's RowIdentifier into the primary key column, so a row created by NewRow
      ' carries a key before any caller sets PKEY.
      result(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
      ' Every new row goes through InitRow, so rows from NewRow never start with an empty key
      ' column.
      Return InitRow(New FEGRUBERView.FEGRUBERTable.FEGRUBERRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(FEGRUBERView.FEGRUBERTable.FEGRUBERRow)
      End Get
    End Property

    Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.Table
      End Get
    End Property

    Public Class FEGRUBERRow
      Inherits ObroFen.Data.ModelRow

      Public Sub New(ByVal table As FEGRUBERView.FEGRUBERTable)
        MyBase.New(table)
      End Sub

      Public Property PKEY As String
        Get
          ' Each accessor casts _container to FEGRUBERTable to find its column, so a row whose
          ' container is not an FEGRUBERTable throws InvalidCastException on first access.
          Return Me.Get(Of String)(CType(_container, FEGRUBERView.FEGRUBERTable).PKEYColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(_container, FEGRUBERView.FEGRUBERTable).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY As String
        Get
          Return Me.Get(Of String)(CType(_container, FEGRUBERView.FEGRUBERTable).REFPKEYColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(_container, FEGRUBERView.FEGRUBERTable).REFPKEYColumn, value)
        End Set
      End Property

      Public Property IDX As Integer
        Get
          ' IDX is read and written as Integer to match its Of Integer column; the other accessors
          ' use String.
          Return Me.Get(Of Integer)(CType(_container, FEGRUBERView.FEGRUBERTable).IDXColumn)
        End Get
        Set(ByVal value As Integer)
          Me.Set(Of Integer)(CType(_container, FEGRUBERView.FEGRUBERTable).IDXColumn, value)
        End Set
      End Property

      Public Property VALUE As String
        Get
          Return Me.Get(Of String)(CType(_container, FEGRUBERView.FEGRUBERTable).VALUEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(_container, FEGRUBERView.FEGRUBERTable).VALUEColumn, value)
        End Set
      End Property

      Public Property VALUEFIC As String
        Get
          Return Me.Get(Of String)(CType(_container, FEGRUBERView.FEGRUBERTable).VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(_container, FEGRUBERView.FEGRUBERTable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE As String
        Get
          Return Me.Get(Of String)(CType(_container, FEGRUBERView.FEGRUBERTable).VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(_container, FEGRUBERView.FEGRUBERTable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(Of String)(CType(_container, FEGRUBERView.FEGRUBERTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(_container, FEGRUBERView.FEGRUBERTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      Public Property VALUEDB As String
        Get
          Return Me.Get(Of String)(CType(_container, FEGRUBERView.FEGRUBERTable).VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(_container, FEGRUBERView.FEGRUBERTable).VALUEDBColumn, value)
        End Set
      End Property

    End Class
  End Class

  Partial Public Class FEGRUBERRowView
    Inherits ObroFen.Data.ModelRowView

    ''' <summary>
    ''' DisplayName from System.ComponentModel supplies the label that property grids and data-bound
    ''' controls show instead of the property name; FEGRUBER_VALUE therefore appears as
    ''' FEGRUBER_DESC.
    ''' </summary>
    <DisplayName("FEGRUBER_DESC")>
    Public Property FEGRUBER_VALUE As String
      Get
        ' Row-view accessors cast _container to FEGRUBERView and go through the view's projected
        ' column rather than the table column; that column is Nothing if CreateColumns has not run
        ' for the view.
        Return Me.Get(Of String)(CType(_container, FEGRUBERView).FEGRUBER_VALUEColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(Of String)(CType(_container, FEGRUBERView).FEGRUBER_VALUEColumn, value)
      End Set
    End Property

    <DisplayName("VALUEFIC")>
    Public Property FEGRUBER_VALUEFIC As String
      Get
        Return Me.Get(Of String)(CType(_container, FEGRUBERView).FEGRUBER_VALUEFICColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(Of String)(CType(_container, FEGRUBERView).FEGRUBER_VALUEFICColumn, value)
      End Set
    End Property

    <DisplayName("VALUEQMODE")>
    Public Property FEGRUBER_VALUEQMODE As String
      Get
        Return Me.Get(Of String)(CType(_container, FEGRUBERView).FEGRUBER_VALUEQMODEColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(Of String)(CType(_container, FEGRUBERView).FEGRUBER_VALUEQMODEColumn, value)
      End Set
    End Property

    <DisplayName("VALUEINFOCONDPARAM")>
    Public Property FEGRUBER_VALUEINFOCONDPARAM As String
      Get
        Return Me.Get(Of String)(CType(_container, FEGRUBERView).FEGRUBER_VALUEINFOCONDPARAMColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(Of String)(CType(_container, FEGRUBERView).FEGRUBER_VALUEINFOCONDPARAMColumn, value)
      End Set
    End Property

    ''' <summary>
    ''' FEGRUBER_VALUEDB is labelled with the bare name FEGRUBER, unlike the other row-view
    ''' properties.
    ''' </summary>
    <DisplayName("FEGRUBER")>
    Public Property FEGRUBER_VALUEDB As String
      Get
        Return Me.Get(Of String)(CType(_container, FEGRUBERView).FEGRUBER_VALUEDBColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(Of String)(CType(_container, FEGRUBERView).FEGRUBER_VALUEDBColumn, value)
      End Set
    End Property

  End Class

End Class
End Namespace
