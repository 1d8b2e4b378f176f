Imports PatConstants
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.ADRS

Public Class ARTKENNZANZIDBERView
  Inherits ObroFen.Data.Specialized.ModelView

#Region "View-Columns"

  Protected _ARTKENNZANZIDBER_IDColumn As ModelColumn(Of String, String)
  Protected _ARTKENNZANZIDBER_IDFICColumn As ModelColumn(Of String, String)
  Protected _ARTKENNZANZIDBER_IDQMODEColumn As ModelColumn(Of String, String)
  Protected _ARTKENNZANZIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
  Protected _ARTKENNZANZIDBER_IDDBColumn As ModelColumn(Of String, String)
  Protected _ARTKENNZANZIDBER_VALUEColumn As ModelColumn(Of String, String)
  Protected _ARTKENNZANZIDBER_VALUEFICColumn As ModelColumn(Of String, String)
  Protected _ARTKENNZANZIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
  Protected _ARTKENNZANZIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
  Protected _ARTKENNZANZIDBER_VALUEDBColumn As ModelColumn(Of String, String)

#End Region ' View-Columns

#Region "Construction"

  Public Sub New(ByVal mt As ARTKENNZANZIDBERTable)
    MyBase.New("ADRS_ARTKENNZANZIDBER", mt)
  End Sub

  Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As ModelRelation)
    MyBase.New("ADRS_ARTKENNZANZIDBER", parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As ModelRelation)
    MyBase.New("ADRS_ARTKENNZANZIDBER", parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As ARTKENNZANZIDBERRowView, ByVal relation As ModelRelation)
    MyBase.New("ADRS_ARTKENNZANZIDBER", parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As ARTKENNZANZIDBERTable.ARTKENNZANZIDBERRow, ByVal relation As ModelRelation)
    MyBase.New("ADRS_ARTKENNZANZIDBER", parentRow, relation)
  End Sub
#End Region

  Protected Overrides Sub CreateColumns()
    Dim mt As ARTKENNZANZIDBERTable = CType(_tables("ARTKENNZANZIDBER"), ARTKENNZANZIDBERTable)

    _ARTKENNZANZIDBER_IDColumn = New ModelColumn(Of String, String)("ARTKENNZANZIDBER_ID", mt.IDColumn, Nothing, Nothing)
    Columns.Add(_ARTKENNZANZIDBER_IDColumn)

    _ARTKENNZANZIDBER_IDFICColumn = New ModelColumn(Of String, String)("ARTKENNZANZIDBER_IDFIC", mt.IDFICColumn, Nothing, Nothing)
    Columns.Add(_ARTKENNZANZIDBER_IDFICColumn)

    _ARTKENNZANZIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("ARTKENNZANZIDBER_IDQMODE", mt.IDQMODEColumn, Nothing, Nothing)
    Columns.Add(_ARTKENNZANZIDBER_IDQMODEColumn)

    _ARTKENNZANZIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ARTKENNZANZIDBER_IDINFOCONDPARAM", mt.IDINFOCONDPARAMColumn, Nothing, Nothing)
    Columns.Add(_ARTKENNZANZIDBER_IDINFOCONDPARAMColumn)

    _ARTKENNZANZIDBER_IDDBColumn = New ModelColumn(Of String, String)("ARTKENNZANZIDBER_IDDB", mt.IDDBColumn, Nothing, Nothing)
    Columns.Add(_ARTKENNZANZIDBER_IDDBColumn)

    _ARTKENNZANZIDBER_VALUEColumn = New ModelColumn(Of String, String)("ARTKENNZANZIDBER_VALUE", mt.VALUEColumn, Nothing, Nothing)
    Columns.Add(_ARTKENNZANZIDBER_VALUEColumn)

    _ARTKENNZANZIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("ARTKENNZANZIDBER_VALUEFIC", mt.VALUEFICColumn, Nothing, Nothing)
    Columns.Add(_ARTKENNZANZIDBER_VALUEFICColumn)

    _ARTKENNZANZIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ARTKENNZANZIDBER_VALUEQMODE", mt.VALUEQMODEColumn, Nothing, Nothing)
    Columns.Add(_ARTKENNZANZIDBER_VALUEQMODEColumn)

    _ARTKENNZANZIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ARTKENNZANZIDBER_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
    Columns.Add(_ARTKENNZANZIDBER_VALUEINFOCONDPARAMColumn)

    _ARTKENNZANZIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("ARTKENNZANZIDBER_VALUEDB", mt.VALUEDBColumn, Nothing, Nothing)
    Columns.Add(_ARTKENNZANZIDBER_VALUEDBColumn)

  End Sub

