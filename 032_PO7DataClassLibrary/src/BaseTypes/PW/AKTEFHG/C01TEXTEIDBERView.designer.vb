Option Explicit On
Option Strict On

Imports ObroFen
Imports ObroFen.Interfaces
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.Collections.Generic
Imports PatConstants

Namespace BaseTypes.PW.AKTEFHG

  Partial Public Class C01TEXTEIDBERView
    Inherits ObroFen.Data.Specialized.ModelView

    Protected _C01TEXTEIDBER_IDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _C01TEXTEIDBER_IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _C01TEXTEIDBER_IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _C01TEXTEIDBER_IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _C01TEXTEIDBER_IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _C01TEXTEIDBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _C01TEXTEIDBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _C01TEXTEIDBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _C01TEXTEIDBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _C01TEXTEIDBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

    Public Sub New(ByVal mt As C01TEXTEIDBERTable)
      MyBase.New("P5AKTE_C01TEXTEIDBER", mt)
    End Sub

    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("P5AKTE_C01TEXTEIDBER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("P5AKTE_C01TEXTEIDBER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As C01TEXTEIDBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("P5AKTE_C01TEXTEIDBER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As C01TEXTEIDBERTable.C01TEXTEIDBERRow, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("P5AKTE_C01TEXTEIDBER", parentRow, relation)
    End Sub

    Protected Overrides Sub CreateColumns()
      Dim t As C01TEXTEIDBERTable = DirectCast(_tables.Value("C01TEXTEIDBER"), C01TEXTEIDBERTable)

      _C01TEXTEIDBER_IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("C01TEXTEIDBER_ID", t.IDColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
      MyBase.Columns.Add(_C01TEXTEIDBER_IDColumn)

      _C01TEXTEIDBER_IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("C01TEXTEIDBER_IDFIC", t.IDFICColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
      MyBase.Columns.Add(_C01TEXTEIDBER_IDFICColumn)

      _C01TEXTEIDBER_IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("C01TEXTEIDBER_IDQMODE", t.IDQMODEColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
      MyBase.Columns.Add(_C01TEXTEIDBER_IDQMODEColumn)

      _C01TEXTEIDBER_IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("C01TEXTEIDBER_IDINFOCONDPARAM", t.IDINFOCONDPARAMColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
      MyBase.Columns.Add(_C01TEXTEIDBER_IDINFOCONDPARAMColumn)

      _C01TEXTEIDBER_IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("C01TEXTEIDBER_IDDB", t.IDDBColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
      MyBase.Columns.Add(_C01TEXTEIDBER_IDDBColumn)

      _C01TEXTEIDBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("C01TEXTEIDBER_VALUE", t.VALUEColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
      MyBase.Columns.Add(_C01TEXTEIDBER_VALUEColumn)

      _C01TEXTEIDBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("C01TEXTEIDBER_VALUEFIC", t.VALUEFICColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
      MyBase.Columns.Add(_C01TEXTEIDBER_VALUEFICColumn)

      _C01TEXTEIDBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("C01TEXTEIDBER_VALUEQMODE", t.VALUEQMODEColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
      MyBase.Columns.Add(_C01TEXTEIDBER_VALUEQMODEColumn)

      _C01TEXTEIDBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("C01TEXTEIDBER_VALUEINFOCONDPARAM", t.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
      MyBase.Columns.Add(_C01TEXTEIDBER_VALUEINFOCONDPARAMColumn)

      _C01TEXTEIDBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("C01TEXTEIDBER_VALUEDB", t.VALUEDBColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
      MyBase.Columns.Add(_C01TEXTEIDBER_VALUEDBColumn)

    End Sub

    Public ReadOnly Property C01TEXTEIDBER_IDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _C01TEXTEIDBER_IDColumn
      End Get
    End Property

    Public ReadOnly Property C01TEXTEIDBER_IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _C01TEXTEIDBER_IDFICColumn
      End Get
    End Property

    Public ReadOnly Property C01TEXTEIDBER_IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _C01TEXTEIDBER_IDQMODEColumn
      End Get
    End Property

    Public ReadOnly Property C01TEXTEIDBER_IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _C01TEXTEIDBER_IDINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property C01TEXTEIDBER_IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _C01TEXTEIDBER_IDDBColumn
      End Get
    End Property

    Public ReadOnly Property C01TEXTEIDBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _C01TEXTEIDBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property C01TEXTEIDBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _C01TEXTEIDBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property C01TEXTEIDBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _C01TEXTEIDBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property C01TEXTEIDBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _C01TEXTEIDBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property C01TEXTEIDBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _C01TEXTEIDBER_VALUEDBColumn
      End Get
    End Property

    Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New C01TEXTEIDBERRowView(Me, DirectCast(innerRow, C01TEXTEIDBERTable.C01TEXTEIDBERRow))
    End Function

    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(C01TEXTEIDBERRowView)
      End Get
    End Property

    Public Class C01TEXTEIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
      Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

      Protected Sub New()
        MyBase.New("C01TEXTEIDBER")

        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        PKEYColumn.IsPKey = True
        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})
        IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})

        AddColumns()
        InitClass()
      End Sub

      Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
        MyBase.New("C01TEXTEIDBER", parentTable)

        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        PKEYColumn.IsPKey = True
        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})
        IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})

        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Dim modelTable As ObroFen.Data.ModelTable = New C01TEXTEIDBERTable
        Expressions.CopyTo(modelTable.Expressions)
        ExtendedProperties.CopyTo(modelTable.ExtendedProperties)
        Return modelTable
      End Function

      Protected Sub AddColumns()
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

      Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New C01TEXTEIDBERView(Me)
        ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
          Return New C01TEXTEIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
        ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
          Return New C01TEXTEIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
        ElseIf TypeOf parentRow Is C01TEXTEIDBERView.C01TEXTEIDBERRowView Then
          Return New C01TEXTEIDBERView(DirectCast(parentRow, C01TEXTEIDBERView.C01TEXTEIDBERRowView), parentRelation)
        ElseIf TypeOf parentRow Is C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow Then
          Return New C01TEXTEIDBERView(DirectCast(parentRow, C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow), parentRelation)
        End If

        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New C01TEXTEIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(C01TEXTEIDBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.TabelleModified
        End Get
      End Property

      Public Class C01TEXTEIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As C01TEXTEIDBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return Me.Get(DirectCast(_container, C01TEXTEIDBERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, C01TEXTEIDBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return Me.Get(DirectCast(_container, C01TEXTEIDBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, C01TEXTEIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            Return Me.Get(DirectCast(_container, C01TEXTEIDBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(DirectCast(_container, C01TEXTEIDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property ID() As String
          Get
            Return Me.Get(DirectCast(_container, C01TEXTEIDBERTable).IDColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, C01TEXTEIDBERTable).IDColumn, value)
          End Set
        End Property

        Public Property IDFIC() As String
          Get
            Return Me.Get(DirectCast(_container, C01TEXTEIDBERTable).IDFICColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, C01TEXTEIDBERTable).IDFICColumn, value)
          End Set
        End Property

        Public Property IDQMODE() As String
          Get
            Return Me.Get(DirectCast(_container, C01TEXTEIDBERTable).IDQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, C01TEXTEIDBERTable).IDQMODEColumn, value)
          End Set
        End Property

        Public Property IDINFOCONDPARAM() As String
          Get
            Return Me.Get(DirectCast(_container, C01TEXTEIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, C01TEXTEIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property IDDB() As String
          Get
            Return Me.Get(DirectCast(_container, C01TEXTEIDBERTable).IDDBColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, C01TEXTEIDBERTable).IDDBColumn, value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return Me.Get(DirectCast(_container, C01TEXTEIDBERTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, C01TEXTEIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return Me.Get(DirectCast(_container, C01TEXTEIDBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, C01TEXTEIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(DirectCast(_container, C01TEXTEIDBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, C01TEXTEIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(DirectCast(_container, C01TEXTEIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, C01TEXTEIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB() As String
          Get
            Return Me.Get(DirectCast(_container, C01TEXTEIDBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, C01TEXTEIDBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

    Partial Public Class C01TEXTEIDBERRowView
      Inherits ObroFen.Data.ModelRowView

      <System.ComponentModel.DisplayName("ID")>
      Public Property C01TEXTEIDBER_ID() As String
        Get
          Return Me.Get(CType(DirectCast(_container, C01TEXTEIDBERView).C01TEXTEIDBER_IDColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(CType(DirectCast(_container, C01TEXTEIDBERView).C01TEXTEIDBER_IDColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("IDFIC")>
      Public Property C01TEXTEIDBER_IDFIC() As String
        Get
          Return Me.Get(CType(DirectCast(_container, C01TEXTEIDBERView).C01TEXTEIDBER_IDFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(CType(DirectCast(_container, C01TEXTEIDBERView).C01TEXTEIDBER_IDFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("IDQMODE")>
      Public Property C01TEXTEIDBER_IDQMODE() As String
        Get
          Return Me.Get(CType(DirectCast(_container, C01TEXTEIDBERView).C01TEXTEIDBER_IDQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(CType(DirectCast(_container, C01TEXTEIDBERView).C01TEXTEIDBER_IDQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("IDINFOCONDPARAM")>
      Public Property C01TEXTEIDBER_IDINFOCONDPARAM() As String
        Get
          Return Me.Get(CType(DirectCast(_container, C01TEXTEIDBERView).C01TEXTEIDBER_IDINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(CType(DirectCast(_container, C01TEXTEIDBERView).C01TEXTEIDBER_IDINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("IDDB")>
      Public Property C01TEXTEIDBER_IDDB() As String
        Get
          Return Me.Get(CType(DirectCast(_container, C01TEXTEIDBERView).C01TEXTEIDBER_IDDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(CType(DirectCast(_container, C01TEXTEIDBERView).C01TEXTEIDBER_IDDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("C01TEXTEIDBER_DESC")>
      Public Property C01TEXTEIDBER_VALUE() As String
        Get
          Return Me.Get(CType(DirectCast(_container, C01TEXTEIDBERView).C01TEXTEIDBER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(CType(DirectCast(_container, C01TEXTEIDBERView).C01TEXTEIDBER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUEFIC")>
      Public Property C01TEXTEIDBER_VALUEFIC() As String
        Get
          Return Me.Get(CType(DirectCast(_container, C01TEXTEIDBERView).C01TEXTEIDBER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(CType(DirectCast(_container, C01TEXTEIDBERView).C01TEXTEIDBER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUEQMODE")>
      Public Property C01TEXTEIDBER_VALUEQMODE() As String
        Get
          Return Me.Get(CType(DirectCast(_container, C01TEXTEIDBERView).C01TEXTEIDBER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(CType(DirectCast(_container, C01TEXTEIDBERView).C01TEXTEIDBER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
      Public Property C01TEXTEIDBER_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(CType(DirectCast(_container, C01TEXTEIDBERView).C01TEXTEIDBER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(CType(DirectCast(_container, C01TEXTEIDBERView).C01TEXTEIDBER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("C01TEXTEIDBER")>
      Public Property C01TEXTEIDBER_VALUEDB() As String
        Get
          Return Me.Get(CType(DirectCast(_container, C01TEXTEIDBERView).C01TEXTEIDBER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(CType(DirectCast(_container, C01TEXTEIDBERView).C01TEXTEIDBER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property

    End Class

  End Class

End Namespace
