' Defines the LETTST04 view and table pair. LETTST04Table is a sub-table built under a LETTTable.
' It holds eight typed columns and gives each new row a PKEY taken from the row identifier.
' LETTST04View exposes only PRIONUMBER and PRIODATE, through view columns bound to the table's
' columns. CreateView on the table picks a view constructor from the parent row's runtime type.
' The view's NewRow wraps each table row in a LETTST04RowView, whose two typed properties read and
' write through the view columns.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.PI.LETT

  Public Class LETTST04View
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Both view columns are assigned only in CreateColumns and are Nothing before it runs.
    ''' LETTST04RowView reads them through the public properties below.
    ''' </summary>
    Protected _LETTST04_PRIONUMBERColumn As ModelColumn(Of String, String)
    Protected _LETTST04_PRIODATEColumn As ModelColumn(Of Date, Date)

    ''' <summary>
    ''' Used by CreateView when there is no parent row. The view then sits directly over the given
    ''' table.
    ''' </summary>
    Public Sub New(mt As LETTST04Table)
      MyBase.New("LETT_LETTST04", mt)
    End Sub

    ''' <summary>
    ''' The parent may be a LETTView row view or row, or a LETTST04 row view or row. CreateView
    ''' chooses among these overloads by runtime type, and all of them pass the same view name and
    ''' relation to the base.
    ''' </summary>
    Public Sub New(parentRow As LETTView.LETTRowView, relation As ModelRelation)
      MyBase.New("LETT_LETTST04", parentRow, relation)
    End Sub

    Public Sub New(parentRow As LETTView.LETTTable.LETTRow, relation As ModelRelation)
      MyBase.New("LETT_LETTST04", parentRow, relation)
    End Sub

    Public Sub New(parentRow As LETTST04RowView, relation As ModelRelation)
      MyBase.New("LETT_LETTST04", parentRow, relation)
    End Sub

    Public Sub New(parentRow As LETTST04Table.LETTST04Row, relation As ModelRelation)
      MyBase.New("LETT_LETTST04", parentRow, relation)
    End Sub

    Protected Overrides Sub CreateColumns()
      ' Fetches the table under the key "LETTST04", the name LETTST04Table passes to its base. The
      ' cast throws InvalidCastException if that entry is another table type.
      Dim d As LETTST04Table = CType(_tables.Value("LETTST04"), LETTST04Table)
      _LETTST04_PRIONUMBERColumn = New ModelColumn(Of String, String)("LETTST04_PRIONUMBER", d.PRIONUMBERColumn, Nothing, Nothing, New ModelColumnFilter() {})
      MyBase.Columns.Add(_LETTST04_PRIONUMBERColumn)
      ' The date view column passes Date.MinValue where the string column passes Nothing. That
      ' matches the Date.MinValue the table gives PRIODATEColumn as its second argument.
      _LETTST04_PRIODATEColumn = New ModelColumn(Of Date, Date)("LETTST04_PRIODATE", d.PRIODATEColumn, Nothing, Date.MinValue, New ModelColumnFilter() {})
      MyBase.Columns.Add(_LETTST04_PRIODATEColumn)
    End Sub

    Public ReadOnly Property LETTST04_PRIONUMBERColumn As ModelColumn(Of String, String)
      Get
        Return _LETTST04_PRIONUMBERColumn
      End Get
    End Property

    Public ReadOnly Property LETTST04_PRIODATEColumn As ModelColumn(Of Date, Date)
      Get
        Return _LETTST04_PRIODATEColumn
      End Get
    End Property

    ''' <summary>
    ''' The view's rows are LETTST04RowView objects built around LETTST04Row instances. Any other
    ''' innerRow type makes the cast throw.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      Return New LETTST04RowView(Me, CType(innerRow, LETTST04Table.LETTST04Row))
    End Function

    ''' <summary>
    ''' This is the row view type; the nested table's RowType reports LETTST04Row instead.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(LETTST04RowView)
      End Get
    End Property

    Public Class LETTST04Table
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' The column fields are created with the table instance, before the constructor's AddColumns
      ''' call puts them into Columns. The second argument is Nothing for strings, 0 for IDX and
      ''' Date.MinValue for PRIODATE.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
      Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER", Nothing, New ModelColumnFilter() {})
      Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER", Nothing, New ModelColumnFilter() {})
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
      Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN", Nothing, New ModelColumnFilter() {})
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
      Public ReadOnly PRIONUMBERColumn As New ModelColumn(Of String)("PRIONUMBER", Nothing, New ModelColumnFilter() {})
      Public ReadOnly PRIODATEColumn As New ModelColumn(Of Date)("PRIODATE", Date.MinValue, New ModelColumnFilter() {})

      ''' <summary>
      ''' Parentless constructor, used by Clone.
      ''' </summary>
      Protected Sub New()
        MyBase.New("LETTST04")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Normal construction under a LETTTable. Columns are added before InitClass, so InitClass
      ''' sees all eight.
      ''' </summary>
      Public Sub New(parentTable As LETTView.LETTTable)
        MyBase.New("LETTST04", parentTable)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The clone starts as a new parentless table that InitClone fills from this one.
        Return InitClone(New LETTST04Table())
      End Function

      ''' <summary>
      ''' Adds the same eight fields in a fixed order. A new column needs a field, an Add call here
      ''' and a row property.
      ''' </summary>
      Protected Sub AddColumns()
        MyBase.Columns.Add(PKEYColumn)
        MyBase.Columns.Add(USERDATZUIDBERColumn)
        MyBase.Columns.Add(USERDATAENIDBERColumn)
        MyBase.Columns.Add(REFPKEYColumn)
        MyBase.Columns.Add(REFPKEYMAINColumn)
        MyBase.Columns.Add(IDXColumn)
        MyBase.Columns.Add(PRIONUMBERColumn)
        MyBase.Columns.Add(PRIODATEColumn)
      End Sub

      ''' <summary>
      ''' The checks run in order and stop at the first match. A Nothing parent gives a root view,
      ''' and any type not listed goes to MyBase.CreateView. Example: passing a
      ''' LETTView.LETTTable.LETTRow calls the LETTRow overload with parentRelation.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        Dim d As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          d = New LETTST04View(Me)
        ElseIf TypeOf parentRow Is LETTView.LETTRowView Then
          d = New LETTST04View(CType(parentRow, LETTView.LETTRowView), parentRelation)
        ElseIf TypeOf parentRow Is LETTView.LETTTable.LETTRow Then
          d = New LETTST04View(CType(parentRow, LETTView.LETTTable.LETTRow), parentRelation)
        ElseIf TypeOf parentRow Is LETTST04RowView Then
          d = New LETTST04View(CType(parentRow, LETTST04RowView), parentRelation)
        ElseIf TypeOf parentRow Is LETTST04Row Then
          d = New LETTST04View(CType(parentRow, LETTST04Row), parentRelation)
        Else
          d = MyBase.CreateView(parentRelation, parentRow)
        End If
        Return d
      End Function

      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Seeds the primary key from RowIdentifier, so PKEY is filled on every row that NewRow
        ' returns.
        result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        ' New rows are always routed through InitRow so the key is set before the caller sees
        ' them.
        Return InitRow(New LETTST04Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(LETTST04Row)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          ' Reports this table as the SubTable kind.
          Return PatConstants.enumTableKind.SubTable
        End Get
      End Property

      Public Class LETTST04Row
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As LETTST04Table)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            ' Every accessor casts _container to LETTST04Table to find its column field. A row
            ' whose container is another table type throws InvalidCastException.
            Return Me.[Get](Of String)(CType(_container, LETTST04Table).PKEYColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(CType(_container, LETTST04Table).PKEYColumn, value)
          End Set
        End Property

        Public Property USERDATZUIDBER As String
          Get
            Return Me.[Get](Of String)(CType(_container, LETTST04Table).USERDATZUIDBERColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(CType(_container, LETTST04Table).USERDATZUIDBERColumn, value)
          End Set
        End Property

        Public Property USERDATAENIDBER As String
          Get
            Return Me.[Get](Of String)(CType(_container, LETTST04Table).USERDATAENIDBERColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(CType(_container, LETTST04Table).USERDATAENIDBERColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.[Get](Of String)(CType(_container, LETTST04Table).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(CType(_container, LETTST04Table).REFPKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEYMAIN As String
          Get
            Return Me.[Get](Of String)(CType(_container, LETTST04Table).REFPKEYMAINColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(CType(_container, LETTST04Table).REFPKEYMAINColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return Me.[Get](Of Integer)(CType(_container, LETTST04Table).IDXColumn)
          End Get
          Set(value As Integer)
            Me.[Set](Of Integer)(CType(_container, LETTST04Table).IDXColumn, value)
          End Set
        End Property

        Public Property PRIONUMBER As String
          Get
            Return Me.[Get](Of String)(CType(_container, LETTST04Table).PRIONUMBERColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(CType(_container, LETTST04Table).PRIONUMBERColumn, value)
          End Set
        End Property

        Public Property PRIODATE As Date
          Get
            ' PRIODATE is a Date value type, so the getter returns a Date and never Nothing.
            Return Me.[Get](Of Date)(CType(_container, LETTST04Table).PRIODATEColumn)
          End Get
          Set(value As Date)
            Me.[Set](Of Date)(CType(_container, LETTST04Table).PRIODATEColumn, value)
          End Set
        End Property

      End Class
    End Class

    Partial Public Class LETTST04RowView
      Inherits ModelRowView

      ''' <summary>
      ''' DisplayName shows "PRIONUMBER" instead of the prefixed property name.
      ''' </summary>
      <DisplayName("PRIONUMBER")>
      Public Property LETTST04_PRIONUMBER As String
        Get
          ' The view column typed ModelColumn(Of String, String) is cast to ModelColumn(Of String)
          ' for Get and Set. Reads and writes go through the view's column rather than the table
          ' column.
          Return Me.[Get](Of String)(CType(CType(_container, LETTST04View).LETTST04_PRIONUMBERColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.[Set](Of String)(CType(CType(_container, LETTST04View).LETTST04_PRIONUMBERColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("PRIODATE")>
      Public Property LETTST04_PRIODATE As Date
        Get
          ' Same pattern for the date column: ModelColumn(Of Date, Date) is cast to ModelColumn(Of
          ' Date) before Get and Set use it.
          Return Me.[Get](Of Date)(CType(CType(_container, LETTST04View).LETTST04_PRIODATEColumn, ModelColumn(Of Date)))
        End Get
        Set(value As Date)
          Me.[Set](Of Date)(CType(CType(_container, LETTST04View).LETTST04_PRIODATEColumn, ModelColumn(Of Date)), value)
        End Set
      End Property

    End Class

  End Class

End Namespace
