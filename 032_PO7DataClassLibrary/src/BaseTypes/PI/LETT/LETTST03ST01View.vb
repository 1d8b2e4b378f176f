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

  Public Class LETTST03ST01View
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Set only in CreateColumns and Nothing until that override has run. The row view property
    ''' reads this column, so it depends on CreateColumns having run on the owning view.
    ''' </summary>
    Protected _LETTST03ST01_PERSVALUEColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Root view over a table with no parent row. CreateView takes this path when parentRow is
    ''' Nothing.
    ''' </summary>
    Public Sub New(mt As LETTST03ST01Table)
      MyBase.New("LETTST03_LETTST03ST01", mt)
    End Sub

    ''' <summary>
    ''' The four parent-row constructors differ only in parameter type, so CreateView can call the
    ''' overload that matches the runtime type of the parent. Each passes the same view name and the
    ''' relation to the base.
    ''' </summary>
    Public Sub New(parentRow As LETTST03View.LETTST03RowView, relation As ModelRelation)
      MyBase.New("LETTST03_LETTST03ST01", parentRow, relation)
    End Sub

    Public Sub New(parentRow As LETTST03View.LETTST03Table.LETTST03Row, relation As ModelRelation)
      MyBase.New("LETTST03_LETTST03ST01", parentRow, relation)
    End Sub

    Public Sub New(parentRow As LETTST03ST01RowView, relation As ModelRelation)
      MyBase.New("LETTST03_LETTST03ST01", parentRow, relation)
    End Sub

    Public Sub New(parentRow As LETTST03ST01Table.LETTST03ST01Row, relation As ModelRelation)
      MyBase.New("LETTST03_LETTST03ST01", parentRow, relation)
    End Sub

    Protected Overrides Sub CreateColumns()
      ' The backing table is looked up under "LETTST03ST01", the name the table gives its own base
      ' constructor. CType throws InvalidCastException if that entry holds another table type.
      Dim d As LETTST03ST01Table = CType(_tables.Value("LETTST03ST01"), LETTST03ST01Table)
      ' Binds the view column to the table's PERSVALUE column. That is the only one of the table's
      ' seven columns this view adds; the others stay reachable through LETTST03ST01Row.
      _LETTST03ST01_PERSVALUEColumn = New ModelColumn(Of String, String)("LETTST03ST01_PERSVALUE", d.PERSVALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
      MyBase.Columns.Add(_LETTST03ST01_PERSVALUEColumn)
    End Sub

    Public ReadOnly Property LETTST03ST01_PERSVALUEColumn As ModelColumn(Of String, String)
      Get
        Return _LETTST03ST01_PERSVALUEColumn
      End Get
    End Property

    ''' <summary>
    ''' innerRow must be a LETTST03ST01Row, or the cast throws.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      Return New LETTST03ST01RowView(Me, CType(innerRow, LETTST03ST01Table.LETTST03ST01Row))
    End Function

    ''' <summary>
    ''' Returns the row view type, while LETTST03ST01Table.RowType returns the table row type.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(LETTST03ST01RowView)
      End Get
    End Property

    Public Class LETTST03ST01Table
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' The columns are public fields, so each row property can reach them through its container.
      ''' The second argument is Nothing for the string columns and 0 for IDX. PKEY is flagged as
      ''' the key column that InitRow fills.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
      Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER", Nothing, New ModelColumnFilter() {})
      Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER", Nothing, New ModelColumnFilter() {})
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
      Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN", Nothing, New ModelColumnFilter() {})
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
      Public ReadOnly PERSVALUEColumn As New ModelColumn(Of String)("PERSVALUE", Nothing, New ModelColumnFilter() {})

      ''' <summary>
      ''' Has no parent table; Clone uses it to get an empty instance.
      ''' </summary>
      Protected Sub New()
        MyBase.New("LETTST03ST01")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Both constructors call AddColumns before InitClass, so all seven columns are in Columns by
      ''' the time InitClass runs.
      ''' </summary>
      Public Sub New(parentTable As LETTST03View.LETTST03Table)
        MyBase.New("LETTST03ST01", parentTable)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' InitClone receives a fresh parentless table and returns the result as the clone.
        Return InitClone(New LETTST03ST01Table())
      End Function

      Protected Sub AddColumns()
        MyBase.Columns.Add(PKEYColumn)
        MyBase.Columns.Add(USERDATZUIDBERColumn)
        MyBase.Columns.Add(USERDATAENIDBERColumn)
        MyBase.Columns.Add(REFPKEYColumn)
        MyBase.Columns.Add(REFPKEYMAINColumn)
        MyBase.Columns.Add(IDXColumn)
        MyBase.Columns.Add(PERSVALUEColumn)
      End Sub

      ''' <summary>
      ''' The type tests run top to bottom and the first match wins. Nothing gives a root view, and
      ''' an unmatched type falls through to the base implementation. Example: a
      ''' LETTST03View.LETTST03RowView parent yields a LETTST03ST01View bound to that row and
      ''' parentRelation.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        Dim d As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          d = New LETTST03ST01View(Me)
        ElseIf TypeOf parentRow Is LETTST03View.LETTST03RowView Then
          d = New LETTST03ST01View(CType(parentRow, LETTST03View.LETTST03RowView), parentRelation)
        ElseIf TypeOf parentRow Is LETTST03View.LETTST03Table.LETTST03Row Then
          d = New LETTST03ST01View(CType(parentRow, LETTST03View.LETTST03Table.LETTST03Row), parentRelation)
        ElseIf TypeOf parentRow Is LETTST03ST01RowView Then
          d = New LETTST03ST01View(CType(parentRow, LETTST03ST01RowView), parentRelation)
        ElseIf TypeOf parentRow Is LETTST03ST01Row Then
          d = New LETTST03ST01View(CType(parentRow, LETTST03ST01Row), parentRelation)
        Else
          d = MyBase.CreateView(parentRelation, parentRow)
        End If
        Return d
      End Function

      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Copies RowIdentifier into the primary key column, so a row from NewRow already has a
        ' PKEY before the caller sets anything.
        result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        ' Every row made here passes through InitRow, so the key is always seeded.
        Return InitRow(New LETTST03ST01Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(LETTST03ST01Row)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.SubTable
        End Get
      End Property

      Public Class LETTST03ST01Row
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As LETTST03ST01Table)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            ' Each property casts _container to LETTST03ST01Table to reach its column field. A row
            ' whose container is another type makes the cast throw InvalidCastException.
            Return Me.[Get](Of String)(CType(_container, LETTST03ST01Table).PKEYColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(CType(_container, LETTST03ST01Table).PKEYColumn, value)
          End Set
        End Property

        Public Property USERDATZUIDBER As String
          Get
            Return Me.[Get](Of String)(CType(_container, LETTST03ST01Table).USERDATZUIDBERColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(CType(_container, LETTST03ST01Table).USERDATZUIDBERColumn, value)
          End Set
        End Property

        Public Property USERDATAENIDBER As String
          Get
            Return Me.[Get](Of String)(CType(_container, LETTST03ST01Table).USERDATAENIDBERColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(CType(_container, LETTST03ST01Table).USERDATAENIDBERColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.[Get](Of String)(CType(_container, LETTST03ST01Table).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(CType(_container, LETTST03ST01Table).REFPKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEYMAIN As String
          Get
            Return Me.[Get](Of String)(CType(_container, LETTST03ST01Table).REFPKEYMAINColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(CType(_container, LETTST03ST01Table).REFPKEYMAINColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return Me.[Get](Of Integer)(CType(_container, LETTST03ST01Table).IDXColumn)
          End Get
          Set(value As Integer)
            Me.[Set](Of Integer)(CType(_container, LETTST03ST01Table).IDXColumn, value)
          End Set
        End Property

        Public Property PERSVALUE As String
          Get
            Return Me.[Get](Of String)(CType(_container, LETTST03ST01Table).PERSVALUEColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(CType(_container, LETTST03ST01Table).PERSVALUEColumn, value)
          End Set
        End Property

      End Class
    End Class

    Partial Public Class LETTST03ST01RowView
      Inherits ModelRowView

      ''' <summary>
      ''' DisplayName supplies "PERSVALUE" as the shown name in place of the prefixed property name.
      ''' </summary>
      <DisplayName("PERSVALUE")>
      Public Property LETTST03ST01_PERSVALUE As String
        Get
          ' The view column is declared ModelColumn(Of String, String) and is cast to the
          ' ModelColumn(Of String) form that Get and Set take. The value therefore goes through
          ' the view's column, not directly through the table column.
          Return Me.[Get](Of String)(CType(CType(_container, LETTST03ST01View).LETTST03ST01_PERSVALUEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.[Set](Of String)(CType(CType(_container, LETTST03ST01View).LETTST03ST01_PERSVALUEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

    End Class
  End Class

End Namespace
