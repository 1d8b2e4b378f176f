' Defines a view over a list table named FEGRU that can sit under a GEBOTable. The nested
' FEGRUTable holds eight typed columns, and FEGRUView republishes five of them under
' FEGRU_-prefixed names, leaving out PKEY, REFPKEY and IDX. FEGRUTable.NewRow stamps each new
' row's primary key, and the view's NewRow override wraps each row in a FEGRURowView.
' CreateColumns must run before the view's column properties are read, because the backing fields
' stay Nothing until then. FEGRUTable.CreateView chooses the view constructor that matches the
' runtime type of the parent row.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.GEBO
Partial Public Class FEGRUView
  Inherits ObroFen.Data.Specialized.ModelView

  ''' <summary>
  ''' Backing fields for the view columns; each stays Nothing until CreateColumns assigns it, so the
  ''' read-only properties below return Nothing before then.
  ''' </summary>
  Protected _FEGRU_VALUEColumn As ModelColumn(Of String, String)
  Protected _FEGRU_VALUEFICColumn As ModelColumn(Of String, String)
  Protected _FEGRU_VALUEQMODEColumn As ModelColumn(Of String, String)
  Protected _FEGRU_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
  Protected _FEGRU_VALUEDBColumn As ModelColumn(Of String, String)

  ''' <summary>
  ''' Every constructor passes the same view name, GEBO_FEGRU. This one builds a view directly over
  ''' a table; the other four tie the view to a parent row through a relation.
  ''' </summary>
  Public Sub New(ByVal mt As FEGRUTable)
    MyBase.New("GEBO_FEGRU", mt)
  End Sub

  Public Sub New(ByVal parentRow As GEBOView.GEBORowView, ByVal relation As ModelRelation)
    MyBase.New("GEBO_FEGRU", parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As GEBOView.GEBOTable.GEBORow, ByVal relation As ModelRelation)
    MyBase.New("GEBO_FEGRU", parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As FEGRURowView, ByVal relation As ModelRelation)
    MyBase.New("GEBO_FEGRU", parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As FEGRUTable.FEGRURow, ByVal relation As ModelRelation)
    MyBase.New("GEBO_FEGRU", parentRow, relation)
  End Sub

  Protected Overrides Sub CreateColumns()
    ' The table is looked up under the key FEGRU, the same name FEGRUTable passes to its base
    ' constructor, and DirectCast throws InvalidCastException if that entry holds another table
    ' type. Each view column pairs an exposed name with one table column; for example,
    ' FEGRU_VALUEDB reads d.VALUEDBColumn, and all five pass Nothing for both trailing arguments.
    Dim d As FEGRUTable = DirectCast(_tables.Value("FEGRU"), FEGRUTable)
    _FEGRU_VALUEColumn = New ModelColumn(Of String, String)("FEGRU_VALUE", d.VALUEColumn, Nothing, Nothing)
    Columns.Add(_FEGRU_VALUEColumn)
    _FEGRU_VALUEFICColumn = New ModelColumn(Of String, String)("FEGRU_VALUEFIC", d.VALUEFICColumn, Nothing, Nothing)
    Columns.Add(_FEGRU_VALUEFICColumn)
    _FEGRU_VALUEQMODEColumn = New ModelColumn(Of String, String)("FEGRU_VALUEQMODE", d.VALUEQMODEColumn, Nothing, Nothing)
    Columns.Add(_FEGRU_VALUEQMODEColumn)
    _FEGRU_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FEGRU_VALUEINFOCONDPARAM", d.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
    Columns.Add(_FEGRU_VALUEINFOCONDPARAMColumn)
    _FEGRU_VALUEDBColumn = New ModelColumn(Of String, String)("FEGRU_VALUEDB", d.VALUEDBColumn, Nothing, Nothing)
    Columns.Add(_FEGRU_VALUEDBColumn)
  End Sub

  Public ReadOnly Property FEGRU_VALUEColumn As ModelColumn(Of String, String)
    Get
      Return _FEGRU_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property FEGRU_VALUEFICColumn As ModelColumn(Of String, String)
    Get
      Return _FEGRU_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property FEGRU_VALUEQMODEColumn As ModelColumn(Of String, String)
    Get
      Return _FEGRU_VALUEQMODEColumn
    End Get
  End Property

  Public ReadOnly Property FEGRU_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Get
      Return _FEGRU_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property FEGRU_VALUEDBColumn As ModelColumn(Of String, String)
    Get
      Return _FEGRU_VALUEDBColumn
    End Get
  End Property

  ''' <summary>
  ''' Wraps each underlying row in a FEGRURowView bound to this view; the cast throws if the inner
  ''' row is not a FEGRURow, so this view needs FEGRUTable rows underneath.
  ''' </summary>
  Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
    Return New FEGRURowView(Me, DirectCast(innerRow, FEGRUTable.FEGRURow))
  End Function

  ''' <summary>
  ''' Reports the same wrapper type that NewRow creates, so the two overrides must change together.
  ''' </summary>
  Public Overrides ReadOnly Property RowType As System.Type
    Get
      Return GetType(FEGRURowView)
    End Get
  End Property

  Public Class FEGRUTable
    Inherits ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' PKEY is the only column flagged IsPKey, and InitRow fills the primary key when a row is
    ''' created. IDX is the only Integer column and is given 0 where the string columns are given
    ''' Nothing.
    ''' </summary>
    Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
    Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
    Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
    Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
    Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
    Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
    Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
    Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)


    ''' <summary>
    ''' Protected and parameterless so that Clone can build a table with no parent. Both
    ''' constructors run AddColumns before InitClass, so the columns are registered by the time
    ''' InitClass runs.
    ''' </summary>
    Protected Sub New()
      MyBase.New("FEGRU")
      AddColumns()
      InitClass()
    End Sub

    Public Sub New(ByVal parentTable As GEBOView.GEBOTable)
      MyBase.New("FEGRU", parentTable)
      AddColumns()
      InitClass()
    End Sub
    ''' <summary>
    ''' Hands a fresh, parentless FEGRUTable to the base InitClone and returns its result as the
    ''' clone.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New FEGRUTable)
    End Function
