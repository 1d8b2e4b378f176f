' Provides a typed view over the FNBDST01 link table, exposing two of the table's eight stored
' columns, COREFUNC and BARITEMPAINTSTYLE, as view columns prefixed FNBDST01_. The nested
' FNBDST01Table defines all the columns and creates rows whose primary key is seeded from the row
' identifier. Its CreateView picks a view constructor by the runtime type of the parent row. The
' view's CreateColumns wraps the table's columns, and its NewRow wraps each inner table row in an
' FNBDST01RowView, whose properties read and write through those wrapped columns, so CreateColumns
' must have run before a row view is used.
Imports System.ComponentModel
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports PO7DataClassLibrary.BaseTypes.GS.FNCO
Imports PatConstants

Namespace BaseTypes.GS.FNBD

Partial Public Class FNBDST01View
  Inherits ObroFen.Data.Specialized.ModelView

#Region "Columns"

  ''' <summary>
  ''' Both fields stay Nothing until CreateColumns assigns them, and the public column properties
  ''' and the row view accessors all return or use these fields.
  ''' </summary>
  Protected _FNBDST01_COREFUNCColumn As ModelColumn(Of String, String)
  Protected _FNBDST01_BARITEMPAINTSTYLEColumn As ModelColumn(Of Integer, Integer)

#End Region 'Columns

