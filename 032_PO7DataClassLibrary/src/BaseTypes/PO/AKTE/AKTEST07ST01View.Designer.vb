Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.Common
Imports ObroFen.Collections.Specialized
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports ObroFen.Validation

Namespace BaseTypes.PO.AKTE

  Partial Public Class AKTEST07ST01View

    Inherits ObroFen.Data.Specialized.ModelView

    Protected _PERSFNCT_VALUEColumn As ModelColumn(Of String, String)
    Protected _PERSFNCT_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _PERSFNCT_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _PERSFNCT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _PERSFNCT_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _PERSFNCT_VALUE1Column As ModelColumn(Of String, String)
    Protected _PERSFNCT_VALUE2Column As ModelColumn(Of String, String)
    Protected _PERSFNCT_VALUE3Column As ModelColumn(Of String, String)
    Protected _PERSFNCT_VALUE4Column As ModelColumn(Of String, String)
    Protected _PERSFNCT_VALUE5Column As ModelColumn(Of String, String)
    Protected _PERSFNCT_VALUE6Column As ModelColumn(Of String, String)
    Protected _PERSFNCT_VALUE7Column As ModelColumn(Of String, String)
    Protected _PERSFNCT_VALUE8Column As ModelColumn(Of String, String)

    Public Sub New(ByVal mt As AKTEST07ST01Table)
      MyBase.New("AKTEST07_AKTEST07ST01", mt)
    End Sub

    Public Sub New(ByVal parentRow As AKTEST07View.AKTEST07RowView, ByVal relation As ModelRelation)
      MyBase.New("AKTEST07_AKTEST07ST01", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEST07View.AKTEST07Table.AKTEST07Row, ByVal relation As ModelRelation)
      MyBase.New("AKTEST07_AKTEST07ST01", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEST07ST01View.AKTEST07ST01RowView, ByVal relation As ModelRelation)
      MyBase.New("AKTEST07_AKTEST07ST01", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEST07ST01View.AKTEST07ST01Table.AKTEST07ST01Row, ByVal relation As ModelRelation)
      MyBase.New("AKTEST07_AKTEST07ST01", parentRow, relation)
    End Sub

    Protected Overrides Sub CreateColumns()
      Dim persfnctTable As PERSFNCTTable = CType(_tables.Value("PERSFNCT"), PERSFNCTTable)
      _PERSFNCT_VALUEColumn = New ModelColumn(Of String, String)("PERSFNCT_VALUE", persfnctTable.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
      MyBase.Columns.Add(_PERSFNCT_VALUEColumn)
      _PERSFNCT_VALUEFICColumn = New ModelColumn(Of String, String)("PERSFNCT_VALUEFIC", persfnctTable.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
      MyBase.Columns.Add(_PERSFNCT_VALUEFICColumn)
      _PERSFNCT_VALUEQMODEColumn = New ModelColumn(Of String, String)("PERSFNCT_VALUEQMODE", persfnctTable.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
      MyBase.Columns.Add(_PERSFNCT_VALUEQMODEColumn)
      _PERSFNCT_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("PERSFNCT_VALUEINFOCONDPARAM", persfnctTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
      MyBase.Columns.Add(_PERSFNCT_VALUEINFOCONDPARAMColumn)
      _PERSFNCT_VALUEDBColumn = New ModelColumn(Of String, String)("PERSFNCT_VALUEDB", persfnctTable.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
      MyBase.Columns.Add(_PERSFNCT_VALUEDBColumn)
      _PERSFNCT_VALUE1Column = New ModelColumn(Of String, String)("PERSFNCT_VALUE1", persfnctTable.VALUE1Column, Nothing, Nothing, New ModelColumnFilter() {})
      MyBase.Columns.Add(_PERSFNCT_VALUE1Column)
      _PERSFNCT_VALUE2Column = New ModelColumn(Of String, String)("PERSFNCT_VALUE2", persfnctTable.VALUE2Column, Nothing, Nothing, New ModelColumnFilter() {})
      MyBase.Columns.Add(_PERSFNCT_VALUE2Column)
      _PERSFNCT_VALUE3Column = New ModelColumn(Of String, String)("PERSFNCT_VALUE3", persfnctTable.VALUE3Column, Nothing, Nothing, New ModelColumnFilter() {})
      MyBase.Columns.Add(_PERSFNCT_VALUE3Column)
      _PERSFNCT_VALUE4Column = New ModelColumn(Of String, String)("PERSFNCT_VALUE4", persfnctTable.VALUE4Column, Nothing, Nothing, New ModelColumnFilter() {})
      MyBase.Columns.Add(_PERSFNCT_VALUE4Column)
      _PERSFNCT_VALUE5Column = New ModelColumn(Of String, String)("PERSFNCT_VALUE5", persfnctTable.VALUE5Column, Nothing, Nothing, New ModelColumnFilter() {})
      MyBase.Columns.Add(_PERSFNCT_VALUE5Column)
      _PERSFNCT_VALUE6Column = New ModelColumn(Of String, String)("PERSFNCT_VALUE6", persfnctTable.VALUE6Column, Nothing, Nothing, New ModelColumnFilter() {})
      MyBase.Columns.Add(_PERSFNCT_VALUE6Column)
      _PERSFNCT_VALUE7Column = New ModelColumn(Of String, String)("PERSFNCT_VALUE7", persfnctTable.VALUE7Column, Nothing, Nothing, New ModelColumnFilter() {})
      MyBase.Columns.Add(_PERSFNCT_VALUE7Column)
      _PERSFNCT_VALUE8Column = New ModelColumn(Of String, String)("PERSFNCT_VALUE8", persfnctTable.VALUE8Column, Nothing, Nothing, New ModelColumnFilter() {})
      MyBase.Columns.Add(_PERSFNCT_VALUE8Column)
    End Sub

    Public ReadOnly Property PERSFNCT_VALUEColumn() As ModelColumn(Of String, String)
      Get
        Return _PERSFNCT_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property PERSFNCT_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return _PERSFNCT_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property PERSFNCT_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return _PERSFNCT_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property PERSFNCT_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return _PERSFNCT_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property PERSFNCT_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        Return _PERSFNCT_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property PERSFNCT_VALUE1Column() As ModelColumn(Of String, String)
      Get
        Return _PERSFNCT_VALUE1Column
      End Get
    End Property

    Public ReadOnly Property PERSFNCT_VALUE2Column() As ModelColumn(Of String, String)
      Get
        Return _PERSFNCT_VALUE2Column
      End Get
    End Property

    Public ReadOnly Property PERSFNCT_VALUE3Column() As ModelColumn(Of String, String)
      Get
        Return _PERSFNCT_VALUE3Column
      End Get
    End Property

    Public ReadOnly Property PERSFNCT_VALUE4Column() As ModelColumn(Of String, String)
      Get
        Return _PERSFNCT_VALUE4Column
      End Get
    End Property

    Public ReadOnly Property PERSFNCT_VALUE5Column() As ModelColumn(Of String, String)
      Get
        Return _PERSFNCT_VALUE5Column
      End Get
    End Property

    Public ReadOnly Property PERSFNCT_VALUE6Column() As ModelColumn(Of String, String)
      Get
        Return _PERSFNCT_VALUE6Column
      End Get
    End Property

    Public ReadOnly Property PERSFNCT_VALUE7Column() As ModelColumn(Of String, String)
      Get
        Return _PERSFNCT_VALUE7Column
      End Get
    End Property

    Public ReadOnly Property PERSFNCT_VALUE8Column() As ModelColumn(Of String, String)
      Get
        Return _PERSFNCT_VALUE8Column
      End Get
    End Property

    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New AKTEST07ST01RowView(Me, CType(innerRow, AKTEST07ST01Table.AKTEST07ST01Row))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(AKTEST07ST01RowView)
      End Get
    End Property

#Region " Class AKTEST07ST01Table "

    Public Class AKTEST07ST01Table

      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
      Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERDATZUIDBER", Nothing, New ModelColumnFilter() {})
      Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERDATAENIDBER", Nothing, New ModelColumnFilter() {})
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
      Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEYMAIN", Nothing, New ModelColumnFilter() {})
      Public ReadOnly IDXColumn As ModelColumn(Of Int32) = New ModelColumn(Of Int32)("IDX", 0, New ModelColumnFilter() {})

      Protected Sub New()
        MyBase.New("AKTEST07ST01")
        AddColumns()
        InitClass()
      End Sub

      Public Sub New(ByVal parentTable As AKTEST07View.AKTEST07Table)
        MyBase.New("AKTEST07ST01", parentTable)
        AddColumns()
        CreateChildTables()
        MyBase.CreateRelation("AKTEST07ST01_PERSFNCT", MyBase.Columns.Column("PKEY"), MyBase.Column("PERSFNCT", "REFPKEY"), True)
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New AKTEST07ST01Table())
      End Function

      Protected Sub AddColumns()
        MyBase.Columns.Add(PKEYColumn)
        MyBase.Columns.Add(USERDATZUIDBERColumn)
        MyBase.Columns.Add(USERDATAENIDBERColumn)
        MyBase.Columns.Add(REFPKEYColumn)
        MyBase.Columns.Add(REFPKEYMAINColumn)
        MyBase.Columns.Add(IDXColumn)
      End Sub

      Protected Overridable Sub CreateChildTables()
        Dim childTable As New PERSFNCTTable(Me)
      End Sub

      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        Dim view As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          view = New AKTEST07ST01View(Me)
        ElseIf TypeOf parentRow Is AKTEST07View.AKTEST07RowView Then
          view = New AKTEST07ST01View(CType(parentRow, AKTEST07View.AKTEST07RowView), parentRelation)
        ElseIf TypeOf parentRow Is AKTEST07View.AKTEST07Table.AKTEST07Row Then
          view = New AKTEST07ST01View(CType(parentRow, AKTEST07View.AKTEST07Table.AKTEST07Row), parentRelation)
        ElseIf TypeOf parentRow Is AKTEST07ST01View.AKTEST07ST01RowView Then
          view = New AKTEST07ST01View(CType(parentRow, AKTEST07ST01View.AKTEST07ST01RowView), parentRelation)
        ElseIf TypeOf parentRow Is AKTEST07ST01View.AKTEST07ST01Table.AKTEST07ST01Row Then
          view = New AKTEST07ST01View(CType(parentRow, AKTEST07ST01View.AKTEST07ST01Table.AKTEST07ST01Row), parentRelation)
        Else
          view = MyBase.CreateView(parentRelation, parentRow)
        End If
        Return view
      End Function

      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New AKTEST07ST01Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(AKTEST07ST01Row)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As enumTableKind
        Get
          Return enumTableKind.List
        End Get
      End Property

      Public Class AKTEST07ST01Row

        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As AKTEST07ST01Table)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return Me.Get(CType(_container, AKTEST07ST01Table).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, AKTEST07ST01Table).PKEYColumn, value)
          End Set
        End Property

        Public Property USERDATZUIDBER() As String
          Get
            Return Me.Get(CType(_container, AKTEST07ST01Table).USERDATZUIDBERColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, AKTEST07ST01Table).USERDATZUIDBERColumn, value)
          End Set
        End Property

        Public Property USERDATAENIDBER() As String
          Get
            Return Me.Get(CType(_container, AKTEST07ST01Table).USERDATAENIDBERColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, AKTEST07ST01Table).USERDATAENIDBERColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return Me.Get(CType(_container, AKTEST07ST01Table).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, AKTEST07ST01Table).REFPKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEYMAIN() As String
          Get
            Return Me.Get(CType(_container, AKTEST07ST01Table).REFPKEYMAINColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, AKTEST07ST01Table).REFPKEYMAINColumn, value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            Return Me.Get(CType(_container, AKTEST07ST01Table).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(CType(_container, AKTEST07ST01Table).IDXColumn, value)
          End Set
        End Property

        Public ReadOnly Property PERSFNCT_Row() As PERSFNCTTable.PERSFNCTRow
          Get
            Dim result As PERSFNCTTable.PERSFNCTRow
            Dim childTable As PERSFNCTTable = CType(MyBase.GetSafeChildTableProperties("PERSFNCT"), PERSFNCTTable)
            Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
            If rows.Count <> 0 Then
              result = CType(rows(0), PERSFNCTTable.PERSFNCTRow)
            Else
              result = CType(childTable.NewRow(), PERSFNCTTable.PERSFNCTRow)
              result.PKEY = Guid.NewGuid().ToString("N")
              result.REFPKEY = PKEY
              childTable.AddRow(result)
            End If
            Return result
          End Get
        End Property

        Public Property PERSFNCT() As String
          Get
            Return PERSFNCT_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            Dim row As PERSFNCTTable.PERSFNCTRow = PERSFNCT_Row
            If Not CommonFunctions.Compare.String.Invoke(row.VALUEDB, value) Then
              row.VALUEDB = value
              row.VALUE = value
              row.VALUE1 = Nothing
              row.VALUE2 = Nothing
              row.VALUE3 = Nothing
              row.VALUE4 = Nothing
              row.VALUE5 = Nothing
              row.VALUE6 = Nothing
              row.VALUE7 = Nothing
              row.VALUE8 = Nothing
            End If
            row = Nothing
          End Set
        End Property

        Public ReadOnly Property PERSFNCT_DESC() As String
          Get
            Return PERSFNCT_Row.VALUE
          End Get
        End Property

      End Class ' AKTEST07ST01Row

    End Class ' AKTEST07ST01Table

#End Region ' Class AKTEST07ST01Table

#Region " Class PERSFNCTTable "

    Public Class PERSFNCTTable

      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
      Public ReadOnly IDXColumn As ModelColumn(Of Int32) = New ModelColumn(Of Int32)("IDX", 0, New ModelColumnFilter() {})
      Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUE1Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE1", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUE2Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE2", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUE3Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE3", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUE4Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE4", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUE5Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE5", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUE6Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE6", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUE7Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE7", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUE8Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE8", Nothing, New ModelColumnFilter() {})

      Protected Sub New()
        MyBase.New("PERSFNCT")
        AddColumns()
        InitClass()
      End Sub

      Public Sub New(ByVal parentTable As AKTEST07ST01Table)
        MyBase.New("PERSFNCT", parentTable)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New PERSFNCTTable())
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
        MyBase.Columns.Add(VALUE1Column)
        VALUE1Column.ExtendedProperties("ColFunction") = "DESCBW"
        MyBase.Columns.Add(VALUE2Column)
        VALUE2Column.ExtendedProperties("ColFunction") = "BIDI"
        MyBase.Columns.Add(VALUE3Column)
        VALUE3Column.ExtendedProperties("ColFunction") = "ICOIDX"
        MyBase.Columns.Add(VALUE4Column)
        VALUE4Column.ExtendedProperties("ColFunction") = "ICOREV"
        MyBase.Columns.Add(VALUE5Column)
        VALUE5Column.ExtendedProperties("ColFunction") = "EQAL"
        MyBase.Columns.Add(VALUE6Column)
        VALUE6Column.ExtendedProperties("ColFunction") = "UP"
        MyBase.Columns.Add(VALUE7Column)
        VALUE7Column.ExtendedProperties("ColFunction") = "DOWN"
        MyBase.Columns.Add(VALUE8Column)
        VALUE8Column.ExtendedProperties("ColFunction") = "DIRECT"
      End Sub

      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New PERSFNCTRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(PERSFNCTRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As enumTableKind
        Get
          Return enumTableKind.Field
        End Get
      End Property

      Public Class PERSFNCTRow

        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As PERSFNCTTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return Me.Get(CType(_container, PERSFNCTTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, PERSFNCTTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return Me.Get(CType(_container, PERSFNCTTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, PERSFNCTTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            Return Me.Get(CType(_container, PERSFNCTTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(CType(_container, PERSFNCTTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return Me.Get(CType(_container, PERSFNCTTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, PERSFNCTTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return Me.Get(CType(_container, PERSFNCTTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, PERSFNCTTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(CType(_container, PERSFNCTTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, PERSFNCTTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(CType(_container, PERSFNCTTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, PERSFNCTTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB() As String
          Get
            Return Me.Get(CType(_container, PERSFNCTTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, PERSFNCTTable).VALUEDBColumn, value)
          End Set
        End Property

        Public Property VALUE1() As String
          Get
            Return Me.Get(CType(_container, PERSFNCTTable).VALUE1Column)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, PERSFNCTTable).VALUE1Column, value)
          End Set
        End Property

        Public Property VALUE2() As String
          Get
            Return Me.Get(CType(_container, PERSFNCTTable).VALUE2Column)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, PERSFNCTTable).VALUE2Column, value)
          End Set
        End Property

        Public Property VALUE3() As String
          Get
            Return Me.Get(CType(_container, PERSFNCTTable).VALUE3Column)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, PERSFNCTTable).VALUE3Column, value)
          End Set
        End Property

        Public Property VALUE4() As String
          Get
            Return Me.Get(CType(_container, PERSFNCTTable).VALUE4Column)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, PERSFNCTTable).VALUE4Column, value)
          End Set
        End Property

        Public Property VALUE5() As String
          Get
            Return Me.Get(CType(_container, PERSFNCTTable).VALUE5Column)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, PERSFNCTTable).VALUE5Column, value)
          End Set
        End Property

        Public Property VALUE6() As String
          Get
            Return Me.Get(CType(_container, PERSFNCTTable).VALUE6Column)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, PERSFNCTTable).VALUE6Column, value)
          End Set
        End Property

        Public Property VALUE7() As String
          Get
            Return Me.Get(CType(_container, PERSFNCTTable).VALUE7Column)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, PERSFNCTTable).VALUE7Column, value)
          End Set
        End Property

        Public Property VALUE8() As String
          Get
            Return Me.Get(CType(_container, PERSFNCTTable).VALUE8Column)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, PERSFNCTTable).VALUE8Column, value)
          End Set
        End Property

      End Class ' PERSFNCTRow

    End Class ' PERSFNCTTable

#End Region ' Class PERSFNCTTable

  End Class ' AKTEST07ST01View

End Namespace ' PO7DataClassLibrary.BaseTypes.PO.AKTE