#Region "Initializisation Code"
    ''' <summary>
    ''' Registers the columns in declaration order; a column field declared above but not added here
    ''' would not be in the table's Columns.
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

#End Region

    ''' <summary>
    ''' With no parent row the view covers the table and parentRelation is unused. Otherwise the
    ''' parent's runtime type picks the matching constructor: a GEBO row view, a GEBO row, an FEGRU
    ''' row view or an FEGRU row each yields a related FEGRUView, and any other row type falls
    ''' through to the base implementation.
    ''' </summary>
    Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
      If parentRow Is Nothing Then
        Return New FEGRUView(Me)
      Else
        If TypeOf parentRow Is GEBOView.GEBORowView Then
          Return New FEGRUView(DirectCast(parentRow, GEBOView.GEBORowView), parentRelation)
        ElseIf TypeOf parentRow Is GEBOView.GEBOTable.GEBORow Then
          Return New FEGRUView(DirectCast(parentRow, GEBOView.GEBOTable.GEBORow), parentRelation)
        ElseIf TypeOf parentRow Is FEGRURowView Then
          Return New FEGRUView(DirectCast(parentRow, FEGRURowView), parentRelation)
        ElseIf TypeOf parentRow Is FEGRUTable.FEGRURow Then
          Return New FEGRUView(DirectCast(parentRow, FEGRUTable.FEGRURow), parentRelation)
        End If
      End If
      Return MyBase.CreateView(parentRelation, parentRow)
    End Function

    ''' <summary>
    ''' Seeds the primary key with the row's RowIdentifier, so a row made through NewRow already has
    ''' a key value before any caller sets one.
    ''' </summary>
    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    Public Overrides Function [NewRow]() As ModelRowBase
      Return InitRow(New FEGRURow(Me))
    End Function

    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(FEGRURow)
      End Get
    End Property

    Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.List
      End Get
    End Property

    Public Class FEGRURow
      Inherits ObroFen.Data.ModelRow

      Public Sub New(ByVal table As FEGRUTable)
        MyBase.New(table)
      End Sub

      ''' <summary>
      ''' Each accessor casts _container to FEGRUTable on every call, so a FEGRURow works only while
      ''' its container is an FEGRUTable; reads and writes go through the base row's typed Get and
      ''' Set.
      ''' </summary>
      Public Property PKEY As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, FEGRUTable).PKEYColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, FEGRUTable).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, FEGRUTable).REFPKEYColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, FEGRUTable).REFPKEYColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Typed as Integer, unlike the other columns; the Of Integer arguments must stay in step
      ''' with IDXColumn's declared type.
      ''' </summary>
      Public Property IDX As Integer
        Get
          Return Me.Get(Of Integer)(DirectCast(_container, FEGRUTable).IDXColumn)
        End Get
        Set(ByVal value As Integer)
          Me.Set(Of Integer)(DirectCast(_container, FEGRUTable).IDXColumn, value)
        End Set
      End Property
      Public Property VALUE As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, FEGRUTable).VALUEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, FEGRUTable).VALUEColumn, value)
        End Set
      End Property
      Public Property VALUEFIC As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, FEGRUTable).VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, FEGRUTable).VALUEFICColumn, value)
        End Set
      End Property
      Public Property VALUEQMODE As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, FEGRUTable).VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, FEGRUTable).VALUEQMODEColumn, value)
        End Set
      End Property
      Public Property VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, FEGRUTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, FEGRUTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      Public Property VALUEDB As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, FEGRUTable).VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, FEGRUTable).VALUEDBColumn, value)
        End Set
      End Property
    End Class
  End Class


  Partial Public Class FEGRURowView
    Inherits ModelRowView

    ''' <summary>
    ''' DisplayName supplies the label that System.ComponentModel-aware bindings and grids show
    ''' instead of the property name. Here it reads FEGRU_DESC, while the next three drop the FEGRU_
    ''' prefix.
    ''' </summary>
    <DisplayName("FEGRU_DESC")> _
    Public Property FEGRU_VALUE As String
      Get
        ' Reads through the view column that CreateColumns mapped to the table's VALUE column;
        ' _container must be a FEGRUView or the cast throws.
        Return Me.Get(Of String)(DirectCast(_container, FEGRUView).FEGRU_VALUEColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(_container, FEGRUView).FEGRU_VALUEColumn, value)
      End Set
    End Property

    <DisplayName("VALUEFIC")> _
    Public Property FEGRU_VALUEFIC As String
      Get
        Return Me.Get(Of String)(DirectCast(_container, FEGRUView).FEGRU_VALUEFICColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(_container, FEGRUView).FEGRU_VALUEFICColumn, value)
      End Set
    End Property

    <DisplayName("VALUEQMODE")> _
    Public Property FEGRU_VALUEQMODE As String
      Get
        Return Me.Get(Of String)(DirectCast(_container, FEGRUView).FEGRU_VALUEQMODEColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(_container, FEGRUView).FEGRU_VALUEQMODEColumn, value)
      End Set
    End Property

    <DisplayName("VALUEINFOCONDPARAM")> _
    Public Property FEGRU_VALUEINFOCONDPARAM As String
      Get
        Return Me.Get(Of String)(DirectCast(_container, FEGRUView).FEGRU_VALUEINFOCONDPARAMColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(_container, FEGRUView).FEGRU_VALUEINFOCONDPARAMColumn, value)
      End Set
    End Property

    ''' <summary>
    ''' Labelled just FEGRU rather than VALUEDB, so this property appears under the table's own name
    ''' in bound UI.
    ''' </summary>
    <DisplayName("FEGRU")> _
    Public Property FEGRU_VALUEDB As String
      Get
        ' Maps through FEGRU_VALUEDBColumn to the table's VALUEDB column, so writes here land in
        ' the same cell as FEGRURow.VALUEDB.
        Return Me.Get(Of String)(DirectCast(_container, FEGRUView).FEGRU_VALUEDBColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(_container, FEGRUView).FEGRU_VALUEDBColumn, value)
      End Set
    End Property

  End Class
End Class
End Namespace
