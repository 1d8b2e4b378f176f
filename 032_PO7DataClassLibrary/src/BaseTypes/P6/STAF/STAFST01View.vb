' Defines a model view over the "STAFST01" table, together with the nested table and row types it
' works with. The table registers six columns and gives each new row its row identifier as the
' primary key. CreateView picks a view constructor by the runtime type of the parent row. Each
' view then looks up that same table under the key "STAFST01" and wraps two of its columns,
' BETRAGBIS and PROZ, under STAFST01_-prefixed names. Table rows read and write through the
' table's columns, while row views go through the view's wrapping columns.
Namespace BaseTypes.P6.STAF

  Public Class STAFST01View
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Builds a view straight over the given table with no parent; CreateView takes this path when
    ''' it gets no parent row.
    ''' </summary>
    Public Sub New(ByVal mt As STAFST01View.STAFST01Table)
      MyBase.New("STAF_STAFST01", mt)
    End Sub

    ''' <summary>
    ''' The four parent-row overloads take a STAF row view, a STAF table row, a STAFST01 row view or
    ''' a STAFST01 table row, one for each branch of CreateView, and pass the relation through to
    ''' the base.
    ''' </summary>
    Public Sub New(ByVal parentRow As STAFView.STAFRowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("STAF_STAFST01", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As STAFView.STAFTable.STAFRow, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("STAF_STAFST01", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As STAFST01View.STAFST01RowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("STAF_STAFST01", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As STAFST01View.STAFST01Table.STAFST01Row, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("STAF_STAFST01", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Reads the table from _tables under "STAFST01", the same name the table hands to its base
    ''' constructor, so renaming one without the other breaks this lookup. The cast throws if
    ''' another type is stored under that key.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      Dim t As STAFST01View.STAFST01Table = CType(_tables.Value("STAFST01"), STAFST01View.STAFST01Table)
      ' Both view columns wrap table columns, so each view value maps onto the table's BETRAGBIS
      ' or PROZ value.
      _STAFST01_BETRAGBISColumn = New ObroFen.Data.Generic.ModelColumn(Of Decimal, Decimal)("STAFST01_BETRAGBIS", t.BETRAGBISColumn)
      Me.Columns.Add(_STAFST01_BETRAGBISColumn)
      _STAFST01_PROZColumn = New ObroFen.Data.Generic.ModelColumn(Of Double, Double)("STAFST01_PROZ", t.PROZColumn)
      Me.Columns.Add(_STAFST01_PROZColumn)
    End Sub

    ''' <summary>
    ''' Assigned only in CreateColumns, so it stays Nothing until the base has called that method.
    ''' </summary>
    Protected _STAFST01_BETRAGBISColumn As ObroFen.Data.Generic.ModelColumn(Of Decimal, Decimal)
    Public ReadOnly Property STAFST01_BETRAGBISColumn As ObroFen.Data.Generic.ModelColumn(Of Decimal, Decimal)
      Get
        Return _STAFST01_BETRAGBISColumn
      End Get
    End Property

    Protected _STAFST01_PROZColumn As ObroFen.Data.Generic.ModelColumn(Of Double, Double)
    Public ReadOnly Property STAFST01_PROZColumn As ObroFen.Data.Generic.ModelColumn(Of Double, Double)
      Get
        Return _STAFST01_PROZColumn
      End Get
    End Property

    ''' <summary>
    ''' Wraps each inner row in a row view. The cast throws if the inner row is not a STAFST01Row.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New STAFST01RowView(Me, CType(innerRow, STAFST01View.STAFST01Table.STAFST01Row))
    End Function

    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(STAFST01View.STAFST01RowView)
      End Get
    End Property


    Partial Public Class STAFST01Table
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Defaults are Nothing for the three string columns, 0 for IDX, 0D for BETRAGBIS and 0.0 for
      ''' PROZ. PKEY is the only column flagged as the primary key.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly REFPKEYMAINColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
      Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly BETRAGBISColumn As New ObroFen.Data.Generic.ModelColumn(Of Decimal)("BETRAGBIS", 0D)
      Public ReadOnly PROZColumn As New ObroFen.Data.Generic.ModelColumn(Of Double)("PROZ", 0.0)

      ''' <summary>
      ''' Clone uses this protected constructor, so a cloned table starts with no parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("STAFST01")
        AddColumns()
        InitClass()
      End Sub

      Public Sub New(parentTable As STAFView.STAFTable)
        MyBase.New("STAFST01", parentTable)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Creates a fresh, unparented table and lets InitClone copy the state over.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New STAFST01View.STAFST01Table())
      End Function

      ''' <summary>
      ''' The order of these adds sets the table's column order, and both constructors run this
      ''' before InitClass.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(REFPKEYMAINColumn)
        Columns.Add(IDXColumn)
        Columns.Add(BETRAGBISColumn)
        Columns.Add(PROZColumn)
      End Sub

      ''' <summary>
      ''' The type tests run top to bottom and the first match wins. For example, a STAFRowView
      ''' parent takes the second branch. A parent of any other type falls back to the base
      ''' implementation.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New STAFST01View(Me)
        ElseIf TypeOf parentRow Is STAFView.STAFRowView Then
          Return New STAFST01View(CType(parentRow, STAFView.STAFRowView), parentRelation)
        ElseIf TypeOf parentRow Is STAFView.STAFTable.STAFRow Then
          Return New STAFST01View(CType(parentRow, STAFView.STAFTable.STAFRow), parentRelation)
        ElseIf TypeOf parentRow Is STAFST01View.STAFST01RowView Then
          Return New STAFST01View(CType(parentRow, STAFST01View.STAFST01RowView), parentRelation)
        ElseIf TypeOf parentRow Is STAFST01View.STAFST01Table.STAFST01Row Then
          Return New STAFST01View(CType(parentRow, STAFST01View.STAFST01Table.STAFST01Row), parentRelation)
        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      ''' <summary>
      ''' Writes the row's identifier into the primary key column, so every row made by NewRow has a
      ''' key before any other value is set.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New STAFST01Table.STAFST01Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(STAFST01View.STAFST01Table.STAFST01Row)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Normal
        End Get
      End Property


      ''' <summary>
      ''' Each accessor below casts _container to STAFST01Table on every call, so it throws if the
      ''' row sits in a container of another type.
      ''' </summary>
      Public Class STAFST01Row
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As STAFST01View.STAFST01Table)
          MyBase.New(table)
        End Sub


        Public Property PKEY As String
          Get
            Return [Get](Of String)(CType(_container, STAFST01View.STAFST01Table).PKEYColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, STAFST01View.STAFST01Table).PKEYColumn, value)
          End Set
        End Property


        Public Property REFPKEY As String
          Get
            Return [Get](Of String)(CType(_container, STAFST01View.STAFST01Table).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, STAFST01View.STAFST01Table).REFPKEYColumn, value)
          End Set
        End Property


        Public Property REFPKEYMAIN As String
          Get
            Return [Get](Of String)(CType(_container, STAFST01View.STAFST01Table).REFPKEYMAINColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, STAFST01View.STAFST01Table).REFPKEYMAINColumn, value)
          End Set
        End Property


        Public Property IDX As Integer
          Get
            Return [Get](Of Integer)(CType(_container, STAFST01View.STAFST01Table).IDXColumn)
          End Get
          Set(value As Integer)
            [Set](Of Integer)(CType(_container, STAFST01View.STAFST01Table).IDXColumn, value)
          End Set
        End Property


        Public Property BETRAGBIS As Decimal
          Get
            Return [Get](Of Decimal)(CType(_container, STAFST01View.STAFST01Table).BETRAGBISColumn)
          End Get
          Set(value As Decimal)
            [Set](Of Decimal)(CType(_container, STAFST01View.STAFST01Table).BETRAGBISColumn, value)
          End Set
        End Property


        Public Property PROZ As Double
          Get
            Return [Get](Of Double)(CType(_container, STAFST01View.STAFST01Table).PROZColumn)
          End Get
          Set(value As Double)
            [Set](Of Double)(CType(_container, STAFST01View.STAFST01Table).PROZColumn, value)
          End Set
        End Property

      End Class

    End Class

    Partial Public Class STAFST01RowView
      Inherits ObroFen.Data.ModelRowView


      ''' <summary>
      ''' The display name drops the STAFST01_ prefix, so components that read DisplayName show the
      ''' plain column name.
      ''' </summary>
      <System.ComponentModel.DisplayName("BETRAGBIS")>
      Public Property STAFST01_BETRAGBIS() As Decimal
        Get
          ' Goes through the view's wrapping column rather than the table column, and the cast
          ' throws if _container is not a STAFST01View.
          Return [Get](Of Decimal)(CType(_container, STAFST01View).STAFST01_BETRAGBISColumn)
        End Get
        Set(value As Decimal)
          [Set](Of Decimal)(CType(_container, STAFST01View).STAFST01_BETRAGBISColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("PROZ")>
      Public Property STAFST01_PROZ() As Double
        Get
          Return [Get](Of Double)(CType(_container, STAFST01View).STAFST01_PROZColumn)
        End Get
        Set(value As Double)
          [Set](Of Double)(CType(_container, STAFST01View).STAFST01_PROZColumn, value)
        End Set
      End Property

    End Class

  End Class

End Namespace
