' Builds a child table of eight columns and a view over it that exposes only URL and NAME, under
' USERPSWDST12_-prefixed names. USERPSWDST12Table.CreateView picks a view constructor by the
' runtime type of the parent row. The view's CreateColumns then finds the table by name and builds
' a view column over each of the two table columns. NewRow wraps each table row in a
' USERPSWDST12RowView, whose properties resolve their columns through the owning view.
Imports PatConstants
Imports ObroFen

Namespace BaseTypes.PS.USERPSWD

  Public Class USERPSWDST12View
    Inherits Data.Specialized.ModelView

    ''' <summary>
    ''' Assigned only in CreateColumns. Until that runs, the public column properties and the row
    ''' view's properties have no column to use.
    ''' </summary>
    Protected _USERPSWDST12_URLColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _USERPSWDST12_NAMEColumn As Data.Generic.ModelColumn(Of String, String)

    ''' <summary>
    ''' Top-level view over the whole table, which CreateView uses when there is no parent row.
    ''' Every constructor passes the same view name, so top-level and child views share it.
    ''' </summary>
    Public Sub New(ByVal mt As USERPSWDST12Table)
      MyBase.New("USERPSWD_USERPSWDST12", mt)
    End Sub

    ''' <summary>
    ''' Child-view constructors, one for each parent row type that CreateView recognises. The
    ''' relation is handed unchanged to the base.
    ''' </summary>
    Public Sub New(ByVal parentRow As USERPSWDView.USERPSWDRowView, ByVal relation As Data.ModelRelation)
      MyBase.New("USERPSWD_USERPSWDST12", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As USERPSWDView.USERPSWDTable.USERPSWDRow, ByVal relation As Data.ModelRelation)
      MyBase.New("USERPSWD_USERPSWDST12", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As USERPSWDST12RowView, ByVal relation As Data.ModelRelation)
      MyBase.New("USERPSWD_USERPSWDST12", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As USERPSWDST12Table.USERPSWDST12Row, ByVal relation As Data.ModelRelation)
      MyBase.New("USERPSWD_USERPSWDST12", parentRow, relation)
    End Sub

    Protected Overrides Sub CreateColumns()

      ' The key must equal the table name USERPSWDST12 passed to the table's base constructor.
      ' CType throws if the entry is not a USERPSWDST12Table.
      Dim mt As USERPSWDST12Table = CType(_tables.Value("USERPSWDST12"), USERPSWDST12Table)

      ' The first argument is the view column's own name and the second is the table column it is
      ' built on. PKEY, the reference keys and IDX get no view column.
      _USERPSWDST12_URLColumn = New Data.Generic.ModelColumn(Of String, String)("USERPSWDST12_URL", mt.URLColumn)
      Columns.Add(_USERPSWDST12_URLColumn)

      _USERPSWDST12_NAMEColumn = New Data.Generic.ModelColumn(Of String, String)("USERPSWDST12_NAME", mt.NAMEColumn)
      Columns.Add(_USERPSWDST12_NAMEColumn)

    End Sub

    Public ReadOnly Property USERPSWDST12_URLColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _USERPSWDST12_URLColumn
      End Get
    End Property

    Public ReadOnly Property USERPSWDST12_NAMEColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _USERPSWDST12_NAMEColumn
      End Get
    End Property

    ''' <summary>
    ''' Gives each row view this view as its container, which its properties cast _container back
    ''' to. An inner row of another type makes the CType throw InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
      Return New USERPSWDST12RowView(Me, CType(innerRow, USERPSWDST12Table.USERPSWDST12Row))
    End Function

    ''' <summary>
    ''' Must name the same type that NewRow builds.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(USERPSWDST12RowView)
      End Get
    End Property

    ''' <summary>
    ''' Both constructors create the same eight columns and must stay in step, since AddColumns and
    ''' InitClass run right after and Clone uses the parameterless one.
    ''' </summary>
    Public Class USERPSWDST12Table
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly USERDATZUIDBERColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly USERDATAENIDBERColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly REFPKEYMAINColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Integer)
      Public ReadOnly URLColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly NAMEColumn As Data.Generic.ModelColumn(Of String)

      ''' <summary>
      ''' Builds a table with no parent table; Clone is its only caller here.
      ''' </summary>
      Protected Sub New()
        MyBase.New("USERPSWDST12")
        ' PKEY is the only column marked IsPKey. IDX is created with default 0 and every string
        ' column with Nothing.
        PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        USERDATZUIDBERColumn = New Data.Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing)
        USERDATAENIDBERColumn = New Data.Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing)
        REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        REFPKEYMAINColumn = New Data.Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
        IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        URLColumn = New Data.Generic.ModelColumn(Of String)("URL", Nothing)
        NAMEColumn = New Data.Generic.ModelColumn(Of String)("NAME", Nothing)
        ' The order of Columns follows AddColumns, and InitClass runs only after all eight are
        ' added.
        AddColumns()
        InitClass()
      End Sub

      Public Sub New(ByVal parentTable As USERPSWDView.USERPSWDTable)
        MyBase.New("USERPSWDST12", parentTable)
        PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        USERDATZUIDBERColumn = New Data.Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing)
        USERDATAENIDBERColumn = New Data.Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing)
        REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        REFPKEYMAINColumn = New Data.Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
        IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        URLColumn = New Data.Generic.ModelColumn(Of String)("URL", Nothing)
        NAMEColumn = New Data.Generic.ModelColumn(Of String)("NAME", Nothing)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As Data.ModelTable
        Return InitClone(New USERPSWDST12Table())
      End Function

      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(USERDATZUIDBERColumn)
        Columns.Add(USERDATAENIDBERColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(REFPKEYMAINColumn)
        Columns.Add(IDXColumn)
        Columns.Add(URLColumn)
        Columns.Add(NAMEColumn)
      End Sub

      ''' <summary>
      ''' A Nothing parent gives a top-level view. Each of the four known row types gives a child
      ''' view with the relation, and any other row goes to the base implementation.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As Data.ModelView
        If parentRow Is Nothing Then
          Return New USERPSWDST12View(Me)
        ElseIf TypeOf parentRow Is USERPSWDView.USERPSWDRowView Then
          Return New USERPSWDST12View(DirectCast(parentRow, USERPSWDView.USERPSWDRowView), parentRelation)
        ElseIf TypeOf parentRow Is USERPSWDView.USERPSWDTable.USERPSWDRow Then
          Return New USERPSWDST12View(DirectCast(parentRow, USERPSWDView.USERPSWDTable.USERPSWDRow), parentRelation)
        ElseIf TypeOf parentRow Is USERPSWDST12RowView Then
          Return New USERPSWDST12View(DirectCast(parentRow, USERPSWDST12RowView), parentRelation)
        ElseIf TypeOf parentRow Is USERPSWDST12Table.USERPSWDST12Row Then
          Return New USERPSWDST12View(DirectCast(parentRow, USERPSWDST12Table.USERPSWDST12Row), parentRelation)
        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Writes the row's RowIdentifier into the base's PrimaryKeyColumn before the row is
        ' returned. A row from NewRow therefore already holds its identifier as key before the
        ' caller sets any field.
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Every row built here passes through InitRow, so it gets the key assignment.
      ''' </summary>
      Public Overrides Function NewRow() As Data.ModelRowBase
        Return InitRow(New USERPSWDST12Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(USERPSWDST12Row)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.SetTypeText
        End Get
      End Property

      Public Class USERPSWDST12Row
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As USERPSWDST12Table)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' Each property casts _container to USERPSWDST12Table to find its column, so the row must
        ''' belong to that table type or the DirectCast throws.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return [Get](DirectCast(_container, USERPSWDST12Table).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](DirectCast(_container, USERPSWDST12Table).PKEYColumn, value)
          End Set
        End Property

        Public Property USERDATZUIDBER As String
          Get
            Return [Get](DirectCast(_container, USERPSWDST12Table).USERDATZUIDBERColumn)
          End Get
          Set(ByVal value As String)
            [Set](DirectCast(_container, USERPSWDST12Table).USERDATZUIDBERColumn, value)
          End Set
        End Property

        Public Property USERDATAENIDBER As String
          Get
            Return [Get](DirectCast(_container, USERPSWDST12Table).USERDATAENIDBERColumn)
          End Get
          Set(ByVal value As String)
            [Set](DirectCast(_container, USERPSWDST12Table).USERDATAENIDBERColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return [Get](DirectCast(_container, USERPSWDST12Table).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](DirectCast(_container, USERPSWDST12Table).REFPKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEYMAIN As String
          Get
            Return [Get](DirectCast(_container, USERPSWDST12Table).REFPKEYMAINColumn)
          End Get
          Set(ByVal value As String)
            [Set](DirectCast(_container, USERPSWDST12Table).REFPKEYMAINColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' The only Integer field; its column was created with 0 as default.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return [Get](DirectCast(_container, USERPSWDST12Table).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set](DirectCast(_container, USERPSWDST12Table).IDXColumn, value)
          End Set
        End Property

        Public Property URL As String
          Get
            Return [Get](DirectCast(_container, USERPSWDST12Table).URLColumn)
          End Get
          Set(ByVal value As String)
            [Set](DirectCast(_container, USERPSWDST12Table).URLColumn, value)
          End Set
        End Property

        Public Property NAME As String
          Get
            Return [Get](DirectCast(_container, USERPSWDST12Table).NAMEColumn)
          End Get
          Set(ByVal value As String)
            [Set](DirectCast(_container, USERPSWDST12Table).NAMEColumn, value)
          End Set
        End Property

      End Class

    End Class

    Partial Public Class USERPSWDST12RowView
      Inherits Data.ModelRowView

      ''' <summary>
      ''' DisplayName gives the label URL to UI binding in place of the prefixed property name.
      ''' </summary>
      <System.ComponentModel.DisplayName("URL")>
      Public Property USERPSWDST12_URL As String
        Get
          ' Finds the column through the owning view, so it needs CreateColumns to have run on
          ' that view.
          Return [Get](CType(_container, USERPSWDST12View).USERPSWDST12_URLColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, USERPSWDST12View).USERPSWDST12_URLColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("NAME")>
      Public Property USERPSWDST12_NAME As String
        Get
          Return [Get](CType(_container, USERPSWDST12View).USERPSWDST12_NAMEColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, USERPSWDST12View).USERPSWDST12_NAMEColumn, value)
        End Set
      End Property

    End Class

  End Class

End Namespace
