' Defines a view that exposes two columns, WICHTGJ and WICHTVALUE, of a six-column child table,
' together with that table and its typed row. The table registers its columns on construction,
' stamps each new row's primary key from the row identifier, and builds a view by choosing a view
' constructor from the runtime type of the parent row. When the view builds its columns it looks
' up the table under the name "AKTEST19ST01" and wraps two of its columns. It wraps each inner
' table row in a row view whose properties read and write through those wrapper columns.
Namespace BaseTypes.P6.AKTE


  Partial Public Class AKTEST19ST01View
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' These wrappers stay Nothing until CreateColumns assigns them, so the column properties and
    ''' the row view accessors depend on that method having run.
    ''' </summary>
    Protected _AKTEST19ST01_WICHTGJColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
    Protected _AKTEST19ST01_WICHTVALUEColumn As ObroFen.Data.Generic.ModelColumn(Of Decimal, Decimal)

    ' Column Constructors æ

    Public Sub New(mt As AKTEST19ST01Table)
      ' Every constructor passes the same view name; this one binds straight to a table and has no
      ' parent row or relation.
      MyBase.New("AKTEST19_AKTEST19ST01", mt)
    End Sub

    ''' <summary>
    ''' The parent can be a row of AKTEST19, as a row view or as a raw table row, and the relation
    ''' given links it to this table.
    ''' </summary>
    Public Sub New(parentRow As AKTEST19View.AKTEST19RowView, relation As ObroFen.Data.ModelRelation)
      MyBase.New("AKTEST19_AKTEST19ST01", parentRow, relation)
    End Sub

    Public Sub New(parentRow As AKTEST19View.AKTEST19Table.AKTEST19Row, relation As ObroFen.Data.ModelRelation)
      MyBase.New("AKTEST19_AKTEST19ST01", parentRow, relation)
    End Sub

    ''' <summary>
    ''' These two overloads accept rows of this same type as the parent, so a relation from the
    ''' table back onto itself can also produce a view.
    ''' </summary>
    Public Sub New(parentRow As AKTEST19ST01View.AKTEST19ST01RowView, relation As ObroFen.Data.ModelRelation)
      MyBase.New("AKTEST19_AKTEST19ST01", parentRow, relation)
    End Sub

    Public Sub New(parentRow As AKTEST19ST01View.AKTEST19ST01Table.AKTEST19ST01Row, relation As ObroFen.Data.ModelRelation)
      MyBase.New("AKTEST19_AKTEST19ST01", parentRow, relation)
    End Sub


    ' WICHTGJ
    Public ReadOnly Property AKTEST19ST01_WICHTGJColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
      Get
        Return _AKTEST19ST01_WICHTGJColumn
      End Get
    End Property

    ' WICHTVALUE
    Public ReadOnly Property AKTEST19ST01_WICHTVALUEColumn As ObroFen.Data.Generic.ModelColumn(Of Decimal, Decimal)
      Get
        Return _AKTEST19ST01_WICHTVALUEColumn
      End Get
    End Property

    ' Column Constructors œ

    Protected Overrides Sub CreateColumns()
      ' The cast throws InvalidCastException if the table stored under this name is not an
      ' AKTEST19ST01Table.
      Dim t = CType(_tables("AKTEST19ST01"), AKTEST19ST01Table)

      ' Define columnRefs

      ' WICHTGJ
      _AKTEST19ST01_WICHTGJColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("AKTEST19ST01_WICHTGJ", t.WICHTGJColumn)
      Columns.Add(_AKTEST19ST01_WICHTGJColumn)
      ' WICHTVALUE
      _AKTEST19ST01_WICHTVALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of Decimal, Decimal)("AKTEST19ST01_WICHTVALUE", t.WICHTVALUEColumn)
      Columns.Add(_AKTEST19ST01_WICHTVALUEColumn)

    End Sub

    Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      ' The inner row must be an AKTEST19ST01Row, or the cast throws; the resulting row view is
      ' tied to this view as its container.
      Return New AKTEST19ST01RowView(Me, CType(innerRow, AKTEST19ST01Table.AKTEST19ST01Row))
    End Function

    Public Overrides ReadOnly Property RowType As Type
      Get
        ' Kept in step with NewRow, which produces this exact type.
        Return GetType(AKTEST19ST01RowView)
      End Get
    End Property

    Public Class AKTEST19ST01Table
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' PKEY is the only column marked IsPKey; InitRow fills the primary key column from the row
      ''' identifier.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
      Public ReadOnly REFPKEYMAINColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN")
      Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
      Public ReadOnly WICHTGJColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("WICHTGJ")
      Public ReadOnly WICHTVALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of Decimal)("WICHTVALUE")

      ''' <summary>
      ''' This constructor creates a table with no parent table and is what Clone uses; in both
      ''' constructors the columns are added before InitClass runs.
      ''' </summary>
      Protected Sub New()
        MyBase.New("AKTEST19ST01")
        AddColumns()
        InitClass()
      End Sub

      Public Sub New(parentTable As AKTEST19View.AKTEST19Table)
        MyBase.New("AKTEST19ST01", parentTable)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable

        ' The copy starts with no parent table, and InitClone receives it to set up the clone.
        Return InitClone(New AKTEST19ST01View.AKTEST19ST01Table())
      End Function

      Protected Sub AddColumns()
        MyBase.Columns.Add(PKEYColumn)
        MyBase.Columns.Add(REFPKEYColumn)
        MyBase.Columns.Add(REFPKEYMAINColumn)
        MyBase.Columns.Add(IDXColumn)
        MyBase.Columns.Add(WICHTGJColumn)
        MyBase.Columns.Add(WICHTVALUEColumn)
      End Sub

      Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        ' The first matching branch wins. For example, a parentRow of type AKTEST19RowView reaches
        ' the constructor that takes a row view of AKTEST19, and a Nothing parent gives a view
        ' bound directly to this table.
        If parentRow Is Nothing Then
          Return New AKTEST19ST01View(Me)
        ElseIf TypeOf parentRow Is AKTEST19View.AKTEST19RowView Then
          Return New AKTEST19ST01View(CType(parentRow, AKTEST19View.AKTEST19RowView), parentRelation)
        ElseIf TypeOf parentRow Is AKTEST19View.AKTEST19Table.AKTEST19Row Then
          Return New AKTEST19ST01View(CType(parentRow, AKTEST19View.AKTEST19Table.AKTEST19Row), parentRelation)
        ElseIf TypeOf parentRow Is AKTEST19ST01View.AKTEST19ST01RowView Then
          Return New AKTEST19ST01View(CType(parentRow, AKTEST19ST01View.AKTEST19ST01RowView), parentRelation)
        ElseIf TypeOf parentRow Is AKTEST19ST01View.AKTEST19ST01Table.AKTEST19ST01Row Then
          Return New AKTEST19ST01View(CType(parentRow, AKTEST19ST01View.AKTEST19ST01Table.AKTEST19ST01Row), parentRelation)
        End If
        ' Any other parent row type is handed to the base implementation.
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Every row built through NewRow passes here, so its primary key holds its row identifier
        ' right from creation.
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        ' Creating a row always goes through InitRow, which returns the same row after setting its
        ' key.
        Return InitRow(New AKTEST19ST01Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(AKTEST19ST01Row)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Item2
        End Get
      End Property

      Public Class AKTEST19ST01Row
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As AKTEST19ST01Table)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            ' Each accessor casts the container to AKTEST19ST01Table and uses that table's column
            ' field as the key for reading or writing the value.
            Return Me.Get(CType(_container, AKTEST19ST01Table).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, AKTEST19ST01Table).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.Get(CType(_container, AKTEST19ST01Table).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, AKTEST19ST01Table).REFPKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEYMAIN As String
          Get
            Return Me.Get(CType(_container, AKTEST19ST01Table).REFPKEYMAINColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, AKTEST19ST01Table).REFPKEYMAINColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return Me.Get(CType(_container, AKTEST19ST01Table).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(CType(_container, AKTEST19ST01Table).IDXColumn, value)
          End Set
        End Property

        Public Property WICHTGJ As Integer
          Get
            Return Me.Get(CType(_container, AKTEST19ST01Table).WICHTGJColumn)
          End Get
          Set(value As Integer)
            Me.Set(CType(_container, AKTEST19ST01Table).WICHTGJColumn, value)
          End Set
        End Property

        Public Property WICHTVALUE As Decimal
          Get
            Return Me.Get(CType(_container, AKTEST19ST01Table).WICHTVALUEColumn)
          End Get
          Set(value As Decimal)
            Me.Set(CType(_container, AKTEST19ST01Table).WICHTVALUEColumn, value)
          End Set
        End Property


      End Class

    End Class

    Partial Public Class AKTEST19ST01RowView
      Inherits ObroFen.Data.ModelRowView

      ' WICHTGJ
      <ComponentModel.DisplayName("WICHTGJ")>
      Public Property AKTEST19ST01_WICHTGJ As Integer
        Get
          ' Row view accessors go through the view's wrapper columns rather than the table's
          ' columns; the DisplayName attribute shows the plain column name in place of the
          ' prefixed property name.
          Return MyBase.Get(CType(_container, AKTEST19ST01View).AKTEST19ST01_WICHTGJColumn)
        End Get
        Set(value As Integer)
          MyBase.Set(CType(_container, AKTEST19ST01View).AKTEST19ST01_WICHTGJColumn, value)
        End Set
      End Property
      ' WICHTVALUE
      <ComponentModel.DisplayName("WICHTVALUE")>
      Public Property AKTEST19ST01_WICHTVALUE As Decimal
        Get
          ' Reads and writes a Decimal through the WICHTVALUE wrapper, which needs the container
          ' to be an AKTEST19ST01View whose CreateColumns has already run.
          Return MyBase.Get(CType(_container, AKTEST19ST01View).AKTEST19ST01_WICHTVALUEColumn)
        End Get
        Set(value As Decimal)
          MyBase.Set(CType(_container, AKTEST19ST01View).AKTEST19ST01_WICHTVALUEColumn, value)
        End Set
      End Property

    End Class

  End Class

End Namespace
