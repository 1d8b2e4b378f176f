' Defines a record table and a view over it: the nested table declares eight typed columns and
' builds typed rows, and the outer view exposes five of those columns under prefixed names. A
' table is built either standalone or under a K021 parent table, and its CreateView picks a view
' constructor from the runtime type of the parent row. The view's CreateColumns looks the table up
' by the name "GRBEZPLURS1BER", so that key must stay equal to the name the table passes to its
' base constructor. Row views wrap table rows through NewRow, and every typed property reads or
' writes through the column objects held by its container.
Option Explicit On
Option Infer On 

Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Data

Namespace BaseTypes.P6.K021

Partial Public Class GRBEZPLURS1BERView
  Inherits ObroFen.Data.Specialized.ModelView

#Region "Table"
  ''' <summary>
  ''' Holds the eight raw columns. Rows of this table are GRBEZPLURS1BERRow instances, created
  ''' through NewRow so that InitRow runs on each one.
  ''' </summary>
  Public Class GRBEZPLURS1BERTable
    Inherits ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' These are instance fields, so each table gets its own column objects. VB runs field
    ''' initializers after MyBase.New and before the rest of the constructor body, so they are
    ''' already set when AddColumns runs. PKEY is the only column flagged as primary key.
    ''' </summary>
    Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
    Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
    Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
    Public ReadOnly [VALUEColumn] As New ModelColumn(Of String)("VALUE")
    Public ReadOnly [VALUEFICColumn] As New ModelColumn(Of String)("VALUEFIC")
    Public ReadOnly [VALUEQMODEColumn] As New ModelColumn(Of String)("VALUEQMODE")
    Public ReadOnly [VALUEINFOCONDPARAMColumn] As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
    Public ReadOnly [VALUEDBColumn] As New ModelColumn(Of String)("VALUEDB")

    ''' <summary>
    ''' This parameterless constructor has no parent table and is the one Clone uses.
    ''' </summary>
    Protected Sub New()
      MyBase.New("GRBEZPLURS1BER")

      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' This constructor attaches the table under a K021 parent table. It registers the same columns
    ''' as the parameterless constructor.
    ''' </summary>
    Public Sub New(ByVal parentTable As K021View.K021Table)
      MyBase.New("GRBEZPLURS1BER", parentTable)

      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' Builds a fresh parentless table through the protected constructor and hands it to InitClone.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable

      Return MyBase.InitClone(New GRBEZPLURS1BERTable())

    End Function

    ''' <summary>
    ''' Registers the columns in declaration order. A column declared above but left out here is not
    ''' registered by this method.
    ''' </summary>
    Protected Sub AddColumns()
      Columns.Add(PKEYColumn)
      Columns.Add(REFPKEYColumn)
      Columns.Add(IDXColumn)
      Columns.Add([VALUEColumn])
      Columns.Add([VALUEFICColumn])
      Columns.Add([VALUEQMODEColumn])
      Columns.Add([VALUEINFOCONDPARAMColumn])
      Columns.Add([VALUEDBColumn])
    End Sub

    ''' <summary>
    ''' The first TryCast that succeeds wins, checked in this order: K021 row view, K021 row, then
    ''' this table's own row view and row. Any other row type falls back to the base implementation.
    ''' </summary>
    Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView


      ' With no parent row, the view covers this table directly instead of a related subset.
      If parentRow Is Nothing Then Return New GRBEZPLURS1BERView(Me)

      Dim castParentRow As K021View.K021RowView = TryCast(parentRow, K021View.K021RowView)
      If castParentRow IsNot Nothing Then Return New GRBEZPLURS1BERView(castParentRow, parentRelation)
      Dim castParentRow2 As K021View.K021Table.K021Row = TryCast(parentRow, K021View.K021Table.K021Row)
      If castParentRow2 IsNot Nothing Then Return New GRBEZPLURS1BERView(castParentRow2, parentRelation)
      Dim castParentRow3 As GRBEZPLURS1BERView.GRBEZPLURS1BERRowView = TryCast(parentRow, GRBEZPLURS1BERView.GRBEZPLURS1BERRowView)
      If castParentRow3 IsNot Nothing Then Return New GRBEZPLURS1BERView(castParentRow3, parentRelation)
      Dim castParentRow4 As GRBEZPLURS1BERView.GRBEZPLURS1BERTable.GRBEZPLURS1BERRow = TryCast(parentRow, GRBEZPLURS1BERView.GRBEZPLURS1BERTable.GRBEZPLURS1BERRow)
      If castParentRow4 IsNot Nothing Then Return New GRBEZPLURS1BERView(castParentRow4, parentRelation)

      ' Reached only when parentRow is non-null and matches none of the four row types above.
      Return MyBase.CreateView(parentRelation, parentRow)
    End Function

    ''' <summary>
    ''' Writes each new row's RowIdentifier into the primary key column, so a row has a key value as
    ''' soon as it is created.
    ''' </summary>
    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result(Me.PrimaryKeyColumn) = result.RowIdentifier

      Return result
    End Function

    ''' <summary>
    ''' Always yields a typed GRBEZPLURS1BERRow that has already passed through InitRow.
    ''' </summary>
    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New GRBEZPLURS1BERRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(GRBEZPLURS1BERRow)
      End Get
    End Property


    ''' <summary>
    ''' Reports the fixed kind A for every instance of this table.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.A
      End Get
    End Property
#Region "Sub Classes"
    ''' <summary>
    ''' Typed row whose properties DirectCast _container to GRBEZPLURS1BERTable. A row whose
    ''' container is of another type would throw InvalidCastException on first property access.
    ''' </summary>
    Public Class GRBEZPLURS1BERRow
      Inherits ObroFen.Data.ModelRow

      Public Sub New(ByVal table As GRBEZPLURS1BERTable)
        MyBase.New(table)
      End Sub

      Public Property PKEY() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, GRBEZPLURS1BERTable).PKEYColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, GRBEZPLURS1BERTable).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, GRBEZPLURS1BERTable).REFPKEYColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, GRBEZPLURS1BERTable).REFPKEYColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Reads and writes through the Integer-typed IDX column. The other seven columns are
      ''' String-typed.
      ''' </summary>
      Public Property IDX() As Integer
        Get
          Return Me.Get(Of Integer)(DirectCast(_container, GRBEZPLURS1BERTable).IDXColumn)
        End Get
        Set(ByVal value As Integer)
          [Set](Of Integer)(DirectCast(_container, GRBEZPLURS1BERTable).IDXColumn, value)
        End Set
      End Property

      Public Property [VALUE]() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, GRBEZPLURS1BERTable).VALUEColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, GRBEZPLURS1BERTable).VALUEColumn, value)
        End Set
      End Property

      Public Property [VALUEFIC]() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, GRBEZPLURS1BERTable).VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, GRBEZPLURS1BERTable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property [VALUEQMODE]() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, GRBEZPLURS1BERTable).VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, GRBEZPLURS1BERTable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property [VALUEINFOCONDPARAM]() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, GRBEZPLURS1BERTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, GRBEZPLURS1BERTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      Public Property [VALUEDB]() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, GRBEZPLURS1BERTable).VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, GRBEZPLURS1BERTable).VALUEDBColumn, value)
        End Set
      End Property

    End Class
#End Region

  End Class

#End Region

#Region "RowView"
  Partial Public Class GRBEZPLURS1BERRowView
    Inherits ModelRowView

    ''' <summary>
    ''' The display name here differs from the property name, so any UI that reads DisplayName shows
    ''' this label rather than the property name.
    ''' </summary>
    <System.ComponentModel.DisplayName("GRBEZPLURS1BER_DESC")>
  Public Property GRBEZPLURS1BER_VALUE() As String
  Get
      Return Me.Get(Of String)(DirectCast(_container, GRBEZPLURS1BERView).GRBEZPLURS1BER_VALUEColumn)
  End Get
  Set(ByVal value As String)
      Me.[Set](Of String)(DirectCast(_container, GRBEZPLURS1BERView).GRBEZPLURS1BER_VALUEColumn, value)
  End Set
    End Property

    <System.ComponentModel.DisplayName("VALUEFIC")>
  Public Property GRBEZPLURS1BER_VALUEFIC() As String
  Get
      Return Me.Get(Of String)(DirectCast(_container, GRBEZPLURS1BERView).GRBEZPLURS1BER_VALUEFICColumn)
  End Get
  Set(ByVal value As String)
      Me.[Set](Of String)(DirectCast(_container, GRBEZPLURS1BERView).GRBEZPLURS1BER_VALUEFICColumn, value)
  End Set
    End Property

    <System.ComponentModel.DisplayName("VALUEQMODE")>
  Public Property GRBEZPLURS1BER_VALUEQMODE() As String
  Get
      Return Me.Get(Of String)(DirectCast(_container, GRBEZPLURS1BERView).GRBEZPLURS1BER_VALUEQMODEColumn)
  End Get
  Set(ByVal value As String)
      Me.[Set](Of String)(DirectCast(_container, GRBEZPLURS1BERView).GRBEZPLURS1BER_VALUEQMODEColumn, value)
  End Set
    End Property

    <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
  Public Property GRBEZPLURS1BER_VALUEINFOCONDPARAM() As String
  Get
      Return Me.Get(Of String)(DirectCast(_container, GRBEZPLURS1BERView).GRBEZPLURS1BER_VALUEINFOCONDPARAMColumn)
  End Get
  Set(ByVal value As String)
      Me.[Set](Of String)(DirectCast(_container, GRBEZPLURS1BERView).GRBEZPLURS1BER_VALUEINFOCONDPARAMColumn, value)
  End Set
    End Property

    ''' <summary>
    ''' This property's display name is the bare table name, not a name derived from VALUEDB.
    ''' </summary>
    <System.ComponentModel.DisplayName("GRBEZPLURS1BER")>
  Public Property GRBEZPLURS1BER_VALUEDB() As String
  Get
      Return Me.Get(Of String)(DirectCast(_container, GRBEZPLURS1BERView).GRBEZPLURS1BER_VALUEDBColumn)
  End Get
  Set(ByVal value As String)
      Me.[Set](Of String)(DirectCast(_container, GRBEZPLURS1BERView).GRBEZPLURS1BER_VALUEDBColumn, value)
  End Set
    End Property

  End Class
