' Defines a view over a detail table of BAHW data: the nested table holds six columns (a primary
' key, two reference keys, an integer index, ID and VALUE), and the view exposes only ID and VALUE
' as its own string columns. These view columns are bound to the table's columns. The table's
' CreateView picks a view constructor by the parent row's type. The view builds its columns in
' CreateColumns by looking the table up by name, and NewRow wraps each table row in a
' BAHWST01RowView. New table rows get their primary key from InitRow. The row view's properties
' read the column fields that CreateColumns sets, so those fields are Nothing until it has run.
Option Explicit On
Option Strict On
Imports System
Imports System.Collections
Imports System.ComponentModel

Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Collections.Generic

Imports PO7DataClassLibrary.BaseTypes.P6.BAHW.BAHWST01View.BAHWST01Table
Imports PatConstants

Namespace BaseTypes.P6.BAHW

#Region "BAHWST01 View"
  Public Class BAHWST01View
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Columns"
    ''' <summary>
    ''' Assigned only in CreateColumns and read back through the public column properties and the
    ''' row view's accessors.
    ''' </summary>
    Protected _BAHWST01_IDColumn As ModelColumn(Of String, String)
    Protected _BAHWST01_VALUEColumn As ModelColumn(Of String, String)
#End Region

    ''' <summary>
    ''' Top-level view directly over a table; every constructor passes the same view name
    ''' "BAHW_BAHWST01" to the base.
    ''' </summary>
    Public Sub New(ByVal mt As BAHWST01Table)
      MyBase.New("BAHW_BAHWST01", mt)
    End Sub

    ''' <summary>
    ''' The four child-view overloads differ only in the parent row's static type, which lets
    ''' CreateView choose one through TypeOf checks; each forwards the relation unchanged.
    ''' </summary>
    Public Sub New(ByVal parentRow As BAHWView.BAHWRowView, ByVal relation As ModelRelation)
      MyBase.New("BAHW_BAHWST01", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BAHWView.BAHWTable.BAHWRow, ByVal relation As ModelRelation)
      MyBase.New("BAHW_BAHWST01", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BAHWST01View.BAHWST01RowView, ByVal relation As ModelRelation)
      MyBase.New("BAHW_BAHWST01", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BAHWST01View.BAHWST01Table.BAHWST01Row, ByVal relation As ModelRelation)
      MyBase.New("BAHW_BAHWST01", parentRow, relation)
    End Sub

#Region "Creating view columns"
    Protected Overrides Sub CreateColumns()
      ' Finds the table by the name "BAHWST01" in _tables; the CType throws if that entry is some
      ' other table type.
      Dim dataTable = CType(_tables.Value("BAHWST01"), BAHWST01Table)

      ' The view column "BAHWST01_ID" is bound to the table's ID column, and it is added before
      ' VALUE, which fixes the view's column order.
      _BAHWST01_IDColumn = New ModelColumn(Of String, String)("BAHWST01_ID", dataTable.IDColumn, Nothing, Nothing)
      Columns.Add(_BAHWST01_IDColumn)

      _BAHWST01_VALUEColumn = New ModelColumn(Of String, String)("BAHWST01_VALUE", dataTable.VALUEColumn, Nothing, Nothing)
      Columns.Add(_BAHWST01_VALUEColumn)

    End Sub

    Public ReadOnly Property BAHWST01_IDColumn As ModelColumn(Of String, String)
      Get
        ' The cast is to the field's own type, so this returns the field as stored, which is
        ' Nothing before CreateColumns.
        Return CType(_BAHWST01_IDColumn, ModelColumn(Of String, String))

      End Get

    End Property

    Public ReadOnly Property BAHWST01_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return CType(_BAHWST01_VALUEColumn, ModelColumn(Of String, String))

      End Get

    End Property
#End Region

#Region "New row overrides"
    ''' <summary>
    ''' Receives a row of the underlying table and casts it to BAHWST01Row, so a row from another
    ''' table type makes the CType throw.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New BAHWST01RowView(Me, CType(innerRow, BAHWST01Table.BAHWST01Row))
    End Function
#End Region

#Region "Public overrides"
    ''' <summary>
    ''' Reports the row-view type, matching what NewRow returns, not the table's BAHWST01Row.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(BAHWST01RowView)
      End Get
    End Property
#End Region

#Region "Table"
    Public Class BAHWST01Table
      Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"
      ''' <summary>
      ''' Only PKEY is flagged as the primary key; IDX defaults to 0, while the string columns
      ''' default to Nothing.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