#Region "Construction & Properties"

  ''' <summary>
  ''' Builds a top-level view straight over a table, with no parent row; every constructor passes
  ''' the same view name "FNBD_FNBDST01" to the base.
  ''' </summary>
  Public Sub New(mt As FNBDST01Table)
    MyBase.New("FNBD_FNBDST01", mt)
  End Sub

  ''' <summary>
  ''' The four parent-row constructors differ only in the parent's type. FNBDST01Table.CreateView
  ''' dispatches to them by the parent row's runtime type, and a parent of this view's own row type
  ''' is also accepted.
  ''' </summary>
  Public Sub New(parentRow As FNBDView.FNBDRowView, relation As ModelRelation)
    MyBase.New("FNBD_FNBDST01", parentRow, relation)
  End Sub

  Public Sub New(parentRow As FNBDView.FNBDTable.FNBDRow, relation As ModelRelation)
    MyBase.New("FNBD_FNBDST01", parentRow, relation)
  End Sub

  Public Sub New(parentRow As FNBDST01RowView, relation As ModelRelation)
    MyBase.New("FNBD_FNBDST01", parentRow, relation)
  End Sub

  Public Sub New(parentRow As FNBDST01Table.FNBDST01Row, relation As ModelRelation)
    MyBase.New("FNBD_FNBDST01", parentRow, relation)
  End Sub

  ''' <summary>
  ''' Calls the base first, then takes the table registered under the key "FNBDST01" from _tables
  ''' and builds one view column over each table column that is exposed.
  ''' </summary>
  Protected Overrides Sub CreateColumns()
    MyBase.CreateColumns()


    ' A direct reference of the columns to the table and generic tyoe enables IntelliSense
    Dim c As FNBDST01Table = _tables.Value("FNBDST01")

    ' Only COREFUNC and BARITEMPAINTSTYLE get view columns; PKEY, the two USERDAT columns, the REF
    ' keys and IDX stay reachable only through the table row.
    _FNBDST01_COREFUNCColumn = New ModelColumn(Of String, String)("FNBDST01_COREFUNC", c.COREFUNCColumn)
    Columns.Add(_FNBDST01_COREFUNCColumn)

    _FNBDST01_BARITEMPAINTSTYLEColumn = New ModelColumn(Of Integer, Integer)("FNBDST01_BARITEMPAINTSTYLE", c.BARITEMPAINTSTYLEColumn)
    Columns.Add(_FNBDST01_BARITEMPAINTSTYLEColumn)

  End Sub

  Public ReadOnly Property FNBDST01_COREFUNCColumn() As ModelColumn(Of String, String)
    Get
      Return _FNBDST01_COREFUNCColumn
    End Get
  End Property
  Public ReadOnly Property FNBDST01_BARITEMPAINTSTYLEColumn() As ModelColumn(Of Integer, Integer)
    Get
      Return _FNBDST01_BARITEMPAINTSTYLEColumn
    End Get
  End Property

#End Region 'Construction & Properties

  ''' <summary>
  ''' CType throws InvalidCastException if the inner row is not an FNBDST01Row, so this view works
  ''' only over rows of its own table type.
  ''' </summary>
  Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
    ' Own Row object (for strong typing)
    Return New FNBDST01RowView(Me, CType(innerRow, FNBDST01Table.FNBDST01Row))
  End Function

  Public Overrides ReadOnly Property RowType() As Type
    Get
      Return GetType(FNBDST01RowView)
    End Get
  End Property

#Region "Table"

  Partial Public Class FNBDST01Table
    Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"

    ''' <summary>
    ''' PKEY is the only column marked as a key; InitRow fills the key with the row identifier when
    ''' a row is created.
    ''' </summary>
    Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
    Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER")
    Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER")
    Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
    Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN")
    Public ReadOnly COREFUNCColumn As New ModelColumn(Of String)("COREFUNC")
    Public ReadOnly BARITEMPAINTSTYLEColumn As New ModelColumn(Of Integer)("BARITEMPAINTSTYLE")
    Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")

#End Region 'Columns

#Region "Construction & Properties"

    ''' <summary>
    ''' The parameterless constructor is the one Clone uses, giving a table with no parent; both
    ''' constructors add the columns before calling InitClass.
    ''' </summary>
    Protected Sub New()
      MyBase.New("FNBDST01")
      AddColumns()
      InitClass()
    End Sub

    Public Sub New(parentTable As FNBDView.FNBDTable)
      MyBase.New("FNBDST01", parentTable)
      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' Builds a fresh table with no parent and hands it to InitClone rather than copying columns
    ''' here.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New FNBDST01Table())
    End Function

    ''' <summary>
    ''' The order of the adds sets the table's column order: PKEY first and IDX last.
    ''' </summary>
    Protected Sub AddColumns()
      Columns.Add(PKEYColumn)
      Columns.Add(USERDATZUIDBERColumn)
      Columns.Add(USERDATAENIDBERColumn)
      Columns.Add(REFPKEYColumn)
      Columns.Add(REFPKEYMAINColumn)
      Columns.Add(COREFUNCColumn)
      Columns.Add(BARITEMPAINTSTYLEColumn)
      Columns.Add(IDXColumn)
    End Sub

    ''' <summary>
    ''' A null parent gives a top-level view. Otherwise the first type test that matches wins, so an
    ''' FNBDRowView is checked before an FNBDRow. A parent of any other type falls back to the base
    ''' implementation.
    ''' </summary>
    Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
      If parentRow Is Nothing Then
        Return New FNBDST01View(Me)
      ElseIf TypeOf parentRow Is FNBDView.FNBDRowView Then
        Return New FNBDST01View(CType(parentRow, FNBDView.FNBDRowView), parentRelation)
      ElseIf TypeOf parentRow Is FNBDView.FNBDTable.FNBDRow Then
        Return New FNBDST01View(CType(parentRow, FNBDView.FNBDTable.FNBDRow), parentRelation)
      ElseIf TypeOf parentRow Is FNBDST01View.FNBDST01RowView Then
        Return New FNBDST01View(CType(parentRow, FNBDST01View.FNBDST01RowView), parentRelation)
      ElseIf TypeOf parentRow Is FNBDST01Table.FNBDST01Row Then
        Return New FNBDST01View(CType(parentRow, FNBDST01Table.FNBDST01Row), parentRelation)
      Else
        Return MyBase.CreateView(parentRelation, parentRow)
      End If
    End Function

    ''' <summary>
    ''' Writes the row's own identifier into the primary key column, so a new row has a key before
    ''' any caller sets values.
    ''' </summary>
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    ''' <summary>
    ''' Every row created through this method passes through InitRow and so starts with its key
    ''' already set.
    ''' </summary>
    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New FNBDST01Row(Me))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(FNBDST01Row)
      End Get
    End Property

    Public Overrides ReadOnly Property TableKind() As enumTableKind
      Get
        Return enumTableKind.LinkTable
      End Get
    End Property

