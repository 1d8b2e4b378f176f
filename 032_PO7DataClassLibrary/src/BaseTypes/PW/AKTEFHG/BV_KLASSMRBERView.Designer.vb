Imports PatConstants
Imports ObroFen

Namespace BaseTypes.PW.AKTEFHG
  Partial Public Class BV_KLASSMRBERView
    Inherits Data.Specialized.ModelView

    Protected _KLASSMRANZBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _KLASSMRANZBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _KLASSMRANZBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _KLASSMRANZBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _KLASSMRANZBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _KLASSMRBER_IDColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _KLASSMRBER_IDFICColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _KLASSMRBER_IDQMODEColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _KLASSMRBER_IDINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _KLASSMRBER_IDDBColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _KLASSMRBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _KLASSMRBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _KLASSMRBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _KLASSMRBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _KLASSMRBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _KLASSMRANZMANBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _KLASSMRANZMANBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _KLASSMRANZMANBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _KLASSMRANZMANBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _KLASSMRANZMANBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _KLASSMRNATBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _KLASSMRNATBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _KLASSMRNATBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _KLASSMRNATBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _KLASSMRNATBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)

    Public Sub New(mt As BV_KLASSMRBERTable)
      MyBase.New("P5AKTE_BV_KLASSMRBER", mt)
    End Sub

    Public Sub New(parentRow As P5AKTEView.P5AKTERowView, relation As Data.ModelRelation)
      MyBase.New("P5AKTE_BV_KLASSMRBER", parentRow, relation)
    End Sub

    Public Sub New(parentRow As P5AKTEView.P5AKTETable.P5AKTERow, relation As Data.ModelRelation)
      MyBase.New("P5AKTE_BV_KLASSMRBER", parentRow, relation)
    End Sub

    Public Sub New(parentRow As BV_KLASSMRBERRowView, relation As Data.ModelRelation)
      MyBase.New("P5AKTE_BV_KLASSMRBER", parentRow, relation)
    End Sub

    Public Sub New(parentRow As BV_KLASSMRBERTable.BV_KLASSMRBERRow, relation As Data.ModelRelation)
      MyBase.New("P5AKTE_BV_KLASSMRBER", parentRow, relation)
    End Sub

    Protected Overrides Sub CreateColumns()
      Dim t1 As KLASSMRANZBERTable = CType(_tables.Value("KLASSMRANZBER"), KLASSMRANZBERTable)
      Dim t2 As KLASSMRBERTable = CType(_tables.Value("KLASSMRBER"), KLASSMRBERTable)
      Dim t3 As KLASSMRANZMANBERTable = CType(_tables.Value("KLASSMRANZMANBER"), KLASSMRANZMANBERTable)
      Dim t4 As KLASSMRNATBERTable = CType(_tables.Value("KLASSMRNATBER"), KLASSMRNATBERTable)

      _KLASSMRANZBER_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)("KLASSMRANZBER_VALUE", t1.VALUEColumn)
      Columns.Add(_KLASSMRANZBER_VALUEColumn)

      _KLASSMRANZBER_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)("KLASSMRANZBER_VALUEFIC", t1.VALUEFICColumn)
      Columns.Add(_KLASSMRANZBER_VALUEFICColumn)

      _KLASSMRANZBER_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("KLASSMRANZBER_VALUEQMODE", t1.VALUEQMODEColumn)
      Columns.Add(_KLASSMRANZBER_VALUEQMODEColumn)

      _KLASSMRANZBER_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("KLASSMRANZBER_VALUEINFOCONDPARAM", t1.VALUEINFOCONDPARAMColumn)
      Columns.Add(_KLASSMRANZBER_VALUEINFOCONDPARAMColumn)

      _KLASSMRANZBER_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)("KLASSMRANZBER_VALUEDB", t1.VALUEDBColumn)
      Columns.Add(_KLASSMRANZBER_VALUEDBColumn)

      _KLASSMRBER_IDColumn = New Data.Generic.ModelColumn(Of String, String)("KLASSMRBER_ID", t2.IDColumn)
      Columns.Add(_KLASSMRBER_IDColumn)

      _KLASSMRBER_IDFICColumn = New Data.Generic.ModelColumn(Of String, String)("KLASSMRBER_IDFIC", t2.IDFICColumn)
      Columns.Add(_KLASSMRBER_IDFICColumn)

      _KLASSMRBER_IDQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("KLASSMRBER_IDQMODE", t2.IDQMODEColumn)
      Columns.Add(_KLASSMRBER_IDQMODEColumn)

      _KLASSMRBER_IDINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("KLASSMRBER_IDINFOCONDPARAM", t2.IDINFOCONDPARAMColumn)
      Columns.Add(_KLASSMRBER_IDINFOCONDPARAMColumn)

      _KLASSMRBER_IDDBColumn = New Data.Generic.ModelColumn(Of String, String)("KLASSMRBER_IDDB", t2.IDDBColumn)
      Columns.Add(_KLASSMRBER_IDDBColumn)

      _KLASSMRBER_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)("KLASSMRBER_VALUE", t2.VALUEColumn)
      Columns.Add(_KLASSMRBER_VALUEColumn)

      _KLASSMRBER_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)("KLASSMRBER_VALUEFIC", t2.VALUEFICColumn)
      Columns.Add(_KLASSMRBER_VALUEFICColumn)

      _KLASSMRBER_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("KLASSMRBER_VALUEQMODE", t2.VALUEQMODEColumn)
      Columns.Add(_KLASSMRBER_VALUEQMODEColumn)

      _KLASSMRBER_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("KLASSMRBER_VALUEINFOCONDPARAM", t2.VALUEINFOCONDPARAMColumn)
      Columns.Add(_KLASSMRBER_VALUEINFOCONDPARAMColumn)

      _KLASSMRBER_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)("KLASSMRBER_VALUEDB", t2.VALUEDBColumn)
      Columns.Add(_KLASSMRBER_VALUEDBColumn)

      _KLASSMRANZMANBER_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)("KLASSMRANZMANBER_VALUE", t3.VALUEColumn)
      Columns.Add(_KLASSMRANZMANBER_VALUEColumn)

      _KLASSMRANZMANBER_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)("KLASSMRANZMANBER_VALUEFIC", t3.VALUEFICColumn)
      Columns.Add(_KLASSMRANZMANBER_VALUEFICColumn)

      _KLASSMRANZMANBER_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("KLASSMRANZMANBER_VALUEQMODE", t3.VALUEQMODEColumn)
      Columns.Add(_KLASSMRANZMANBER_VALUEQMODEColumn)

      _KLASSMRANZMANBER_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("KLASSMRANZMANBER_VALUEINFOCONDPARAM", t3.VALUEINFOCONDPARAMColumn)
      Columns.Add(_KLASSMRANZMANBER_VALUEINFOCONDPARAMColumn)

      _KLASSMRANZMANBER_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)("KLASSMRANZMANBER_VALUEDB", t3.VALUEDBColumn)
      Columns.Add(_KLASSMRANZMANBER_VALUEDBColumn)

      _KLASSMRNATBER_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)("KLASSMRNATBER_VALUE", t4.VALUEColumn)
      Columns.Add(_KLASSMRNATBER_VALUEColumn)

      _KLASSMRNATBER_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)("KLASSMRNATBER_VALUEFIC", t4.VALUEFICColumn)
      Columns.Add(_KLASSMRNATBER_VALUEFICColumn)

      _KLASSMRNATBER_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("KLASSMRNATBER_VALUEQMODE", t4.VALUEQMODEColumn)
      Columns.Add(_KLASSMRNATBER_VALUEQMODEColumn)

      _KLASSMRNATBER_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("KLASSMRNATBER_VALUEINFOCONDPARAM", t4.VALUEINFOCONDPARAMColumn)
      Columns.Add(_KLASSMRNATBER_VALUEINFOCONDPARAMColumn)

      _KLASSMRNATBER_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)("KLASSMRNATBER_VALUEDB", t4.VALUEDBColumn)
      Columns.Add(_KLASSMRNATBER_VALUEDBColumn)

    End Sub

    Public ReadOnly Property KLASSMRANZBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _KLASSMRANZBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property KLASSMRANZBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _KLASSMRANZBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property KLASSMRANZBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _KLASSMRANZBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property KLASSMRANZBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _KLASSMRANZBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property KLASSMRANZBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _KLASSMRANZBER_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property KLASSMRBER_IDColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _KLASSMRBER_IDColumn
      End Get
    End Property

    Public ReadOnly Property KLASSMRBER_IDFICColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _KLASSMRBER_IDFICColumn
      End Get
    End Property

    Public ReadOnly Property KLASSMRBER_IDQMODEColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _KLASSMRBER_IDQMODEColumn
      End Get
    End Property

    Public ReadOnly Property KLASSMRBER_IDINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _KLASSMRBER_IDINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property KLASSMRBER_IDDBColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _KLASSMRBER_IDDBColumn
      End Get
    End Property

    Public ReadOnly Property KLASSMRBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _KLASSMRBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property KLASSMRBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _KLASSMRBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property KLASSMRBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _KLASSMRBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property KLASSMRBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _KLASSMRBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property KLASSMRBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _KLASSMRBER_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property KLASSMRANZMANBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _KLASSMRANZMANBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property KLASSMRANZMANBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _KLASSMRANZMANBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property KLASSMRANZMANBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _KLASSMRANZMANBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property KLASSMRANZMANBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _KLASSMRANZMANBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property KLASSMRANZMANBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _KLASSMRANZMANBER_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property KLASSMRNATBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _KLASSMRNATBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property KLASSMRNATBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _KLASSMRNATBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property KLASSMRNATBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _KLASSMRNATBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property KLASSMRNATBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _KLASSMRNATBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property KLASSMRNATBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _KLASSMRNATBER_VALUEDBColumn
      End Get
    End Property

    Protected Overrides Function NewRow(innerRow As Data.ModelRowBase) As Data.ModelRowBase
      Return New BV_KLASSMRBERRowView(Me, CType(innerRow, BV_KLASSMRBERTable.BV_KLASSMRBERRow))
    End Function

    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(BV_KLASSMRBERRowView)
      End Get
    End Property

    Partial Public Class BV_KLASSMRBERTable
      Inherits Data.Specialized.ModelTable

      Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Integer)
      Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String)

      Protected Sub New()
        MyBase.New("BV_KLASSMRBER")
        IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
        PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        AddColumns()
        InitClass()
      End Sub

      Public Sub New(parentTable As P5AKTEView.P5AKTETable)
        MyBase.New("BV_KLASSMRBER", parentTable)
        IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
        PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        AddColumns()
        CreateChildTables()
        CreateRelation("BV_KLASSMRBER_KLASSMRANZBER", Columns.Column("PKEY"), Me.Column("KLASSMRANZBER", "REFPKEY"), True)
        CreateRelation("BV_KLASSMRBER_KLASSMRBER", Columns.Column("PKEY"), Me.Column("KLASSMRBER", "REFPKEY"), True)
        CreateRelation("BV_KLASSMRBER_KLASSMRANZMANBER", Columns.Column("PKEY"), Me.Column("KLASSMRANZMANBER", "REFPKEY"), True)
        CreateRelation("BV_KLASSMRBER_KLASSMRNATBER", Columns.Column("PKEY"), Me.Column("KLASSMRNATBER", "REFPKEY"), True)
        InitClass()
      End Sub

      Public Overrides Function Clone() As Data.ModelTable
        Dim cln As Data.ModelTable = New BV_KLASSMRBERTable
        Expressions.CopyTo(cln.Expressions)
        ExtendedProperties.CopyTo(cln.ExtendedProperties)
        Return cln
      End Function

      Protected Sub AddColumns()
        Columns.Add(IDXColumn)
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
      End Sub

      Protected Overridable Sub CreateChildTables()
        Dim tmpX As Data.ModelTable
        tmpX = New KLASSMRANZBERTable(Me)
        tmpX = New KLASSMRBERTable(Me)
        tmpX = New KLASSMRANZMANBERTable(Me)
        tmpX = New KLASSMRNATBERTable(Me)
      End Sub

      Public Overrides Function CreateView(parentRelation As Data.ModelRelation, parentRow As Data.ModelRowBase) As Data.ModelView
        If parentRow Is Nothing Then
          Return New BV_KLASSMRBERView(Me)
        ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
          Return New BV_KLASSMRBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
        ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
          Return New BV_KLASSMRBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
        ElseIf TypeOf parentRow Is BV_KLASSMRBERRowView Then
          Return New BV_KLASSMRBERView(CType(parentRow, BV_KLASSMRBERRowView), parentRelation)
        ElseIf TypeOf parentRow Is BV_KLASSMRBERTable.BV_KLASSMRBERRow Then
          Return New BV_KLASSMRBERView(CType(parentRow, BV_KLASSMRBERRow), parentRelation)
        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As Data.ModelRowBase
        Return InitRow(New BV_KLASSMRBERRow(Me))
      End Function


      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(BV_KLASSMRBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.ViewTable
        End Get
      End Property

      Partial Public Class BV_KLASSMRBERRow
        Inherits Data.ModelRow

        Public Sub New(table As BV_KLASSMRBERTable)
          MyBase.New(table)
        End Sub

        Public Property IDX() As Integer
          Get
            Return Me.Get(CType(_container, BV_KLASSMRBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(CType(_container, BV_KLASSMRBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property PKEY() As String
          Get
            Return Me.Get(CType(_container, BV_KLASSMRBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, BV_KLASSMRBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return Me.Get(CType(_container, BV_KLASSMRBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, BV_KLASSMRBERTable).REFPKEYColumn, value)
          End Set
        End Property

      End Class

    End Class

    Public Class KLASSMRANZBERTable
      Inherits Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As Data.Generic.ModelColumn(Of String)

      Protected Sub New()
        MyBase.New("KLASSMRANZBER")
        PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
        VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      Public Sub New(parentTable As BV_KLASSMRBERTable)
        MyBase.New("KLASSMRANZBER", parentTable)
        PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
        VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As Data.ModelTable
        Dim cln As Data.ModelTable = New KLASSMRANZBERTable
        Expressions.CopyTo(cln.Expressions)
        ExtendedProperties.CopyTo(cln.ExtendedProperties)
        Return cln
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

      Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As Data.ModelRowBase
        Return InitRow(New KLASSMRANZBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(KLASSMRANZBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.SubTable
        End Get
      End Property

      Public Class KLASSMRANZBERRow
        Inherits Data.ModelRow

        Public Sub New(table As KLASSMRANZBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return Me.Get(CType(_container, KLASSMRANZBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, KLASSMRANZBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return Me.Get(CType(_container, KLASSMRANZBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, KLASSMRANZBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            Return Me.Get(CType(_container, KLASSMRANZBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(CType(_container, KLASSMRANZBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return Me.Get(CType(_container, KLASSMRANZBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, KLASSMRANZBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return Me.Get(CType(_container, KLASSMRANZBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, KLASSMRANZBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(CType(_container, KLASSMRANZBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, KLASSMRANZBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(CType(_container, KLASSMRANZBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, KLASSMRANZBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB() As String
          Get
            Return Me.Get(CType(_container, KLASSMRANZBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, KLASSMRANZBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

    Public Class KLASSMRBERTable
      Inherits Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Integer)
      Public ReadOnly IDColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDFICColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDQMODEColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDDBColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As Data.Generic.ModelColumn(Of String)

      Protected Sub New()
        MyBase.New("KLASSMRBER")
        PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
        IDColumn = New Data.Generic.ModelColumn(Of String)("ID", Nothing)
        IDFICColumn = New Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
        IDQMODEColumn = New Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
        IDINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        IDDBColumn = New Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
        VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      Public Sub New(parentTable As BV_KLASSMRBERTable)
        MyBase.New("KLASSMRBER", parentTable)
        PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
        IDColumn = New Data.Generic.ModelColumn(Of String)("ID", Nothing)
        IDFICColumn = New Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
        IDQMODEColumn = New Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
        IDINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        IDDBColumn = New Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
        VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As Data.ModelTable
        Dim cln As Data.ModelTable = New KLASSMRBERTable
        Expressions.CopyTo(cln.Expressions)
        ExtendedProperties.CopyTo(cln.ExtendedProperties)
        Return cln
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

      Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As Data.ModelRowBase
        Return InitRow(New KLASSMRBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(KLASSMRBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.SubTable
        End Get
      End Property

      Public Class KLASSMRBERRow
        Inherits Data.ModelRow

        Public Sub New(table As KLASSMRBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return Me.Get(CType(_container, KLASSMRBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, KLASSMRBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return Me.Get(CType(_container, KLASSMRBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, KLASSMRBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            Return Me.Get(CType(_container, KLASSMRBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(CType(_container, KLASSMRBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property ID() As String
          Get
            Return Me.Get(CType(_container, KLASSMRBERTable).IDColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, KLASSMRBERTable).IDColumn, value)
          End Set
        End Property

        Public Property IDFIC() As String
          Get
            Return Me.Get(CType(_container, KLASSMRBERTable).IDFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, KLASSMRBERTable).IDFICColumn, value)
          End Set
        End Property

        Public Property IDQMODE() As String
          Get
            Return Me.Get(CType(_container, KLASSMRBERTable).IDQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, KLASSMRBERTable).IDQMODEColumn, value)
          End Set
        End Property

        Public Property IDINFOCONDPARAM() As String
          Get
            Return Me.Get(CType(_container, KLASSMRBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, KLASSMRBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property IDDB() As String
          Get
            Return Me.Get(CType(_container, KLASSMRBERTable).IDDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, KLASSMRBERTable).IDDBColumn, value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return Me.Get(CType(_container, KLASSMRBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, KLASSMRBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return Me.Get(CType(_container, KLASSMRBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, KLASSMRBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(CType(_container, KLASSMRBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, KLASSMRBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(CType(_container, KLASSMRBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, KLASSMRBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB() As String
          Get
            Return Me.Get(CType(_container, KLASSMRBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, KLASSMRBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

    Public Class KLASSMRANZMANBERTable
      Inherits Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As Data.Generic.ModelColumn(Of String)

      Protected Sub New()
        MyBase.New("KLASSMRANZMANBER")
        PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
        VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      Public Sub New(parentTable As BV_KLASSMRBERTable)
        MyBase.New("KLASSMRANZMANBER", parentTable)
        PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
        VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As Data.ModelTable
        Dim cln As Data.ModelTable = New KLASSMRANZMANBERTable
        Expressions.CopyTo(cln.Expressions)
        ExtendedProperties.CopyTo(cln.ExtendedProperties)
        Return cln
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

      Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As Data.ModelRowBase
        Return InitRow(New KLASSMRANZMANBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(KLASSMRANZMANBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.SubTable
        End Get
      End Property

      Public Class KLASSMRANZMANBERRow
        Inherits Data.ModelRow

        Public Sub New(table As KLASSMRANZMANBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return Me.Get(CType(_container, KLASSMRANZMANBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, KLASSMRANZMANBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return Me.Get(CType(_container, KLASSMRANZMANBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, KLASSMRANZMANBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            Return Me.Get(CType(_container, KLASSMRANZMANBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(CType(_container, KLASSMRANZMANBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return Me.Get(CType(_container, KLASSMRANZMANBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, KLASSMRANZMANBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return Me.Get(CType(_container, KLASSMRANZMANBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, KLASSMRANZMANBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(CType(_container, KLASSMRANZMANBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, KLASSMRANZMANBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(CType(_container, KLASSMRANZMANBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, KLASSMRANZMANBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB() As String
          Get
            Return Me.Get(CType(_container, KLASSMRANZMANBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, KLASSMRANZMANBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

    Public Class KLASSMRNATBERTable
      Inherits Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As Data.Generic.ModelColumn(Of String)

      Protected Sub New()
        MyBase.New("KLASSMRNATBER")
        PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
        VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      Public Sub New(parentTable As BV_KLASSMRBERTable)
        MyBase.New("KLASSMRNATBER", parentTable)
        PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
        VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As Data.ModelTable
        Dim cln As Data.ModelTable = New KLASSMRNATBERTable
        Expressions.CopyTo(cln.Expressions)
        ExtendedProperties.CopyTo(cln.ExtendedProperties)
        Return cln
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

      Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As Data.ModelRowBase
        Return InitRow(New KLASSMRNATBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(KLASSMRNATBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.SubTable
        End Get
      End Property

      Public Class KLASSMRNATBERRow
        Inherits Data.ModelRow

        Public Sub New(table As KLASSMRNATBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return Me.Get(CType(_container, KLASSMRNATBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, KLASSMRNATBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return Me.Get(CType(_container, KLASSMRNATBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, KLASSMRNATBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            Return Me.Get(CType(_container, KLASSMRNATBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(CType(_container, KLASSMRNATBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return Me.Get(CType(_container, KLASSMRNATBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, KLASSMRNATBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return Me.Get(CType(_container, KLASSMRNATBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, KLASSMRNATBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(CType(_container, KLASSMRNATBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, KLASSMRNATBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(CType(_container, KLASSMRNATBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, KLASSMRNATBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB() As String
          Get
            Return Me.Get(CType(_container, KLASSMRNATBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, KLASSMRNATBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class


    Partial Public Class BV_KLASSMRBERRowView
      Inherits Data.ModelRowView


      <System.ComponentModel.DisplayName("KLASSMRANZBER_DESC")> Public Property KLASSMRANZBER_VALUE() As String
        Get
          Return Me.Get(CType(_container, BV_KLASSMRBERView).KLASSMRANZBER_VALUEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, BV_KLASSMRBERView).KLASSMRANZBER_VALUEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("KLASSMRANZBER_VALUEFIC")> Public Property KLASSMRANZBER_VALUEFIC() As String
        Get
          Return Me.Get(CType(_container, BV_KLASSMRBERView).KLASSMRANZBER_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, BV_KLASSMRBERView).KLASSMRANZBER_VALUEFICColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("KLASSMRANZBER_VALUEQMODE")> Public Property KLASSMRANZBER_VALUEQMODE() As String
        Get
          Return Me.Get(CType(_container, BV_KLASSMRBERView).KLASSMRANZBER_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, BV_KLASSMRBERView).KLASSMRANZBER_VALUEQMODEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("KLASSMRANZBER_VALUEINFOCONDPARAM")> Public Property KLASSMRANZBER_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(CType(_container, BV_KLASSMRBERView).KLASSMRANZBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, BV_KLASSMRBERView).KLASSMRANZBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("KLASSMRANZBER")> Public Property KLASSMRANZBER_VALUEDB() As String
        Get
          Return Me.Get(CType(_container, BV_KLASSMRBERView).KLASSMRANZBER_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, BV_KLASSMRBERView).KLASSMRANZBER_VALUEDBColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("KLASSMRBER_ID")> Public Property KLASSMRBER_ID() As String
        Get
          Return Me.Get(CType(_container, BV_KLASSMRBERView).KLASSMRBER_IDColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, BV_KLASSMRBERView).KLASSMRBER_IDColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("KLASSMRBER_IDFIC")> Public Property KLASSMRBER_IDFIC() As String
        Get
          Return Me.Get(CType(_container, BV_KLASSMRBERView).KLASSMRBER_IDFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, BV_KLASSMRBERView).KLASSMRBER_IDFICColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("KLASSMRBER_IDQMODE")> Public Property KLASSMRBER_IDQMODE() As String
        Get
          Return Me.Get(CType(_container, BV_KLASSMRBERView).KLASSMRBER_IDQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, BV_KLASSMRBERView).KLASSMRBER_IDQMODEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("KLASSMRBER_IDINFOCONDPARAM")> Public Property KLASSMRBER_IDINFOCONDPARAM() As String
        Get
          Return Me.Get(CType(_container, BV_KLASSMRBERView).KLASSMRBER_IDINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, BV_KLASSMRBERView).KLASSMRBER_IDINFOCONDPARAMColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("KLASSMRBER_IDDB")> Public Property KLASSMRBER_IDDB() As String
        Get
          Return Me.Get(CType(_container, BV_KLASSMRBERView).KLASSMRBER_IDDBColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, BV_KLASSMRBERView).KLASSMRBER_IDDBColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("KLASSMRBER_DESC")> Public Property KLASSMRBER_VALUE() As String
        Get
          Return Me.Get(CType(_container, BV_KLASSMRBERView).KLASSMRBER_VALUEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, BV_KLASSMRBERView).KLASSMRBER_VALUEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("KLASSMRBER_VALUEFIC")> Public Property KLASSMRBER_VALUEFIC() As String
        Get
          Return Me.Get(CType(_container, BV_KLASSMRBERView).KLASSMRBER_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, BV_KLASSMRBERView).KLASSMRBER_VALUEFICColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("KLASSMRBER_VALUEQMODE")> Public Property KLASSMRBER_VALUEQMODE() As String
        Get
          Return Me.Get(CType(_container, BV_KLASSMRBERView).KLASSMRBER_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, BV_KLASSMRBERView).KLASSMRBER_VALUEQMODEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("KLASSMRBER_VALUEINFOCONDPARAM")> Public Property KLASSMRBER_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(CType(_container, BV_KLASSMRBERView).KLASSMRBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, BV_KLASSMRBERView).KLASSMRBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("KLASSMRBER")> Public Property KLASSMRBER_VALUEDB() As String
        Get
          Return Me.Get(CType(_container, BV_KLASSMRBERView).KLASSMRBER_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, BV_KLASSMRBERView).KLASSMRBER_VALUEDBColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("KLASSMRANZMANBER_DESC")> Public Property KLASSMRANZMANBER_VALUE() As String
        Get
          Return Me.Get(CType(_container, BV_KLASSMRBERView).KLASSMRANZMANBER_VALUEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, BV_KLASSMRBERView).KLASSMRANZMANBER_VALUEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("KLASSMRANZMANBER_VALUEFIC")> Public Property KLASSMRANZMANBER_VALUEFIC() As String
        Get
          Return Me.Get(CType(_container, BV_KLASSMRBERView).KLASSMRANZMANBER_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, BV_KLASSMRBERView).KLASSMRANZMANBER_VALUEFICColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("KLASSMRANZMANBER_VALUEQMODE")> Public Property KLASSMRANZMANBER_VALUEQMODE() As String
        Get
          Return Me.Get(CType(_container, BV_KLASSMRBERView).KLASSMRANZMANBER_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, BV_KLASSMRBERView).KLASSMRANZMANBER_VALUEQMODEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("KLASSMRANZMANBER_VALUEINFOCONDPARAM")> Public Property KLASSMRANZMANBER_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(CType(_container, BV_KLASSMRBERView).KLASSMRANZMANBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, BV_KLASSMRBERView).KLASSMRANZMANBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("KLASSMRANZMANBER")> Public Property KLASSMRANZMANBER_VALUEDB() As String
        Get
          Return Me.Get(CType(_container, BV_KLASSMRBERView).KLASSMRANZMANBER_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, BV_KLASSMRBERView).KLASSMRANZMANBER_VALUEDBColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("KLASSMRNATBER_DESC")> Public Property KLASSMRNATBER_VALUE() As String
        Get
          Return Me.Get(CType(_container, BV_KLASSMRBERView).KLASSMRNATBER_VALUEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, BV_KLASSMRBERView).KLASSMRNATBER_VALUEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("KLASSMRNATBER_VALUEFIC")> Public Property KLASSMRNATBER_VALUEFIC() As String
        Get
          Return Me.Get(CType(_container, BV_KLASSMRBERView).KLASSMRNATBER_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, BV_KLASSMRBERView).KLASSMRNATBER_VALUEFICColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("KLASSMRNATBER_VALUEQMODE")> Public Property KLASSMRNATBER_VALUEQMODE() As String
        Get
          Return Me.Get(CType(_container, BV_KLASSMRBERView).KLASSMRNATBER_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, BV_KLASSMRBERView).KLASSMRNATBER_VALUEQMODEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("KLASSMRNATBER_VALUEINFOCONDPARAM")> Public Property KLASSMRNATBER_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(CType(_container, BV_KLASSMRBERView).KLASSMRNATBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, BV_KLASSMRBERView).KLASSMRNATBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("KLASSMRNATBER")> Public Property KLASSMRNATBER_VALUEDB() As String
        Get
          Return Me.Get(CType(_container, BV_KLASSMRBERView).KLASSMRNATBER_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, BV_KLASSMRBERView).KLASSMRNATBER_VALUEDBColumn, value)
        End Set
      End Property

    End Class

  End Class

End Namespace