#End Region

  ''' <summary>
  ''' These fields stay Nothing until CreateColumns runs, so the matching public column properties
  ''' return Nothing before then. PKEY, REFPKEY and IDX get no view column.
  ''' </summary>
  Protected _GRBEZPLURS1BER_VALUEColumn As ModelColumn(Of String, String)
  Protected _GRBEZPLURS1BER_VALUEFICColumn As ModelColumn(Of String, String)
  Protected _GRBEZPLURS1BER_VALUEQMODEColumn As ModelColumn(Of String, String)
  Protected _GRBEZPLURS1BER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
  Protected _GRBEZPLURS1BER_VALUEDBColumn As ModelColumn(Of String, String)

  ''' <summary>
  ''' Every constructor passes the same view name, "K021_GRBEZPLURS1BER". This one views the table
  ''' directly, with no parent relation.
  ''' </summary>
  Public Sub New(ByVal mt As GRBEZPLURS1BERTable)
    MyBase.New("K021_GRBEZPLURS1BER", mt)
  End Sub

  ''' <summary>
  ''' The four relation constructors match the four typed branches in the table's CreateView. Each
  ''' takes the parent row and the relation that links it to this view.
  ''' </summary>
  Public Sub New(ByVal parentRow As K021View.K021RowView, ByVal relation As ModelRelation)
    MyBase.New("K021_GRBEZPLURS1BER", parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As K021View.K021Table.K021Row, ByVal relation As ModelRelation)
    MyBase.New("K021_GRBEZPLURS1BER", parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As GRBEZPLURS1BERRowView, ByVal relation As ModelRelation)
    MyBase.New("K021_GRBEZPLURS1BER", parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As GRBEZPLURS1BERTable.GRBEZPLURS1BERRow, ByVal relation As ModelRelation)
    MyBase.New("K021_GRBEZPLURS1BER", parentRow, relation)
  End Sub

  ''' <summary>
  ''' Creates each view column in the same order as the backing fields and adds it to Columns right
  ''' away, so the view's column order is VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB.
  ''' </summary>
  Protected Overrides Sub CreateColumns()

    ' DirectCast throws InvalidCastException if the entry stored under this key is not a
    ' GRBEZPLURS1BERTable.
    Dim tableGRBEZPLURS1BER As GRBEZPLURS1BERTable = DirectCast(_tables.Value("GRBEZPLURS1BER"), GRBEZPLURS1BERTable)
    ' Each view column wraps one table column under a prefixed name, for example VALUE becomes
    ' GRBEZPLURS1BER_VALUE. Both trailing arguments are passed as Nothing for all five columns.
    _GRBEZPLURS1BER_VALUEColumn = New ModelColumn(Of String, String)("GRBEZPLURS1BER_VALUE", tableGRBEZPLURS1BER.VALUEColumn, Nothing, Nothing)
    Columns.Add(_GRBEZPLURS1BER_VALUEColumn)
    _GRBEZPLURS1BER_VALUEFICColumn = New ModelColumn(Of String, String)("GRBEZPLURS1BER_VALUEFIC", tableGRBEZPLURS1BER.VALUEFICColumn, Nothing, Nothing)
    Columns.Add(_GRBEZPLURS1BER_VALUEFICColumn)
    _GRBEZPLURS1BER_VALUEQMODEColumn = New ModelColumn(Of String, String)("GRBEZPLURS1BER_VALUEQMODE", tableGRBEZPLURS1BER.VALUEQMODEColumn, Nothing, Nothing)
    Columns.Add(_GRBEZPLURS1BER_VALUEQMODEColumn)
    _GRBEZPLURS1BER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("GRBEZPLURS1BER_VALUEINFOCONDPARAM", tableGRBEZPLURS1BER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
    Columns.Add(_GRBEZPLURS1BER_VALUEINFOCONDPARAMColumn)
    _GRBEZPLURS1BER_VALUEDBColumn = New ModelColumn(Of String, String)("GRBEZPLURS1BER_VALUEDB", tableGRBEZPLURS1BER.VALUEDBColumn, Nothing, Nothing)
    Columns.Add(_GRBEZPLURS1BER_VALUEDBColumn)
  End Sub

  ''' <summary>
  ''' Exposes the backing field that the row view's GRBEZPLURS1BER_VALUE property reads and writes
  ''' through.
  ''' </summary>
  Public ReadOnly Property GRBEZPLURS1BER_VALUEColumn() As ModelColumn(Of String, String)
    Get
      Return _GRBEZPLURS1BER_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property GRBEZPLURS1BER_VALUEFICColumn() As ModelColumn(Of String, String)
    Get
      Return _GRBEZPLURS1BER_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property GRBEZPLURS1BER_VALUEQMODEColumn() As ModelColumn(Of String, String)
    Get
      Return _GRBEZPLURS1BER_VALUEQMODEColumn
    End Get
  End Property

  Public ReadOnly Property GRBEZPLURS1BER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
    Get
      Return _GRBEZPLURS1BER_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property GRBEZPLURS1BER_VALUEDBColumn() As ModelColumn(Of String, String)
    Get
      Return _GRBEZPLURS1BER_VALUEDBColumn
    End Get
  End Property

  ''' <summary>
  ''' Wraps an inner table row in a typed row view. DirectCast requires innerRow to be a
  ''' GRBEZPLURS1BERRow and throws InvalidCastException for any other row type.
  ''' </summary>
  Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
    Return New GRBEZPLURS1BERRowView(Me, DirectCast(innerRow, GRBEZPLURS1BERTable.GRBEZPLURS1BERRow))
  End Function

  ''' <summary>
  ''' Reports the row view type, whereas the table's RowType reports the underlying row type.
  ''' </summary>
  Public Overrides ReadOnly Property RowType As Type
    Get
      Return GetType(GRBEZPLURS1BERRowView)
    End Get
  End Property

End Class

End Namespace