#End Region 'Construction & Properties

    Public Class FNBDST01Row
      Inherits ObroFen.Data.ModelRow

#Region "Construction & Properties"

      Public Sub New(table As FNBDST01Table)
        MyBase.New(table)
      End Sub

      ''' <summary>
      ''' Each row property casts the owning container to FNBDST01Table and goes through that
      ''' table's column field, so a row works only while it belongs to an FNBDST01Table.
      ''' </summary>
      Public Property PKEY() As String
        Get
          Return [Get](CType(_container, FNBDST01Table).PKEYColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, FNBDST01Table).PKEYColumn, value)
        End Set
      End Property

      Public Property USERDATZUIDBER() As String
        Get
          Return [Get](CType(_container, FNBDST01Table).USERDATZUIDBERColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, FNBDST01Table).USERDATZUIDBERColumn, value)
        End Set
      End Property

      Public Property USERDATAENIDBER() As String
        Get
          Return [Get](CType(_container, FNBDST01Table).USERDATAENIDBERColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, FNBDST01Table).USERDATAENIDBERColumn, value)
        End Set
      End Property

      Public Property REFPKEY() As String
        Get
          Return [Get](CType(_container, FNBDST01Table).REFPKEYColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, FNBDST01Table).REFPKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEYMAIN() As String
        Get
          Return [Get](CType(_container, FNBDST01Table).REFPKEYMAINColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, FNBDST01Table).REFPKEYMAINColumn, value)
        End Set
      End Property

      Public Property COREFUNC() As String
        Get
          Return [Get](CType(_container, FNBDST01Table).COREFUNCColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, FNBDST01Table).COREFUNCColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' BARITEMPAINTSTYLE and IDX are the table's only Integer columns; all the other columns hold
      ''' strings.
      ''' </summary>
      Public Property BARITEMPAINTSTYLE() As Integer
        Get
          Return [Get](CType(_container, FNBDST01Table).BARITEMPAINTSTYLEColumn)
        End Get
        Set(value As Integer)
          [Set](CType(_container, FNBDST01Table).BARITEMPAINTSTYLEColumn, value)
        End Set
      End Property

      Public Property IDX() As Integer
        Get
          Return [Get](CType(_container, FNBDST01Table).IDXColumn)
        End Get
        Set(value As Integer)
          [Set](CType(_container, FNBDST01Table).IDXColumn, value)
        End Set
      End Property

#End Region 'Construction & Properties

    End Class

  End Class

#End Region 'Table

#Region "RowView"

  Partial Public Class FNBDST01RowView
    Inherits ModelRowView

#Region "Properties"

    ''' <summary>
    ''' Row view properties cast the container to FNBDST01View and go through its wrapped columns,
    ''' not the table's. The DisplayName drops the FNBDST01_ prefix wherever the property name is
    ''' shown through System.ComponentModel.
    ''' </summary>
    <DisplayName("COREFUNC")>
    Public Property FNBDST01_COREFUNC() As String
      Get
        Return [Get](CType(_container, FNBDST01View).FNBDST01_COREFUNCColumn)
      End Get
      Set(value As String)
        [Set](CType(_container, FNBDST01View).FNBDST01_COREFUNCColumn, value)
      End Set
    End Property
    <DisplayName("BARITEMPAINTSTYLE")>
    Public Property FNBDST01_BARITEMPAINTSTYLE() As Integer
      Get
        Return [Get](CType(_container, FNBDST01View).FNBDST01_BARITEMPAINTSTYLEColumn)
      End Get
      Set(value As Integer)
        [Set](CType(_container, FNBDST01View).FNBDST01_BARITEMPAINTSTYLEColumn, value)
      End Set
    End Property

#End Region 'Properties

  End Class

#End Region 'RowView

End Class

End Namespace