#End Region

      ''' <summary>
      ''' Parentless constructor used by Clone; both constructors add the columns before InitClass,
      ''' so the columns already exist when InitClass runs.
      ''' </summary>
      Protected Sub New()
        MyBase.New("BAHWST01")
        AddColumns()
        InitClass()
      End Sub

      Public Sub New(ByVal parentTable As BAHWView.BAHWTable)
        MyBase.New("BAHWST01", parentTable)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' InitClone receives a fresh table built by the protected constructor, so the clone is
        ' created without a parent table.
        Return InitClone(New BAHWST01Table())
      End Function

      Protected Sub AddColumns()
        ' Add order sets the column positions: PKEY, REFPKEY, REFPKEYMAIN, IDX, ID, VALUE.
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(REFPKEYMAINColumn)
        Columns.Add(IDXColumn)
        Columns.Add(IDColumn)
        Columns.Add(VALUEColumn)
      End Sub

      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        Dim view As ObroFen.Data.ModelView
        ' With no parent row, a top-level view is built and parentRelation is ignored; for
        ' example, a BAHWRowView parent takes the second branch; any other parent type falls
        ' through to the base implementation.
        If parentRow Is Nothing Then
          view = New BAHWST01View(Me)
        ElseIf TypeOf parentRow Is BAHWView.BAHWRowView Then
          view = New BAHWST01View(CType(parentRow, BAHWView.BAHWRowView), parentRelation)
        ElseIf TypeOf parentRow Is BAHWView.BAHWTable.BAHWRow Then
          view = New BAHWST01View(CType(parentRow, BAHWView.BAHWTable.BAHWRow), parentRelation)
        ElseIf TypeOf parentRow Is BAHWST01View.BAHWST01RowView Then
          view = New BAHWST01View(CType(parentRow, BAHWST01View.BAHWST01RowView), parentRelation)
        ElseIf TypeOf parentRow Is BAHWST01View.BAHWST01Table.BAHWST01Row Then
          view = New BAHWST01View(CType(parentRow, BAHWST01View.BAHWST01Table.BAHWST01Row), parentRelation)
        Else
          view = MyBase.CreateView(parentRelation, parentRow)
        End If
        Return view
      End Function

#Region "New row overrides"
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Copies the row's RowIdentifier into the base's primary key column, so each row from
        ' NewRow starts with its key set; DirectCast requires that result is a ModelRowBase.
        result.Item(MyBase.PrimaryKeyColumn) = DirectCast(result, ModelRowBase).RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New BAHWST01Row(Me))
      End Function
#End Region

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(BAHWST01Row)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As enumTableKind
        Get
          ' Marks this table as a detail table rather than a main one.
          Return enumTableKind.Detail
        End Get
      End Property

      Public Class BAHWST01Row
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As BAHWST01Table)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            ' Each typed property casts _container to BAHWST01Table to reach the column field, so
            ' the cast throws for a row held by another table type.
            Return Me.[Get](Of String)(CType(_container, BAHWST01Table).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](Of String)(CType(_container, BAHWST01Table).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return Me.[Get](Of String)(CType(_container, BAHWST01Table).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](Of String)(CType(_container, BAHWST01Table).REFPKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEYMAIN() As String
          Get
            Return Me.[Get](Of String)(CType(_container, BAHWST01Table).REFPKEYMAINColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](Of String)(CType(_container, BAHWST01Table).REFPKEYMAINColumn, value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            ' IDX is the only column read and written as Integer; the others go through the String
            ' overloads.
            Return Me.[Get](Of Integer)(CType(_container, BAHWST01Table).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.[Set](Of Integer)(CType(_container, BAHWST01Table).IDXColumn, value)
          End Set
        End Property

        Public Property ID() As String
          Get
            Return Me.[Get](Of String)(CType(_container, BAHWST01Table).IDColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](Of String)(CType(_container, BAHWST01Table).IDColumn, value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return Me.[Get](Of String)(CType(_container, BAHWST01Table).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](Of String)(CType(_container, BAHWST01Table).VALUEColumn, value)
          End Set
        End Property
      End Class
    End Class
#End Region

#Region "Row view"
    Partial Public Class BAHWST01RowView
      Inherits ObroFen.Data.ModelRowView

      ''' <summary>
      ''' Shown with the label "ID"; the value passes through the view's ID column, which is bound
      ''' to the table's ID column.
      ''' </summary>
      <DisplayName("ID")> _
      Public Property BAHWST01_ID() As String
        Get
          Return Me.[Get](Of String)(CType(CType(_container, BAHWST01View).BAHWST01_IDColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.[Set](Of String)(CType(CType(_container, BAHWST01View).BAHWST01_IDColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' Shown under the label "BAHWST01_DESC" although it carries the VALUE column; the inner
      ''' CType recasts the view column to ModelColumn(Of String) for the Get and Set calls.
      ''' </summary>
      <DisplayName("BAHWST01_DESC")> _
      Public Property BAHWST01_VALUE() As String
        Get
          Return Me.[Get](Of String)(CType(CType(_container, BAHWST01View).BAHWST01_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.[Set](Of String)(CType(CType(_container, BAHWST01View).BAHWST01_VALUEColumn, ModelColumn(Of String)), value)
        End Set
      End Property
    End Class
#End Region

  End Class
#End Region

End Namespace
