' Models a subtable whose rows hold a primary key, a reference key, an integer index and seven
' string values, and shows them through a view that can hang under a parent record. The nested
' table class declares the ten storage columns, registers them in a fixed order and gives each new
' row a primary key equal to its row identifier. The table's CreateView chooses a view constructor
' by the runtime type of the parent row it is given. The view's CreateColumns wraps seven of the
' table columns in view columns with prefixed names, and its NewRow wraps each table row in a row
' view whose properties read and write through those view columns. PKEY, REFPKEY and IDX stay
' table-only and get no view column.
Namespace BaseTypes.P6.AKTE
''' <summary>
''' View registered under the name "AKTE_RT_ADRSKRZNAMEIDSBER"; every constructor below passes that
''' same name to the base, so all views of this type share one identity however they are created.
''' </summary>
Public Class RT_ADRSKRZNAMEIDSBERView
  Inherits ObroFen.Data.Specialized.ModelView

  ''' <summary>
  ''' These seven fields stay Nothing until CreateColumns runs; the public properties further down
  ''' return them as they are, so reading a column property earlier yields Nothing.
  ''' </summary>
  Protected _RT_ADRSKRZNAMEIDSBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _RT_ADRSKRZNAMEIDSBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _RT_ADRSKRZNAMEIDSBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _RT_ADRSKRZNAMEIDSBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _RT_ADRSKRZNAMEIDSBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _RT_ADRSKRZNAMEIDSBER_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _RT_ADRSKRZNAMEIDSBER_VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)

  ''' <summary>
  ''' Builds a view straight over a table with no parent row or relation; the table's CreateView
  ''' takes this path when it is given no parent row.
  ''' </summary>
  Public Sub New(ByVal mt As RT_ADRSKRZNAMEIDSBERTable)
    MyBase.New("AKTE_RT_ADRSKRZNAMEIDSBER", mt)
  End Sub

  ''' <summary>
  ''' Builds a view scoped to one parent row through the given relation. The four parent overloads
  ''' differ only in the parent's static type, so CreateView can pass each runtime type it checks to
  ''' a matching overload.
  ''' </summary>
  Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As ObroFen.Data.ModelRelation)
    MyBase.New("AKTE_RT_ADRSKRZNAMEIDSBER", parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As ObroFen.Data.ModelRelation)
    MyBase.New("AKTE_RT_ADRSKRZNAMEIDSBER", parentRow, relation)
  End Sub

  ''' <summary>
  ''' A row of this same subtable can also act as parent, so rows of this kind can nest under each
  ''' other through a relation.
  ''' </summary>
  Public Sub New(ByVal parentRow As RT_ADRSKRZNAMEIDSBERView.RT_ADRSKRZNAMEIDSBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
    MyBase.New("AKTE_RT_ADRSKRZNAMEIDSBER", parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As RT_ADRSKRZNAMEIDSBERView.RT_ADRSKRZNAMEIDSBERTable.RT_ADRSKRZNAMEIDSBERRow, ByVal relation As ObroFen.Data.ModelRelation)
    MyBase.New("AKTE_RT_ADRSKRZNAMEIDSBER", parentRow, relation)
  End Sub

  ''' <summary>
  ''' Builds the view's columns from the table columns: each view column takes the table column's
  ''' name with the prefix "RT_ADRSKRZNAMEIDSBER_", both extra arguments Nothing and an empty filter
  ''' array. The order of the Columns.Add calls sets the order of the view's columns.
  ''' </summary>
  Protected Overrides Sub CreateColumns()
    Dim tbl As RT_ADRSKRZNAMEIDSBERTable
    ' The key must equal the name the table passes to its base constructor
    ' ("RT_ADRSKRZNAMEIDSBER"). CType throws an InvalidCastException if the entry found there is
    ' not this table type.
    tbl = CType(_tables.Value("RT_ADRSKRZNAMEIDSBER"), RT_ADRSKRZNAMEIDSBERTable)
    ' Example: table column "VALUE" becomes view column "RT_ADRSKRZNAMEIDSBER_VALUE", which the
    ' row view property RT_ADRSKRZNAMEIDSBER_VALUE then reads and writes.
    _RT_ADRSKRZNAMEIDSBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_ADRSKRZNAMEIDSBER_VALUE", tbl.VALUEColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
    Columns.Add(_RT_ADRSKRZNAMEIDSBER_VALUEColumn)
    _RT_ADRSKRZNAMEIDSBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_ADRSKRZNAMEIDSBER_VALUEFIC", tbl.VALUEFICColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
    Columns.Add(_RT_ADRSKRZNAMEIDSBER_VALUEFICColumn)
    _RT_ADRSKRZNAMEIDSBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_ADRSKRZNAMEIDSBER_VALUEQMODE", tbl.VALUEQMODEColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
    Columns.Add(_RT_ADRSKRZNAMEIDSBER_VALUEQMODEColumn)
    _RT_ADRSKRZNAMEIDSBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_ADRSKRZNAMEIDSBER_VALUEINFOCONDPARAM", tbl.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
    Columns.Add(_RT_ADRSKRZNAMEIDSBER_VALUEINFOCONDPARAMColumn)
    _RT_ADRSKRZNAMEIDSBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_ADRSKRZNAMEIDSBER_VALUEDB", tbl.VALUEDBColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
    Columns.Add(_RT_ADRSKRZNAMEIDSBER_VALUEDBColumn)
    _RT_ADRSKRZNAMEIDSBER_VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_ADRSKRZNAMEIDSBER_VALUE1", tbl.VALUE1Column, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
    Columns.Add(_RT_ADRSKRZNAMEIDSBER_VALUE1Column)
    _RT_ADRSKRZNAMEIDSBER_VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_ADRSKRZNAMEIDSBER_VALUE2", tbl.VALUE2Column, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
    Columns.Add(_RT_ADRSKRZNAMEIDSBER_VALUE2Column)
  End Sub

  ''' <summary>
  ''' The column properties are read-only handles to the fields that CreateColumns fills; the row
  ''' view casts its container to this class and reads them on every get and set.
  ''' </summary>
  Public ReadOnly Property RT_ADRSKRZNAMEIDSBER_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RT_ADRSKRZNAMEIDSBER_VALUEColumn
    End Get
  End Property
  Public ReadOnly Property RT_ADRSKRZNAMEIDSBER_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RT_ADRSKRZNAMEIDSBER_VALUEFICColumn
    End Get
  End Property
  Public ReadOnly Property RT_ADRSKRZNAMEIDSBER_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RT_ADRSKRZNAMEIDSBER_VALUEQMODEColumn
    End Get
  End Property
  Public ReadOnly Property RT_ADRSKRZNAMEIDSBER_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RT_ADRSKRZNAMEIDSBER_VALUEINFOCONDPARAMColumn
    End Get
  End Property
  Public ReadOnly Property RT_ADRSKRZNAMEIDSBER_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RT_ADRSKRZNAMEIDSBER_VALUEDBColumn
    End Get
  End Property
  Public ReadOnly Property RT_ADRSKRZNAMEIDSBER_VALUE1Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RT_ADRSKRZNAMEIDSBER_VALUE1Column
    End Get
  End Property
  Public ReadOnly Property RT_ADRSKRZNAMEIDSBER_VALUE2Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RT_ADRSKRZNAMEIDSBER_VALUE2Column
    End Get
  End Property

  ''' <summary>
  ''' Wraps a table row in a row view that has this view as its container. DirectCast accepts only
  ''' an RT_ADRSKRZNAMEIDSBERRow, and any other row type throws an InvalidCastException.
  ''' </summary>
  Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
    Return New RT_ADRSKRZNAMEIDSBERRowView(Me, DirectCast(innerRow, RT_ADRSKRZNAMEIDSBERTable.RT_ADRSKRZNAMEIDSBERRow))
  End Function

  ''' <summary>
  ''' Reports the row view type, matching what NewRow creates.
  ''' </summary>
  Public Overrides ReadOnly Property RowType() As System.Type
    Get
      Return GetType(RT_ADRSKRZNAMEIDSBERRowView)
    End Get
  End Property

  ''' <summary>
  ''' Storage table for the subtable rows; the view reads its public column fields when building
  ''' view columns.
  ''' </summary>
  Public Class RT_ADRSKRZNAMEIDSBERTable
    Inherits ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' ReadOnly column fields are set only in the two constructors below, so each table instance
    ''' keeps one fixed set of column objects.
    ''' </summary>
    Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
    Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String)

    ''' <summary>
    ''' Parameterless constructor used by Clone; it builds the same columns as the parent-table
    ''' constructor but passes no parent table. The two constructors must be kept in step, or clones
    ''' would get a different column set.
    ''' </summary>
    Protected Sub New()
      MyBase.New("RT_ADRSKRZNAMEIDSBER")
      PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      ' Only PKEY is marked as key here; InitRow writes the row identifier into whichever column
      ' the base reports as PrimaryKeyColumn.
      PKEYColumn.IsPKey = True
      REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      ' IDX defaults to 0 while every string column defaults to Nothing.
      IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})
      VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE2", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      ' AddColumns must run after every field above is assigned, because it adds the fields
      ' themselves; called earlier it would register Nothing. InitClass runs only after the
      ' columns are registered.
      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' Constructor used when the table sits under the AKTE table; the column setup matches the
    ''' parameterless constructor.
    ''' </summary>
    Public Sub New(ByVal parentTable As AKTEView.AKTETable)
      MyBase.New("RT_ADRSKRZNAMEIDSBER", parentTable)
      PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      PKEYColumn.IsPKey = True
      REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})
      VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE2", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' Clone makes an empty table through the protected constructor and lets the base InitClone
    ''' copy state into it, so the clone itself is built without a parent table.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return MyBase.InitClone(New RT_ADRSKRZNAMEIDSBERTable())
    End Function

    ''' <summary>
    ''' Registration order is PKEY, REFPKEY, IDX, then the seven value columns in the same order as
    ''' their field declarations.
    ''' </summary>
    Protected Sub AddColumns()
      Columns.Add(Me.PKEYColumn)
      Columns.Add(Me.REFPKEYColumn)
      Columns.Add(Me.IDXColumn)
      Columns.Add(Me.VALUEColumn)
      Columns.Add(Me.VALUEFICColumn)
      Columns.Add(Me.VALUEQMODEColumn)
      Columns.Add(Me.VALUEINFOCONDPARAMColumn)
      Columns.Add(Me.VALUEDBColumn)
      Columns.Add(Me.VALUE1Column)
      Columns.Add(Me.VALUE2Column)
    End Sub

    ''' <summary>
    ''' Picks a view constructor by the parent row's runtime type. With no parent row the view
    ''' covers the whole table and parentRelation is not used. Rows of AKTE or of this subtable, in
    ''' either row or row-view form, get a typed scoped view, and any other type falls back to the
    ''' base implementation.
    ''' </summary>
    Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
      If parentRow Is Nothing Then
        Return New RT_ADRSKRZNAMEIDSBERView(Me)
      ElseIf TypeOf parentRow Is AKTEView.AKTERowView Then
        Return New RT_ADRSKRZNAMEIDSBERView(DirectCast(parentRow, AKTEView.AKTERowView), parentRelation)
      ElseIf TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
        Return New RT_ADRSKRZNAMEIDSBERView(DirectCast(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
      ElseIf TypeOf parentRow Is RT_ADRSKRZNAMEIDSBERView.RT_ADRSKRZNAMEIDSBERRowView Then
        Return New RT_ADRSKRZNAMEIDSBERView(DirectCast(parentRow, RT_ADRSKRZNAMEIDSBERView.RT_ADRSKRZNAMEIDSBERRowView), parentRelation)
      ElseIf TypeOf parentRow Is RT_ADRSKRZNAMEIDSBERView.RT_ADRSKRZNAMEIDSBERTable.RT_ADRSKRZNAMEIDSBERRow Then
        Return New RT_ADRSKRZNAMEIDSBERView(DirectCast(parentRow, RT_ADRSKRZNAMEIDSBERView.RT_ADRSKRZNAMEIDSBERTable.RT_ADRSKRZNAMEIDSBERRow), parentRelation)
      Else
        Return MyBase.CreateView(parentRelation, parentRow)
      End If
    End Function

    ''' <summary>
    ''' Stamps each new row's primary key with its own row identifier, so a row with identifier X
    ''' starts with key X without the caller assigning one.
    ''' </summary>
    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    ''' <summary>
    ''' Creates a row bound to this table and runs it through InitRow before returning it, so rows
    ''' made here always start with their key set.
    ''' </summary>
    Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
      Return InitRow(New RT_ADRSKRZNAMEIDSBERRow(Me))
    End Function

    ''' <summary>
    ''' Reports the table row type, matching what NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(RT_ADRSKRZNAMEIDSBERRow)
      End Get
    End Property

    ''' <summary>
    ''' Marks this table as a subtable kind for code that branches on TableKind.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.SUBTABLE
      End Get
    End Property

    ''' <summary>
    ''' Typed row. Every property casts _container to this table type to find its column, so a row
    ''' whose container is another type throws an InvalidCastException on access.
    ''' </summary>
    Public Class RT_ADRSKRZNAMEIDSBERRow
      Inherits ObroFen.Data.ModelRow

      Public Sub New(ByVal table As RT_ADRSKRZNAMEIDSBERTable)
        MyBase.New(table)
      End Sub

      ''' <summary>
      ''' Reads and writes the key column; InitRow has already set it to the row identifier on rows
      ''' made through NewRow.
      ''' </summary>
      Public Property PKEY() As String
        Get
          Return Me.Get(DirectCast(_container, RT_ADRSKRZNAMEIDSBERTable).PKEYColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(_container, RT_ADRSKRZNAMEIDSBERTable).PKEYColumn, value)
        End Set
      End Property
      Public Property REFPKEY() As String
        Get
          Return Me.Get(DirectCast(_container, RT_ADRSKRZNAMEIDSBERTable).REFPKEYColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(_container, RT_ADRSKRZNAMEIDSBERTable).REFPKEYColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' IDX is the only Integer column; it starts at the column default of 0.
      ''' </summary>
      Public Property IDX() As Integer
        Get
          Return Me.Get(DirectCast(_container, RT_ADRSKRZNAMEIDSBERTable).IDXColumn)
        End Get
        Set(ByVal value As Integer)
          Me.Set(DirectCast(_container, RT_ADRSKRZNAMEIDSBERTable).IDXColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' The seven string properties below map one to one onto the table's value columns and are
      ''' typed String.
      ''' </summary>
      Public Property VALUE() As String
        Get
          Return Me.Get(DirectCast(_container, RT_ADRSKRZNAMEIDSBERTable).VALUEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(_container, RT_ADRSKRZNAMEIDSBERTable).VALUEColumn, value)
        End Set
      End Property
      Public Property VALUEFIC() As String
        Get
          Return Me.Get(DirectCast(_container, RT_ADRSKRZNAMEIDSBERTable).VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(_container, RT_ADRSKRZNAMEIDSBERTable).VALUEFICColumn, value)
        End Set
      End Property
      Public Property VALUEQMODE() As String
        Get
          Return Me.Get(DirectCast(_container, RT_ADRSKRZNAMEIDSBERTable).VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(_container, RT_ADRSKRZNAMEIDSBERTable).VALUEQMODEColumn, value)
        End Set
      End Property
      Public Property VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(DirectCast(_container, RT_ADRSKRZNAMEIDSBERTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(_container, RT_ADRSKRZNAMEIDSBERTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      Public Property VALUEDB() As String
        Get
          Return Me.Get(DirectCast(_container, RT_ADRSKRZNAMEIDSBERTable).VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(_container, RT_ADRSKRZNAMEIDSBERTable).VALUEDBColumn, value)
        End Set
      End Property
      Public Property VALUE1() As String
        Get
          Return Me.Get(DirectCast(_container, RT_ADRSKRZNAMEIDSBERTable).VALUE1Column)
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(_container, RT_ADRSKRZNAMEIDSBERTable).VALUE1Column, value)
        End Set
      End Property
      Public Property VALUE2() As String
        Get
          Return Me.Get(DirectCast(_container, RT_ADRSKRZNAMEIDSBERTable).VALUE2Column)
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(_container, RT_ADRSKRZNAMEIDSBERTable).VALUE2Column, value)
        End Set
      End Property

    End Class

  End Class

  Partial Public Class RT_ADRSKRZNAMEIDSBERRowView
    Inherits ObroFen.Data.ModelRowView

    ''' <summary>
    ''' Row view properties go through the view's prefixed columns rather than the table columns.
    ''' DisplayName labels this property "RT_ADRSKRZNAMEIDSBER_DESC", not the name of its column.
    ''' </summary>
    <System.ComponentModel.DisplayName("RT_ADRSKRZNAMEIDSBER_DESC")> _
    Public Property RT_ADRSKRZNAMEIDSBER_VALUE() As String
      Get
        Return Me.Get(DirectCast(_container, RT_ADRSKRZNAMEIDSBERView).RT_ADRSKRZNAMEIDSBER_VALUEColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(_container, RT_ADRSKRZNAMEIDSBERView).RT_ADRSKRZNAMEIDSBER_VALUEColumn, value)
      End Set
    End Property

    ''' <summary>
    ''' Properties from here down use their column's short name as the display label, except
    ''' VALUEDB.
    ''' </summary>
    <System.ComponentModel.DisplayName("VALUEFIC")> _
    Public Property RT_ADRSKRZNAMEIDSBER_VALUEFIC() As String
      Get
        Return Me.Get(DirectCast(_container, RT_ADRSKRZNAMEIDSBERView).RT_ADRSKRZNAMEIDSBER_VALUEFICColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(_container, RT_ADRSKRZNAMEIDSBERView).RT_ADRSKRZNAMEIDSBER_VALUEFICColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("VALUEQMODE")> _
    Public Property RT_ADRSKRZNAMEIDSBER_VALUEQMODE() As String
      Get
        Return Me.Get(DirectCast(_container, RT_ADRSKRZNAMEIDSBERView).RT_ADRSKRZNAMEIDSBER_VALUEQMODEColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(_container, RT_ADRSKRZNAMEIDSBERView).RT_ADRSKRZNAMEIDSBER_VALUEQMODEColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")> _
    Public Property RT_ADRSKRZNAMEIDSBER_VALUEINFOCONDPARAM() As String
      Get
        Return Me.Get(DirectCast(_container, RT_ADRSKRZNAMEIDSBERView).RT_ADRSKRZNAMEIDSBER_VALUEINFOCONDPARAMColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(_container, RT_ADRSKRZNAMEIDSBERView).RT_ADRSKRZNAMEIDSBER_VALUEINFOCONDPARAMColumn, value)
      End Set
    End Property

    ''' <summary>
    ''' The VALUEDB property is labelled with the bare table name "RT_ADRSKRZNAMEIDSBER", so its
    ''' displayed label differs from its column name.
    ''' </summary>
    <System.ComponentModel.DisplayName("RT_ADRSKRZNAMEIDSBER")> _
    Public Property RT_ADRSKRZNAMEIDSBER_VALUEDB() As String
      Get
        Return Me.Get(DirectCast(_container, RT_ADRSKRZNAMEIDSBERView).RT_ADRSKRZNAMEIDSBER_VALUEDBColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(_container, RT_ADRSKRZNAMEIDSBERView).RT_ADRSKRZNAMEIDSBER_VALUEDBColumn, value)
      End Set
    End Property

    ''' <summary>
    ''' Like the others, this property casts its container to RT_ADRSKRZNAMEIDSBERView; a row view
    ''' held by another view type throws an InvalidCastException here.
    ''' </summary>
    <System.ComponentModel.DisplayName("VALUE1")> _
    Public Property RT_ADRSKRZNAMEIDSBER_VALUE1() As String
      Get
        Return Me.Get(DirectCast(_container, RT_ADRSKRZNAMEIDSBERView).RT_ADRSKRZNAMEIDSBER_VALUE1Column)
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(_container, RT_ADRSKRZNAMEIDSBERView).RT_ADRSKRZNAMEIDSBER_VALUE1Column, value)
      End Set
    End Property

    ''' <summary>
    ''' Last of the seven mapped properties; PKEY, REFPKEY and IDX have no counterpart on the row
    ''' view.
    ''' </summary>
    <System.ComponentModel.DisplayName("VALUE2")> _
    Public Property RT_ADRSKRZNAMEIDSBER_VALUE2() As String
      Get
        Return Me.Get(DirectCast(_container, RT_ADRSKRZNAMEIDSBERView).RT_ADRSKRZNAMEIDSBER_VALUE2Column)
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(_container, RT_ADRSKRZNAMEIDSBERView).RT_ADRSKRZNAMEIDSBER_VALUE2Column, value)
      End Set
    End Property

  End Class

End Class
End Namespace