#Region "Columns"

  Public ReadOnly Property ARTKENNZANZIDBER_IDColumn() As ModelColumn(Of String, String)
    Get
      Return Me._ARTKENNZANZIDBER_IDColumn
    End Get
  End Property
  Public ReadOnly Property ARTKENNZANZIDBER_IDFICColumn() As ModelColumn(Of String, String)
    Get
      Return Me._ARTKENNZANZIDBER_IDFICColumn
    End Get
  End Property
  Public ReadOnly Property ARTKENNZANZIDBER_IDQMODEColumn() As ModelColumn(Of String, String)
    Get
      Return Me._ARTKENNZANZIDBER_IDQMODEColumn
    End Get
  End Property
  Public ReadOnly Property ARTKENNZANZIDBER_IDINFOCONDPARAMColumn() As ModelColumn(Of String, String)
    Get
      Return Me._ARTKENNZANZIDBER_IDINFOCONDPARAMColumn
    End Get
  End Property
  Public ReadOnly Property ARTKENNZANZIDBER_IDDBColumn() As ModelColumn(Of String, String)
    Get
      Return Me._ARTKENNZANZIDBER_IDDBColumn
    End Get
  End Property
  Public ReadOnly Property ARTKENNZANZIDBER_VALUEColumn() As ModelColumn(Of String, String)
    Get
      Return Me._ARTKENNZANZIDBER_VALUEColumn
    End Get
  End Property
  Public ReadOnly Property ARTKENNZANZIDBER_VALUEFICColumn() As ModelColumn(Of String, String)
    Get
      Return Me._ARTKENNZANZIDBER_VALUEFICColumn
    End Get
  End Property
  Public ReadOnly Property ARTKENNZANZIDBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
    Get
      Return Me._ARTKENNZANZIDBER_VALUEQMODEColumn
    End Get
  End Property
  Public ReadOnly Property ARTKENNZANZIDBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
    Get
      Return Me._ARTKENNZANZIDBER_VALUEINFOCONDPARAMColumn
    End Get
  End Property
  Public ReadOnly Property ARTKENNZANZIDBER_VALUEDBColumn() As ModelColumn(Of String, String)
    Get
      Return Me._ARTKENNZANZIDBER_VALUEDBColumn
    End Get
  End Property
#End Region ' Columns

  Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
    Return New ARTKENNZANZIDBERRowView(Me, DirectCast(innerRow, ARTKENNZANZIDBERTable.ARTKENNZANZIDBERRow))
  End Function

  Public Overrides ReadOnly Property RowType() As System.Type
    Get
      Return GetType(ARTKENNZANZIDBERRowView)
    End Get
  End Property

#Region "Tables"

  Public Class ARTKENNZANZIDBERTable
    Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"

    Public ReadOnly PKEYColumn As ModelColumn(Of String)
    Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
    Public ReadOnly IDXColumn As ModelColumn(Of Integer)
    Public ReadOnly IDColumn As ModelColumn(Of String)
    Public ReadOnly IDFICColumn As ModelColumn(Of String)
    Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
    Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
    Public ReadOnly IDDBColumn As ModelColumn(Of String)
    Public ReadOnly VALUEColumn As ModelColumn(Of String)
    Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
    Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
    Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
    Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

    Protected Sub New()
      MyBase.New("ARTKENNZANZIDBER")

      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
      IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
      IDColumn = New ModelColumn(Of String)("ID", Nothing)
      IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
      IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
      IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
      IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
      VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
      VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
      VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

      AddColumns()
      InitClass()
    End Sub

    Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
      MyBase.New("ARTKENNZANZIDBER", parentTable)

      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
      IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
      IDColumn = New ModelColumn(Of String)("ID", Nothing)
      IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
      IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
      IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
      IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
      VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
      VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
      VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

      AddColumns()
      InitClass()
    End Sub
