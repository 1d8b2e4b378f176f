' Exposes a flat table of string properties to the data layer. Each row carries a key, two
' reference keys, an integer index, and a name, type and value triple. The table holds nine
' columns, and the view exposes only the value, type and name columns through its own prefixed
' columns. `CreateView` picks the view constructor from the runtime type of the parent row.
' `NewRow` wraps each table row in a typed row view whose properties read and write through those
' view columns.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized


Namespace BaseTypes.GS.TMPL

  ''' <summary>
  ''' The view is registered under the fixed name "TMPL_TMPLST01", which every constructor passes to
  ''' the base class.
  ''' </summary>
  Public Class TMPLST01View
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Builds a top-level view straight over a table, with no parent row or relation; `CreateView`
    ''' uses this when `parentRow` is `Nothing`.
    ''' </summary>
    Public Sub New(ByVal mt As TMPLST01Table)
      MyBase.New("TMPL_TMPLST01", mt)
    End Sub

    ''' <summary>
    ''' The four parent-row constructors differ only in the parent's static type, so each of the
    ''' four row types accepted by `CreateView` reaches the base with the same name and relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As TMPLView.TMPLRowView, ByVal relation As ModelRelation)
      MyBase.New("TMPL_TMPLST01", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As TMPLView.TMPLTable.TMPLRow, ByVal relation As ModelRelation)
      MyBase.New("TMPL_TMPLST01", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As TMPLST01RowView, ByVal relation As ModelRelation)
      MyBase.New("TMPL_TMPLST01", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As TMPLST01Table.TMPLST01Row, ByVal relation As ModelRelation)
      MyBase.New("TMPL_TMPLST01", parentRow, relation)
    End Sub

    #Region "Declarations"

    ''' <summary>
    ''' Holds the stored columns; its typed rows and the view's row wrappers both read values
    ''' through the column objects declared here.
    ''' </summary>
    Public Class TMPLST01Table
      Inherits ObroFen.Data.Specialized.ModelTable
      ''' <summary>
      ''' Of the nine columns, this is the only one flagged `IsPKey`, and `InitRow` fills the
      ''' primary key column before anything else touches a new row.
      ''' </summary>
      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, {}) With {.IsPKey = True}
      Public ReadOnly USERDATZUIDBERColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing, {})
      Public ReadOnly USERDATAENIDBERColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing, {})
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, {})
      Public ReadOnly REFPKEYMAINColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing, {})
      ''' <summary>
      ''' The index is the only non-string column, and it defaults to 0 where the string columns
      ''' default to `Nothing`.
      ''' </summary>
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer) = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, {})
      Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, {})
      Public ReadOnly PROPERTYTYPEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("PROPERTYTYPE", Nothing, {})
      Public ReadOnly PROPERTYNAMEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("PROPERTYNAME", Nothing, {})

      ''' <summary>
      ''' `Clone` uses this parameterless form, so a clone is built without a parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("TMPLST01")
        ' Both constructors run `AddColumns` and `InitClass` in the same order, so a clone ends
        ' with the same column set as a parent-linked table.
        Me.AddColumns()
        Me.InitClass()
      End Sub

      Public Sub New(ByVal parentTable As TMPLView.TMPLTable)
        MyBase.New("TMPLST01", parentTable)
        Me.AddColumns()
        Me.InitClass()
      End Sub

      ''' <summary>
      ''' A fresh table with the full column set is passed to `InitClone`, which fills it from this
      ''' instance.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New TMPLST01Table)
      End Function

      ''' <summary>
      ''' Each column field is added exactly once, so rows and view columns that refer to these
      ''' field instances find them in the collection.
      ''' </summary>
      Protected Sub AddColumns()
        Me.Columns.Add(Me.PKEYColumn)
        Me.Columns.Add(Me.USERDATZUIDBERColumn)
        Me.Columns.Add(Me.USERDATAENIDBERColumn)
        Me.Columns.Add(Me.REFPKEYColumn)
        Me.Columns.Add(Me.REFPKEYMAINColumn)
        Me.Columns.Add(Me.IDXColumn)
        Me.Columns.Add(Me.VALUEColumn)
        Me.Columns.Add(Me.PROPERTYTYPEColumn)
        Me.Columns.Add(Me.PROPERTYNAMEColumn)
      End Sub

      ''' <summary>
      ''' With a parent row, the four type tests choose the matching typed constructor; the two
      ''' `TMPLST01` cases let a view hang under a row of its own kind. A parent row of any other
      ''' type drops through to the base implementation.
      ''' </summary>
      Public Overrides Function [CreateView](ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        If (parentRow Is Nothing) Then
          Return New TMPLST01View(Me)
        Else
          If (TypeOf parentRow Is TMPLView.TMPLRowView) Then
            Return New TMPLST01View(CType((parentRow), TMPLView.TMPLRowView), parentRelation)
          ElseIf (TypeOf parentRow Is TMPLView.TMPLTable.TMPLRow) Then
            Return New TMPLST01View(CType((parentRow), TMPLView.TMPLTable.TMPLRow), parentRelation)
          ElseIf (TypeOf parentRow Is TMPLST01RowView) Then
            Return New TMPLST01View(CType((parentRow), TMPLST01RowView), parentRelation)
          ElseIf (TypeOf parentRow Is TMPLST01Table.TMPLST01Row) Then
            Return New TMPLST01View(CType((parentRow), TMPLST01Table.TMPLST01Row), parentRelation)
          End If
        End If

        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      ''' <summary>
      ''' The primary key is set from `RowIdentifier` before the base initialisation runs, so a row
      ''' from `NewRow` already has a key value when the base sees it.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier()
        Return MyBase.InitRow(result)
      End Function

      ''' <summary>
      ''' New rows always pass through `InitRow`, which gives each one its key at creation.
      ''' </summary>
      Public Overrides Function [NewRow]() As ModelRowBase
        Return Me.InitRow(New TMPLST01Row(Me))
      End Function

      ''' <summary>
      ''' Reports the typed row class that `NewRow` builds for this table.
      ''' </summary>
      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(TMPLST01Row)
        End Get
      End Property
      
      
      ''' <summary>
      ''' Every instance reports the same fixed table kind.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.TASTE_GUI_CONFIGURATOR_STATIC
        End Get
      End Property

      ''' <summary>
      ''' Each property casts `_container` to `TMPLST01Table` to reach its column, so a row held by
      ''' any other container type throws `InvalidCastException` on access.
      ''' </summary>
      Public Class TMPLST01Row
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As TMPLST01Table)
          MyBase.New(table)
        End Sub
        
        ''' <summary>
        ''' Reads and writes the key column that `InitRow` seeded from the row identifier.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return Me.Get(Of String)(CType(_container, TMPLST01Table).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, TMPLST01Table).PKEYColumn, value)
          End Set
        End Property
        
        Public Property USERDATZUIDBER As String
          Get
            Return Me.Get(Of String)(CType(_container, TMPLST01Table).USERDATZUIDBERColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, TMPLST01Table).USERDATZUIDBERColumn, value)
          End Set
        End Property
        
        Public Property USERDATAENIDBER As String
          Get
            Return Me.Get(Of String)(CType(_container, TMPLST01Table).USERDATAENIDBERColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, TMPLST01Table).USERDATAENIDBERColumn, value)
          End Set
        End Property
        
        Public Property REFPKEY As String
          Get
            Return Me.Get(Of String)(CType(_container, TMPLST01Table).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, TMPLST01Table).REFPKEYColumn, value)
          End Set
        End Property
        
        Public Property REFPKEYMAIN As String
          Get
            Return Me.Get(Of String)(CType(_container, TMPLST01Table).REFPKEYMAINColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, TMPLST01Table).REFPKEYMAINColumn, value)
          End Set
        End Property
        
        ''' <summary>
        ''' Reading this through the typed `Get` returns an `Integer`, so an unset index comes back
        ''' through the column's default of 0.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return Me.Get(Of Integer)(CType(_container, TMPLST01Table).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(CType(_container, TMPLST01Table).IDXColumn, value)
          End Set
        End Property
        
        Public Property VALUE As String
          Get
            Return Me.Get(Of String)(CType(_container, TMPLST01Table).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, TMPLST01Table).VALUEColumn, value)
          End Set
        End Property
        
        Public Property PROPERTYTYPE As String
          Get
            Return Me.Get(Of String)(CType(_container, TMPLST01Table).PROPERTYTYPEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, TMPLST01Table).PROPERTYTYPEColumn, value)
          End Set
        End Property
        
        Public Property PROPERTYNAME As String
          Get
            Return Me.Get(Of String)(CType(_container, TMPLST01Table).PROPERTYNAMEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, TMPLST01Table).PROPERTYNAMEColumn, value)
          End Set
        End Property
        
      End Class
      
    End Class

#End Region

#Region "Columns"

    ''' <summary>
    ''' These three fields stay `Nothing` until `CreateColumns` runs, and the public properties
    ''' below return them unchanged.
    ''' </summary>
    Protected _TMPLST01_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

    Protected _TMPLST01_PROPERTYTYPEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

    Protected _TMPLST01_PROPERTYNAMEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

#End Region

    ''' <summary>
    ''' Looks up the stored table under the key "TMPLST01" and builds one view column for each of
    ''' the value, type and name columns, each named with a "TMPLST01_" prefix. The other six table
    ''' columns get no view column. A missing or differently typed entry under that key makes the
    ''' cast fail.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      Dim table As TMPLST01Table = CType(Me._tables.Value("TMPLST01"), TMPLST01Table)
      ' Each view column wraps the matching table column object, so reads and writes through the
      ' view reach the table row's stored value.
      Me._TMPLST01_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("TMPLST01_VALUE", table.VALUEColumn, Nothing, Nothing, {})
      Me.Columns.Add(Me._TMPLST01_VALUEColumn)
      Me._TMPLST01_PROPERTYTYPEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("TMPLST01_PROPERTYTYPE", table.PROPERTYTYPEColumn, Nothing, Nothing, {})
      Me.Columns.Add(Me._TMPLST01_PROPERTYTYPEColumn)
      Me._TMPLST01_PROPERTYNAMEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("TMPLST01_PROPERTYNAME", table.PROPERTYNAMEColumn, Nothing, Nothing, {})
      Me.Columns.Add(Me._TMPLST01_PROPERTYNAMEColumn)
    End Sub

    ''' <summary>
    ''' Row views reach their data through this property, so it must be set by `CreateColumns`
    ''' before any row view property is used.
    ''' </summary>
    Public ReadOnly Property TMPLST01_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._TMPLST01_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property TMPLST01_PROPERTYTYPEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._TMPLST01_PROPERTYTYPEColumn
      End Get
    End Property

    Public ReadOnly Property TMPLST01_PROPERTYNAMEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._TMPLST01_PROPERTYNAMEColumn
      End Get
    End Property

