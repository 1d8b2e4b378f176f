' Holds the view over table NEROST02, which is nested under the NERO table, and the typed rows for
' both the table and the view. NEROST02Table defines ten stored columns. NEROST02View exposes four
' of them (SQLCMD, BEZEICHUNG, ISGSS, WASRUNNING) as view columns whose names carry the
' "NEROST02_" prefix. CreateView on the table picks the view constructor that matches the parent
' row's runtime type. NewRow wraps each inner table row in a NEROST02RowView. Both row classes
' reach their columns by casting _container, so a row only works inside its own table or view
' type.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.GS.NERO
  Partial Public Class NEROST02View
    Inherits ObroFen.Data.Specialized.ModelView

#Region " Constructors "

    ''' <summary>
    ''' Builds the view straight over a table with no parent row. The table's CreateView uses this
    ''' when parentRow is Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As NEROST02Table)
      MyBase.New("NERO_NEROST02", mt)
    End Sub

    ''' <summary>
    ''' The four parent-row overloads differ only in the parent's static type, and all pass the same
    ''' view name. They give CreateView a typed constructor for each parent kind it recognises.
    ''' </summary>
    Public Sub New(ByVal parentRow As NEROView.NERORowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("NERO_NEROST02", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As NEROView.NEROTable.NERORow, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("NERO_NEROST02", parentRow, relation)
    End Sub
    ''' <summary>
    ''' A NEROST02 row can itself be the parent, so a NEROST02 view can hang below another NEROST02
    ''' row.
    ''' </summary>
    Public Sub New(ByVal parentRow As NEROST02View.NEROST02RowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("NERO_NEROST02", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As NEROST02View.NEROST02Table.NEROST02Row, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("NERO_NEROST02", parentRow, relation)
    End Sub
#End Region


#Region " Columns "
    ''' <summary>
    ''' These fields stay Nothing until CreateColumns assigns them, so the matching properties below
    ''' return Nothing before that.
    ''' </summary>
    Protected _NEROST02_SQLCMDColumn As ModelColumn(Of String, String)
    Protected _NEROST02_BEZEICHUNGColumn As ModelColumn(Of String, String)
    Protected _NEROST02_ISGSSColumn As ModelColumn(Of Integer, Integer)
    Protected _NEROST02_WASRUNNINGColumn As ModelColumn(Of Integer, Integer)


    Protected Overrides Sub CreateColumns()

      ' The key "NEROST02" matches the name the table passes to its base constructor. If the
      ' lookup gives Nothing, the first mt.SQLCMDColumn access throws.
      Dim mt As NEROST02Table = CType(_tables("NEROST02"), NEROST02Table)

      ' Each view column ties a prefixed view name to the table column of the same suffix. The
      ' last argument is vbNullString for the two String columns and 0 for the two Integer
      ' columns. PKEY, the USERDAT columns, REFPKEY, REFPKEYMAIN and IDX are not surfaced by the
      ' view.
      _NEROST02_SQLCMDColumn = New ModelColumn(Of String, String)("NEROST02_SQLCMD", mt.SQLCMDColumn, Nothing, vbNullString)
      Me.Columns.Add(_NEROST02_SQLCMDColumn)
      _NEROST02_BEZEICHUNGColumn = New ModelColumn(Of String, String)("NEROST02_BEZEICHUNG", mt.BEZEICHUNGColumn, Nothing, vbNullString)
      Me.Columns.Add(_NEROST02_BEZEICHUNGColumn)
      _NEROST02_ISGSSColumn = New ModelColumn(Of Integer, Integer)("NEROST02_ISGSS", mt.ISGSSColumn, Nothing, 0)
      Me.Columns.Add(_NEROST02_ISGSSColumn)
      _NEROST02_WASRUNNINGColumn = New ModelColumn(Of Integer, Integer)("NEROST02_WASRUNNING", mt.WASRUNNINGColumn, Nothing, 0)
      Me.Columns.Add(_NEROST02_WASRUNNINGColumn)

    End Sub

    Public ReadOnly Property NEROST02_SQLCMDColumn() As ModelColumn(Of String, String)
      Get
        Return _NEROST02_SQLCMDColumn
      End Get
    End Property
    Public ReadOnly Property NEROST02_BEZEICHUNGColumn() As ModelColumn(Of String, String)
      Get
        Return _NEROST02_BEZEICHUNGColumn
      End Get
    End Property
    Public ReadOnly Property NEROST02_ISGSSColumn() As ModelColumn(Of Integer, Integer)
      Get
        Return _NEROST02_ISGSSColumn
      End Get
    End Property
    Public ReadOnly Property NEROST02_WASRUNNINGColumn() As ModelColumn(Of Integer, Integer)
      Get
        Return _NEROST02_WASRUNNINGColumn
      End Get
    End Property
#End Region

#Region " Row accessors "
    ''' <summary>
    ''' CType throws InvalidCastException if the inner row is not a NEROST02Row, so only rows of
    ''' this table can be wrapped.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New NEROST02RowView(Me, CType(innerRow, NEROST02Table.NEROST02Row))
    End Function

    ''' <summary>
    ''' Reports the row view class. The nested table's RowType reports NEROST02Row instead.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(NEROST02RowView)
      End Get
    End Property