#End Region ' Columns

    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return MyBase.InitClone(New ARTKENNZANZIDBERTable)
    End Function

    Protected Sub AddColumns()
      Columns.Add(PKEYColumn)
      Columns.Add(REFPKEYColumn)
      Columns.Add(IDXColumn)
      Columns.Add(IDColumn)
      Columns.Add(IDFICColumn)
      Columns.Add(IDQMODEColumn)
      Columns.Add(IDINFOCONDPARAMColumn)
      Columns.Add(IDDBColumn)
      Columns.Add(VALUEColumn)
      Columns.Add(VALUEFICColumn)
      Columns.Add(VALUEQMODEColumn)
      Columns.Add(VALUEINFOCONDPARAMColumn)
      Columns.Add(VALUEDBColumn)
    End Sub

    Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
      If parentRow Is Nothing Then
        Return New ARTKENNZANZIDBERView(Me)
      ElseIf TypeOf parentRow Is ADRSView.ADRSRowView Then
        Return New ARTKENNZANZIDBERView(CType(parentRow, ADRSView.ADRSRowView), parentRelation)
      ElseIf TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then
        Return New ARTKENNZANZIDBERView(CType(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
      ElseIf TypeOf parentRow Is ARTKENNZANZIDBERRowView Then
        Return New ARTKENNZANZIDBERView(CType(parentRow, ARTKENNZANZIDBERRowView), parentRelation)
      ElseIf TypeOf parentRow Is ARTKENNZANZIDBERTable.ARTKENNZANZIDBERRow Then
        Return New ARTKENNZANZIDBERView(CType(parentRow, ARTKENNZANZIDBERTable.ARTKENNZANZIDBERRow), parentRelation)
      Else
        Return MyBase.CreateView(parentRelation, parentRow)
      End If
    End Function

    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New ARTKENNZANZIDBERRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(ARTKENNZANZIDBERRow)
      End Get
    End Property

    Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
      Get
        Return enumTableKind.tableViewtable
      End Get
    End Property

    Public Class ARTKENNZANZIDBERRow
      Inherits ObroFen.Data.ModelRow

      Public Sub New(ByVal table As ARTKENNZANZIDBERTable)
        MyBase.New(table)
      End Sub

      Public Property PKEY() As String
        Get
          Return Me.Get(Of String)(CType(_container, ARTKENNZANZIDBERTable).PKEYColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(_container, ARTKENNZANZIDBERTable).PKEYColumn, value)
        End Set
      End Property
      Public Property REFPKEY() As String
        Get
          Return Me.Get(Of String)(CType(_container, ARTKENNZANZIDBERTable).REFPKEYColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(_container, ARTKENNZANZIDBERTable).REFPKEYColumn, value)
        End Set
      End Property
      Public Property IDX() As Integer
        Get
          Return Me.Get(Of Integer)(CType(_container, ARTKENNZANZIDBERTable).IDXColumn)
        End Get
        Set(ByVal value As Integer)
          Me.Set(Of Integer)(CType(_container, ARTKENNZANZIDBERTable).IDXColumn, value)
        End Set
      End Property
      Public Property ID() As String
        Get
          Return Me.Get(Of String)(CType(_container, ARTKENNZANZIDBERTable).IDColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(_container, ARTKENNZANZIDBERTable).IDColumn, value)
        End Set
      End Property
      Public Property IDFIC() As String
        Get
          Return Me.Get(Of String)(CType(_container, ARTKENNZANZIDBERTable).IDFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(_container, ARTKENNZANZIDBERTable).IDFICColumn, value)
        End Set
      End Property
      Public Property IDQMODE() As String
        Get
          Return Me.Get(Of String)(CType(_container, ARTKENNZANZIDBERTable).IDQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(_container, ARTKENNZANZIDBERTable).IDQMODEColumn, value)
        End Set
      End Property
      Public Property IDINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(CType(_container, ARTKENNZANZIDBERTable).IDINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(_container, ARTKENNZANZIDBERTable).IDINFOCONDPARAMColumn, value)
        End Set
      End Property
      Public Property IDDB() As String
        Get
          Return Me.Get(Of String)(CType(_container, ARTKENNZANZIDBERTable).IDDBColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(_container, ARTKENNZANZIDBERTable).IDDBColumn, value)
        End Set
      End Property
      Public Property VALUE() As String
        Get
          Return Me.Get(Of String)(CType(_container, ARTKENNZANZIDBERTable).VALUEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(_container, ARTKENNZANZIDBERTable).VALUEColumn, value)
        End Set
      End Property
      Public Property VALUEFIC() As String
        Get
          Return Me.Get(Of String)(CType(_container, ARTKENNZANZIDBERTable).VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(_container, ARTKENNZANZIDBERTable).VALUEFICColumn, value)
        End Set
      End Property
      Public Property VALUEQMODE() As String
        Get
          Return Me.Get(Of String)(CType(_container, ARTKENNZANZIDBERTable).VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(_container, ARTKENNZANZIDBERTable).VALUEQMODEColumn, value)
        End Set
      End Property
      Public Property VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(CType(_container, ARTKENNZANZIDBERTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(_container, ARTKENNZANZIDBERTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      Public Property VALUEDB() As String
        Get
          Return Me.Get(Of String)(CType(_container, ARTKENNZANZIDBERTable).VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(_container, ARTKENNZANZIDBERTable).VALUEDBColumn, value)
        End Set
      End Property
    End Class
  End Class

#End Region

#Region "Views"

  Partial Public Class ARTKENNZANZIDBERRowView
    Inherits ModelRowView

    <System.ComponentModel.DisplayName("ID")>
    Public Property ARTKENNZANZIDBER_ID() As String
      Get
        Return Me.Get(Of String)(DirectCast(_container, ARTKENNZANZIDBERView).ARTKENNZANZIDBER_IDColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(Of String)(DirectCast(_container, ARTKENNZANZIDBERView).ARTKENNZANZIDBER_IDColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("IDFIC")>
    Public Property ARTKENNZANZIDBER_IDFIC() As String
      Get
        Return Me.Get(Of String)(DirectCast(_container, ARTKENNZANZIDBERView).ARTKENNZANZIDBER_IDFICColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(Of String)(DirectCast(_container, ARTKENNZANZIDBERView).ARTKENNZANZIDBER_IDFICColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("IDQMODE")>
    Public Property ARTKENNZANZIDBER_IDQMODE() As String
      Get
        Return Me.Get(Of String)(DirectCast(_container, ARTKENNZANZIDBERView).ARTKENNZANZIDBER_IDQMODEColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(Of String)(DirectCast(_container, ARTKENNZANZIDBERView).ARTKENNZANZIDBER_IDQMODEColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("IDINFOCONDPARAM")>
    Public Property ARTKENNZANZIDBER_IDINFOCONDPARAM() As String
      Get
        Return Me.Get(Of String)(DirectCast(_container, ARTKENNZANZIDBERView).ARTKENNZANZIDBER_IDINFOCONDPARAMColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(Of String)(DirectCast(_container, ARTKENNZANZIDBERView).ARTKENNZANZIDBER_IDINFOCONDPARAMColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("IDDB")>
    Public Property ARTKENNZANZIDBER_IDDB() As String
      Get
        Return Me.Get(Of String)(DirectCast(_container, ARTKENNZANZIDBERView).ARTKENNZANZIDBER_IDDBColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(Of String)(DirectCast(_container, ARTKENNZANZIDBERView).ARTKENNZANZIDBER_IDDBColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("ARTKENNZANZIDBER_DESC")>
    Public Property ARTKENNZANZIDBER_VALUE() As String
      Get
        Return Me.Get(Of String)(DirectCast(_container, ARTKENNZANZIDBERView).ARTKENNZANZIDBER_VALUEColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(Of String)(DirectCast(_container, ARTKENNZANZIDBERView).ARTKENNZANZIDBER_VALUEColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("VALUEFIC")>
    Public Property ARTKENNZANZIDBER_VALUEFIC() As String
      Get
        Return Me.Get(Of String)(DirectCast(_container, ARTKENNZANZIDBERView).ARTKENNZANZIDBER_VALUEFICColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(Of String)(DirectCast(_container, ARTKENNZANZIDBERView).ARTKENNZANZIDBER_VALUEFICColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("VALUEQMODE")>
    Public Property ARTKENNZANZIDBER_VALUEQMODE() As String
      Get
        Return Me.Get(Of String)(DirectCast(_container, ARTKENNZANZIDBERView).ARTKENNZANZIDBER_VALUEQMODEColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(Of String)(DirectCast(_container, ARTKENNZANZIDBERView).ARTKENNZANZIDBER_VALUEQMODEColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
    Public Property ARTKENNZANZIDBER_VALUEINFOCONDPARAM() As String
      Get
        Return Me.Get(Of String)(DirectCast(_container, ARTKENNZANZIDBERView).ARTKENNZANZIDBER_VALUEINFOCONDPARAMColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(Of String)(DirectCast(_container, ARTKENNZANZIDBERView).ARTKENNZANZIDBER_VALUEINFOCONDPARAMColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("ARTKENNZANZIDBER")>
    Public Property ARTKENNZANZIDBER_VALUEDB() As String
      Get
        Return Me.Get(Of String)(DirectCast(_container, ARTKENNZANZIDBERView).ARTKENNZANZIDBER_VALUEDBColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(Of String)(DirectCast(_container, ARTKENNZANZIDBERView).ARTKENNZANZIDBER_VALUEDBColumn, value)
      End Set
    End Property
  End Class

#End Region

End Class

End Namespace
