#If True Then

Namespace BaseTypes.P6.EFAB
  '-------------------------------------------------------------------------------------------------------------------------
  Partial Public Class BV_MANUELLView
    Inherits ObroFen.Data.Specialized.ModelView

    Protected _MANUIDBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _MANUIDBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _MANUIDBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _MANUIDBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _MANUIDBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _MANUBETRAGBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _MANUBETRAGBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _MANUBETRAGBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _MANUBETRAGBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _MANUBETRAGBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _MANUBEZBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _MANUBEZBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _MANUBEZBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _MANUBEZBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _MANUBEZBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

    Public Sub New(mt As BV_MANUELLView.BV_MANUELLTable)
      MyBase.New("EFAB_BV_MANUELL", mt)
    End Sub

    Public Sub New(parentRow As EFABView.EFABRowView, relation As ObroFen.Data.ModelRelation)
      MyBase.New("EFAB_BV_MANUELL", parentRow, relation)
    End Sub

    Public Sub New(parentRow As EFABView.EFABTable.EFABRow, relation As ObroFen.Data.ModelRelation)
      MyBase.New("EFAB_BV_MANUELL", parentRow, relation)
    End Sub

    Public Sub New(parentRow As BV_MANUELLView.BV_MANUELLRowView, relation As ObroFen.Data.ModelRelation)
      MyBase.New("EFAB_BV_MANUELL", parentRow, relation)
    End Sub

    Public Sub New(parentRow As BV_MANUELLView.BV_MANUELLTable.BV_MANUELLRow, relation As ObroFen.Data.ModelRelation)
      MyBase.New("EFAB_BV_MANUELL", parentRow, relation)
    End Sub

    Protected Overrides Sub CreateColumns()
      Dim idTable As BV_MANUELLView.MANUIDBERTable = DirectCast(_tables.Value("MANUIDBER"), BV_MANUELLView.MANUIDBERTable)
      Dim amountTable As BV_MANUELLView.MANUBETRAGBERTable = DirectCast(_tables.Value("MANUBETRAGBER"), BV_MANUELLView.MANUBETRAGBERTable)
      Dim descTable As BV_MANUELLView.MANUBEZBERTable = DirectCast(_tables.Value("MANUBEZBER"), BV_MANUELLView.MANUBEZBERTable)
      _MANUIDBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("MANUIDBER_VALUE", idTable.VALUEColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
      MyBase.Columns.Add(_MANUIDBER_VALUEColumn)
      _MANUIDBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("MANUIDBER_VALUEFIC", idTable.VALUEFICColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
      MyBase.Columns.Add(_MANUIDBER_VALUEFICColumn)
      _MANUIDBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("MANUIDBER_VALUEQMODE", idTable.VALUEQMODEColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
      MyBase.Columns.Add(_MANUIDBER_VALUEQMODEColumn)
      _MANUIDBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("MANUIDBER_VALUEINFOCONDPARAM", idTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
      MyBase.Columns.Add(_MANUIDBER_VALUEINFOCONDPARAMColumn)
      _MANUIDBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("MANUIDBER_VALUEDB", idTable.VALUEDBColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
      MyBase.Columns.Add(_MANUIDBER_VALUEDBColumn)
      _MANUBETRAGBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("MANUBETRAGBER_VALUE", amountTable.VALUEColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
      MyBase.Columns.Add(_MANUBETRAGBER_VALUEColumn)
      _MANUBETRAGBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("MANUBETRAGBER_VALUEFIC", amountTable.VALUEFICColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
      MyBase.Columns.Add(_MANUBETRAGBER_VALUEFICColumn)
      _MANUBETRAGBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("MANUBETRAGBER_VALUEQMODE", amountTable.VALUEQMODEColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
      MyBase.Columns.Add(_MANUBETRAGBER_VALUEQMODEColumn)
      _MANUBETRAGBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("MANUBETRAGBER_VALUEINFOCONDPARAM", amountTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
      MyBase.Columns.Add(_MANUBETRAGBER_VALUEINFOCONDPARAMColumn)
      _MANUBETRAGBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("MANUBETRAGBER_VALUEDB", amountTable.VALUEDBColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
      MyBase.Columns.Add(_MANUBETRAGBER_VALUEDBColumn)
      _MANUBEZBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("MANUBEZBER_VALUE", descTable.VALUEColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
      MyBase.Columns.Add(_MANUBEZBER_VALUEColumn)
      _MANUBEZBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("MANUBEZBER_VALUEFIC", descTable.VALUEFICColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
      MyBase.Columns.Add(_MANUBEZBER_VALUEFICColumn)
      _MANUBEZBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("MANUBEZBER_VALUEQMODE", descTable.VALUEQMODEColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
      MyBase.Columns.Add(_MANUBEZBER_VALUEQMODEColumn)
      _MANUBEZBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("MANUBEZBER_VALUEINFOCONDPARAM", descTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
      MyBase.Columns.Add(_MANUBEZBER_VALUEINFOCONDPARAMColumn)
      _MANUBEZBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("MANUBEZBER_VALUEDB", descTable.VALUEDBColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
      MyBase.Columns.Add(_MANUBEZBER_VALUEDBColumn)
    End Sub

    Public ReadOnly Property MANUIDBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _MANUIDBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property MANUIDBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _MANUIDBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property MANUIDBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _MANUIDBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property MANUIDBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _MANUIDBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property MANUIDBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _MANUIDBER_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property MANUBETRAGBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _MANUBETRAGBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property MANUBETRAGBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _MANUBETRAGBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property MANUBETRAGBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _MANUBETRAGBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property MANUBETRAGBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _MANUBETRAGBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property MANUBETRAGBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _MANUBETRAGBER_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property MANUBEZBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _MANUBEZBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property MANUBEZBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _MANUBEZBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property MANUBEZBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _MANUBEZBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property MANUBEZBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _MANUBEZBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property MANUBEZBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _MANUBEZBER_VALUEDBColumn
      End Get
    End Property

    Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New BV_MANUELLView.BV_MANUELLRowView(Me, DirectCast(innerRow, BV_MANUELLView.BV_MANUELLTable.BV_MANUELLRow))
    End Function

    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(BV_MANUELLView.BV_MANUELLRowView)
      End Get
    End Property

    Public Class BV_MANUELLTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})

      Protected Sub New()
        MyBase.New("BV_MANUELL")
        AddColumns()
        InitClass()
      End Sub

      Public Sub New(parentTable As EFABView.EFABTable)
        MyBase.New("BV_MANUELL", parentTable)
        AddColumns()
        CreateChildTables()
        MyBase.CreateRelation("BV_MANUELL_MANUIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("MANUIDBER", "REFPKEY"), True)
        MyBase.CreateRelation("BV_MANUELL_MANUBETRAGBER", MyBase.Columns.Column("PKEY"), MyBase.Column("MANUBETRAGBER", "REFPKEY"), True)
        MyBase.CreateRelation("BV_MANUELL_MANUBEZBER", MyBase.Columns.Column("PKEY"), MyBase.Column("MANUBEZBER", "REFPKEY"), True)
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New BV_MANUELLView.BV_MANUELLTable())
      End Function

      Protected Sub AddColumns()
        MyBase.Columns.Add(PKEYColumn)
        MyBase.Columns.Add(REFPKEYColumn)
        MyBase.Columns.Add(IDXColumn)
      End Sub

      Protected Overridable Sub CreateChildTables()
        Dim idTable As New BV_MANUELLView.MANUIDBERTable(Me)
        Dim amountTable As New BV_MANUELLView.MANUBETRAGBERTable(Me)
        Dim descTable As New BV_MANUELLView.MANUBEZBERTable(Me)
      End Sub

      Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        Dim result As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          result = New BV_MANUELLView(Me)
        ElseIf TypeOf parentRow Is EFABView.EFABRowView Then
          result = New BV_MANUELLView(DirectCast(parentRow, EFABView.EFABRowView), parentRelation)
        ElseIf TypeOf parentRow Is EFABView.EFABTable.EFABRow Then
          result = New BV_MANUELLView(DirectCast(parentRow, EFABView.EFABTable.EFABRow), parentRelation)
        ElseIf TypeOf parentRow Is BV_MANUELLView.BV_MANUELLRowView Then
          result = New BV_MANUELLView(DirectCast(parentRow, BV_MANUELLView.BV_MANUELLRowView), parentRelation)
        ElseIf TypeOf parentRow Is BV_MANUELLView.BV_MANUELLTable.BV_MANUELLRow Then
          result = New BV_MANUELLView(DirectCast(parentRow, BV_MANUELLView.BV_MANUELLTable.BV_MANUELLRow), parentRelation)
        Else
          result = MyBase.CreateView(parentRelation, parentRow)
        End If
        Return result
      End Function

      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New BV_MANUELLView.BV_MANUELLTable.BV_MANUELLRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(BV_MANUELLView.BV_MANUELLTable.BV_MANUELLRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return CType(1, PatConstants.enumTableKind)
        End Get
      End Property

      Public Class BV_MANUELLRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As BV_MANUELLView.BV_MANUELLTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, BV_MANUELLView.BV_MANUELLTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, BV_MANUELLView.BV_MANUELLTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, BV_MANUELLView.BV_MANUELLTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, BV_MANUELLView.BV_MANUELLTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return Me.[Get](Of Integer)(DirectCast(_container, BV_MANUELLView.BV_MANUELLTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.[Set](Of Integer)(DirectCast(_container, BV_MANUELLView.BV_MANUELLTable).IDXColumn, value)
          End Set
        End Property

        Public ReadOnly Property MANUIDBER_Row As BV_MANUELLView.MANUIDBERTable.MANUIDBERRow
          Get
            Dim result As BV_MANUELLView.MANUIDBERTable.MANUIDBERRow
            Dim table As BV_MANUELLView.MANUIDBERTable = DirectCast(MyBase.GetSafeChildTableProperties("MANUIDBER"), BV_MANUELLView.MANUIDBERTable)
            Dim rows As ObroFen.Data.Collections.ModelRowCollection = table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
            If rows.Count <> 0 Then
              result = DirectCast(rows(0), BV_MANUELLView.MANUIDBERTable.MANUIDBERRow)
            Else
              result = DirectCast(table.NewRow(), BV_MANUELLView.MANUIDBERTable.MANUIDBERRow)
              result.PKEY = Guid.NewGuid().ToString("N")
              result.REFPKEY = PKEY
              table.AddRow(result)
            End If
            Return result
          End Get
        End Property

        Public Property MANU As String
          Get
            Return MANUIDBER_Row.VALUEDB
          End Get
          Set(value As String)
            With MANUIDBER_Row
              If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        Public ReadOnly Property MANU_DESC As String
          Get
            Return MANUIDBER_Row.VALUE
          End Get
        End Property

        Public ReadOnly Property MANUBETRAGBER_Row As BV_MANUELLView.MANUBETRAGBERTable.MANUBETRAGBERRow
          Get
            Dim result As BV_MANUELLView.MANUBETRAGBERTable.MANUBETRAGBERRow
            Dim table As BV_MANUELLView.MANUBETRAGBERTable = DirectCast(MyBase.GetSafeChildTableProperties("MANUBETRAGBER"), BV_MANUELLView.MANUBETRAGBERTable)
            Dim rows As ObroFen.Data.Collections.ModelRowCollection = table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
            If rows.Count <> 0 Then
              result = DirectCast(rows(0), BV_MANUELLView.MANUBETRAGBERTable.MANUBETRAGBERRow)
            Else
              result = DirectCast(table.NewRow(), BV_MANUELLView.MANUBETRAGBERTable.MANUBETRAGBERRow)
              result.PKEY = Guid.NewGuid().ToString("N")
              result.REFPKEY = PKEY
              table.AddRow(result)
            End If
            Return result
          End Get
        End Property

        Public Property MANUBETRAG As String
          Get
            Return MANUBETRAGBER_Row.VALUEDB
          End Get
          Set(value As String)
            With MANUBETRAGBER_Row
              If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        Public ReadOnly Property MANUBETRAG_DESC As String
          Get
            Return MANUBETRAGBER_Row.VALUE
          End Get
        End Property

        Public ReadOnly Property MANUBEZBER_Row As BV_MANUELLView.MANUBEZBERTable.MANUBEZBERRow
          Get
            Dim result As BV_MANUELLView.MANUBEZBERTable.MANUBEZBERRow
            Dim table As BV_MANUELLView.MANUBEZBERTable = DirectCast(MyBase.GetSafeChildTableProperties("MANUBEZBER"), BV_MANUELLView.MANUBEZBERTable)
            Dim rows As ObroFen.Data.Collections.ModelRowCollection = table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
            If rows.Count <> 0 Then
              result = DirectCast(rows(0), BV_MANUELLView.MANUBEZBERTable.MANUBEZBERRow)
            Else
              result = DirectCast(table.NewRow(), BV_MANUELLView.MANUBEZBERTable.MANUBEZBERRow)
              result.PKEY = Guid.NewGuid().ToString("N")
              result.REFPKEY = PKEY
              table.AddRow(result)
            End If
            Return result
          End Get
        End Property

        Public Property MANUBEZ As String
          Get
            Return MANUBEZBER_Row.VALUEDB
          End Get
          Set(value As String)
            With MANUBEZBER_Row
              If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        Public ReadOnly Property MANUBEZ_DESC As String
          Get
            Return MANUBEZBER_Row.VALUE
          End Get
        End Property

      End Class

    End Class

    Public Class MANUIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})
      Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})

      Protected Sub New()
        MyBase.New("MANUIDBER")
        AddColumns()
        InitClass()
      End Sub

      Public Sub New(parentTable As BV_MANUELLView.BV_MANUELLTable)
        MyBase.New("MANUIDBER", parentTable)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New BV_MANUELLView.MANUIDBERTable())
      End Function

      Protected Sub AddColumns()
        MyBase.Columns.Add(PKEYColumn)
        MyBase.Columns.Add(REFPKEYColumn)
        MyBase.Columns.Add(IDXColumn)
        MyBase.Columns.Add(VALUEColumn)
        MyBase.Columns.Add(VALUEFICColumn)
        MyBase.Columns.Add(VALUEQMODEColumn)
        MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
        MyBase.Columns.Add(VALUEDBColumn)
      End Sub

      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New BV_MANUELLView.MANUIDBERTable.MANUIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(BV_MANUELLView.MANUIDBERTable.MANUIDBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return CType(2, PatConstants.enumTableKind)
        End Get
      End Property

      Public Class MANUIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As BV_MANUELLView.MANUIDBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, BV_MANUELLView.MANUIDBERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, BV_MANUELLView.MANUIDBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, BV_MANUELLView.MANUIDBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, BV_MANUELLView.MANUIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return Me.[Get](Of Integer)(DirectCast(_container, BV_MANUELLView.MANUIDBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.[Set](Of Integer)(DirectCast(_container, BV_MANUELLView.MANUIDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, BV_MANUELLView.MANUIDBERTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, BV_MANUELLView.MANUIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, BV_MANUELLView.MANUIDBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, BV_MANUELLView.MANUIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, BV_MANUELLView.MANUIDBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, BV_MANUELLView.MANUIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, BV_MANUELLView.MANUIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, BV_MANUELLView.MANUIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, BV_MANUELLView.MANUIDBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, BV_MANUELLView.MANUIDBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

    Public Class MANUBETRAGBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})
      Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})

      Protected Sub New()
        MyBase.New("MANUBETRAGBER")
        AddColumns()
        InitClass()
      End Sub

      Public Sub New(parentTable As BV_MANUELLView.BV_MANUELLTable)
        MyBase.New("MANUBETRAGBER", parentTable)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New BV_MANUELLView.MANUBETRAGBERTable())
      End Function

      Protected Sub AddColumns()
        MyBase.Columns.Add(PKEYColumn)
        MyBase.Columns.Add(REFPKEYColumn)
        MyBase.Columns.Add(IDXColumn)
        MyBase.Columns.Add(VALUEColumn)
        MyBase.Columns.Add(VALUEFICColumn)
        MyBase.Columns.Add(VALUEQMODEColumn)
        MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
        MyBase.Columns.Add(VALUEDBColumn)
      End Sub

      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New BV_MANUELLView.MANUBETRAGBERTable.MANUBETRAGBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(BV_MANUELLView.MANUBETRAGBERTable.MANUBETRAGBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return CType(2, PatConstants.enumTableKind)
        End Get
      End Property

      Public Class MANUBETRAGBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As BV_MANUELLView.MANUBETRAGBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, BV_MANUELLView.MANUBETRAGBERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, BV_MANUELLView.MANUBETRAGBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, BV_MANUELLView.MANUBETRAGBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, BV_MANUELLView.MANUBETRAGBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return Me.[Get](Of Integer)(DirectCast(_container, BV_MANUELLView.MANUBETRAGBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.[Set](Of Integer)(DirectCast(_container, BV_MANUELLView.MANUBETRAGBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, BV_MANUELLView.MANUBETRAGBERTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, BV_MANUELLView.MANUBETRAGBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, BV_MANUELLView.MANUBETRAGBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, BV_MANUELLView.MANUBETRAGBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, BV_MANUELLView.MANUBETRAGBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, BV_MANUELLView.MANUBETRAGBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, BV_MANUELLView.MANUBETRAGBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, BV_MANUELLView.MANUBETRAGBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, BV_MANUELLView.MANUBETRAGBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, BV_MANUELLView.MANUBETRAGBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

    Public Class MANUBEZBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})
      Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})

      Protected Sub New()
        MyBase.New("MANUBEZBER")
        AddColumns()
        InitClass()
      End Sub

      Public Sub New(parentTable As BV_MANUELLView.BV_MANUELLTable)
        MyBase.New("MANUBEZBER", parentTable)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New BV_MANUELLView.MANUBEZBERTable())
      End Function

      Protected Sub AddColumns()
        MyBase.Columns.Add(PKEYColumn)
        MyBase.Columns.Add(REFPKEYColumn)
        MyBase.Columns.Add(IDXColumn)
        MyBase.Columns.Add(VALUEColumn)
        MyBase.Columns.Add(VALUEFICColumn)
        MyBase.Columns.Add(VALUEQMODEColumn)
        MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
        MyBase.Columns.Add(VALUEDBColumn)
      End Sub

      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New BV_MANUELLView.MANUBEZBERTable.MANUBEZBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(BV_MANUELLView.MANUBEZBERTable.MANUBEZBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return CType(2, PatConstants.enumTableKind)
        End Get
      End Property

      Public Class MANUBEZBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As BV_MANUELLView.MANUBEZBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, BV_MANUELLView.MANUBEZBERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, BV_MANUELLView.MANUBEZBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, BV_MANUELLView.MANUBEZBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, BV_MANUELLView.MANUBEZBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return Me.[Get](Of Integer)(DirectCast(_container, BV_MANUELLView.MANUBEZBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.[Set](Of Integer)(DirectCast(_container, BV_MANUELLView.MANUBEZBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, BV_MANUELLView.MANUBEZBERTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, BV_MANUELLView.MANUBEZBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, BV_MANUELLView.MANUBEZBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, BV_MANUELLView.MANUBEZBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, BV_MANUELLView.MANUBEZBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, BV_MANUELLView.MANUBEZBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, BV_MANUELLView.MANUBEZBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, BV_MANUELLView.MANUBEZBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, BV_MANUELLView.MANUBEZBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, BV_MANUELLView.MANUBEZBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

  End Class

End Namespace

#End If
'-------------------------------------------------------------------------------------------------------------------------