#End Region

    ''' <summary>
    ''' Stores the ten columns, of which PKEY alone is flagged IsPKey.
    ''' </summary>
    Public Class NEROST02Table
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)
      Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly SQLCMDColumn As ModelColumn(Of String)
      Public ReadOnly BEZEICHUNGColumn As ModelColumn(Of String)
      Public ReadOnly ISGSSColumn As ModelColumn(Of Integer)
      Public ReadOnly WASRUNNINGColumn As ModelColumn(Of Integer)
      ''' <summary>
      ''' This parameterless constructor has no parent table and is used by Clone. Both constructors
      ''' must assign every column field before AddColumns; otherwise Nothing would be added in
      ''' place of a column.
      ''' </summary>
      Protected Sub New()
        MyBase.New("NEROST02")
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
        USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
        SQLCMDColumn = New ModelColumn(Of String)("SQLCMD", Nothing)
        BEZEICHUNGColumn = New ModelColumn(Of String)("BEZEICHUNG", Nothing)
        ISGSSColumn = New ModelColumn(Of Integer)("ISGSS", Nothing)
        WASRUNNINGColumn = New ModelColumn(Of Integer)("WASRUNNING", Nothing)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Same column setup as the protected constructor, but this table is attached to a parent
      ''' NERO table.
      ''' </summary>
      Public Sub New(ByVal parentTable As NEROView.NEROTable)
        MyBase.New("NEROST02", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
        USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
        SQLCMDColumn = New ModelColumn(Of String)("SQLCMD", Nothing)
        BEZEICHUNGColumn = New ModelColumn(Of String)("BEZEICHUNG", Nothing)
        ISGSSColumn = New ModelColumn(Of Integer)("ISGSS", Nothing)
        WASRUNNINGColumn = New ModelColumn(Of Integer)("WASRUNNING", Nothing)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Creates the empty copy through the protected constructor, so the clone starts without a
      ''' parent table before InitClone fills it.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New NEROST02Table)
      End Function

      ''' <summary>
      ''' The order of these calls fixes the order of the table's Columns collection, with PKEY
      ''' first and WASRUNNING last.
      ''' </summary>
      Protected Sub AddColumns()
        Me.Columns.Add(PKEYColumn)
        Me.Columns.Add(USERDATZUIDBERColumn)
        Me.Columns.Add(USERDATAENIDBERColumn)
        Me.Columns.Add(REFPKEYColumn)
        Me.Columns.Add(REFPKEYMAINColumn)
        Me.Columns.Add(IDXColumn)
        Me.Columns.Add(SQLCMDColumn)
        Me.Columns.Add(BEZEICHUNGColumn)
        Me.Columns.Add(ISGSSColumn)
        Me.Columns.Add(WASRUNNINGColumn)
      End Sub

      ''' <summary>
      ''' The type tests run top to bottom and the first match wins. Any parent row that is neither
      ''' NERO nor NEROST02 falls through to the base CreateView.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then Return New NEROST02View(Me)

        ' Check if there is a specialized subclass and instantiate the created view accordingly
        If TypeOf parentRow Is NEROView.NERORowView Then Return New NEROST02View(CType(parentRow, NEROView.NERORowView), parentRelation)
        If TypeOf parentRow Is NEROView.NEROTable.NERORow Then Return New NEROST02View(CType(parentRow, NEROView.NEROTable.NERORow), parentRelation)
        If TypeOf parentRow Is NEROST02View.NEROST02RowView Then Return New NEROST02View(CType(parentRow, NEROST02View.NEROST02RowView), parentRelation)
        If TypeOf parentRow Is NEROST02View.NEROST02Table.NEROST02Row Then Return New NEROST02View(CType(parentRow, NEROST02View.NEROST02Table.NEROST02Row), parentRelation)

        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      ''' <summary>
      ''' Seeds the primary key column with the row's RowIdentifier, so a row made through NewRow
      ''' starts with its own identifier as key rather than an empty one.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Rows built directly with New NEROST02Row skip InitRow and carry no seeded key.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New NEROST02Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(NEROST02Row)
        End Get
      End Property

      ''' <summary>
      ''' Always returns the constant tk_PERS, whatever the table's contents.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.tk_PERS
        End Get
      End Property

      ''' <summary>
      ''' Each property casts _container to NEROST02Table on every access. The row therefore throws
      ''' InvalidCastException if it is placed in another container type.
      ''' </summary>
      Public Class NEROST02Row
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As NEROST02Table)
          MyBase.New(table)
        End Sub
        Public Property PKEY() As String
          Get
            Return [Get](CType(_container, NEROST02Table).PKEYColumn)
          End Get
          Set(value As String)
            ' Assigning here replaces the identifier that InitRow placed in the key.
            [Set](CType(_container, NEROST02Table).PKEYColumn, value)
          End Set
        End Property
        Public Property USERDATZUIDBER() As String
          Get
            Return [Get](CType(_container, NEROST02Table).USERDATZUIDBERColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, NEROST02Table).USERDATZUIDBERColumn, value)
          End Set
        End Property
        Public Property USERDATAENIDBER() As String
          Get
            Return [Get](CType(_container, NEROST02Table).USERDATAENIDBERColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, NEROST02Table).USERDATAENIDBERColumn, value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            Return [Get](CType(_container, NEROST02Table).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, NEROST02Table).REFPKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEYMAIN() As String
          Get
            Return [Get](CType(_container, NEROST02Table).REFPKEYMAINColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, NEROST02Table).REFPKEYMAINColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' IDX is the only Integer column among the stored columns that the view does not expose.
        ''' </summary>
        Public Property IDX() As Integer
          Get
            Return [Get](CType(_container, NEROST02Table).IDXColumn)
          End Get
          Set(value As Integer)
            [Set](CType(_container, NEROST02Table).IDXColumn, value)
          End Set
        End Property
        Public Property SQLCMD() As String
          Get
            Return [Get](CType(_container, NEROST02Table).SQLCMDColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, NEROST02Table).SQLCMDColumn, value)
          End Set
        End Property
        Public Property BEZEICHUNG() As String
          Get
            Return [Get](CType(_container, NEROST02Table).BEZEICHUNGColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, NEROST02Table).BEZEICHUNGColumn, value)
          End Set
        End Property
        Public Property ISGSS() As Integer
          Get
            Return [Get](CType(_container, NEROST02Table).ISGSSColumn)
          End Get
          Set(value As Integer)
            [Set](CType(_container, NEROST02Table).ISGSSColumn, value)
          End Set
        End Property
        Public Property WASRUNNING() As Integer
          Get
            Return [Get](CType(_container, NEROST02Table).WASRUNNINGColumn)
          End Get
          Set(value As Integer)
            [Set](CType(_container, NEROST02Table).WASRUNNINGColumn, value)
          End Set
        End Property
      End Class
    End Class

    Partial Public Class NEROST02RowView
      Inherits ObroFen.Data.ModelRowView

      ''' <summary>
      ''' DisplayName shows the column name without the "NEROST02_" prefix to anything that reads
      ''' System.ComponentModel attributes, such as property grids.
      ''' </summary>
      <DisplayName("SQLCMD")>
      Public Property NEROST02_SQLCMD() As String
        Get
          ' The view row reads through the view's column rather than the table column, so the view
          ' column's mapping and last constructor argument apply here.
          Return [Get](Of String)(CType(_container, NEROST02View).NEROST02_SQLCMDColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, NEROST02View).NEROST02_SQLCMDColumn, value)
        End Set
      End Property

      <DisplayName("BEZEICHUNG")>
      Public Property NEROST02_BEZEICHUNG() As String
        Get
          Return [Get](Of String)(CType(_container, NEROST02View).NEROST02_BEZEICHUNGColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, NEROST02View).NEROST02_BEZEICHUNGColumn, value)
        End Set
      End Property

      <DisplayName("ISGSS")>
      Public Property NEROST02_ISGSS() As Integer
        Get
          ' Typed as Integer, so a missing value cannot come back as Nothing here.
          Return [Get](Of Integer)(CType(_container, NEROST02View).NEROST02_ISGSSColumn)
        End Get
        Set(value As Integer)
          [Set](Of Integer)(CType(_container, NEROST02View).NEROST02_ISGSSColumn, value)
        End Set
      End Property

      <DisplayName("WASRUNNING")>
      Public Property NEROST02_WASRUNNING() As Integer
        Get
          Return [Get](Of Integer)(CType(_container, NEROST02View).NEROST02_WASRUNNINGColumn)
        End Get
        Set(value As Integer)
          ' Writes go through the view column just as reads do. The view row therefore only works
          ' while its container is a NEROST02View.
          [Set](Of Integer)(CType(_container, NEROST02View).NEROST02_WASRUNNINGColumn, value)
        End Set
      End Property
    End Class
  End Class

End Namespace