#Region "Rows"

    Partial Public Class TMPLST01RowView
      Inherits ModelRowView

      ''' <summary>
      ''' Binding and grid tools that honour `DisplayName` label this property "TMPLST01_DESC"
      ''' rather than by its property name.
      ''' </summary>
      <System.ComponentModel.DisplayName("TMPLST01_DESC")>
      Public Property TMPLST01_VALUE() As String
        Get
          ' The container is cast to `TMPLST01View` to reach the view column, which in turn maps
          ' to the table's value column.
          Return Me.Get(Of String)(CType(_container, TMPLST01View).TMPLST01_VALUEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(_container, TMPLST01View).TMPLST01_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Labelled "PROPERTYTYPE" where `DisplayName` is honoured; it reads and writes the table's
      ''' type column through the view column.
      ''' </summary>
      <System.ComponentModel.DisplayName("PROPERTYTYPE")>
      Public Property TMPLST01_PROPERTYTYPE() As String
        Get
          Return Me.Get(Of String)(CType(_container, TMPLST01View).TMPLST01_PROPERTYTYPEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(_container, TMPLST01View).TMPLST01_PROPERTYTYPEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Labelled "PROPERTYNAME" where `DisplayName` is honoured; it reads and writes the table's
      ''' name column through the view column.
      ''' </summary>
      <System.ComponentModel.DisplayName("PROPERTYNAME")>
      Public Property TMPLST01_PROPERTYNAME() As String
        Get
          Return Me.Get(Of String)(CType(_container, TMPLST01View).TMPLST01_PROPERTYNAMEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(_container, TMPLST01View).TMPLST01_PROPERTYNAMEColumn, value)
        End Set
      End Property

    End Class

    ''' <summary>
    ''' Wraps a table row in the view's typed row; the inner row must be a `TMPLST01Row`, or the
    ''' cast throws.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New TMPLST01RowView(Me, CType((innerRow), TMPLST01Table.TMPLST01Row))
    End Function

    ''' <summary>
    ''' The view reports its row-view wrapper as its row type, while the nested table reports
    ''' `TMPLST01Row`.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(TMPLST01RowView)
      End Get
    End Property

#End Region

  End Class

End Namespace
