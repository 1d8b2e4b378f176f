' Defines a typed view over a sub-table whose rows hold a key, two user-data strings, two
' reference keys, an index, and a start and end time. The view exposes only the two time columns.
' The nested table builds its eight columns on construction and gives each new row a primary key
' equal to its row identifier. It also picks a view constructor from the runtime type of a parent
' row. The view finds the table by name, wraps its START_ZEIT and END_ZEIT columns, and hands out
' row views whose properties read and write through those wrappers.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Collections.Generic
Imports ObroFen.Classes

Namespace BaseTypes.P6.LKOS

Public Class LKOSST01ST01View
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Class-Code"
    ''' <summary>
    ''' View-level wrapper around the table's START_ZEIT column; it is assigned in CreateColumns and
    ''' stays Nothing until that override has run, as does the END_ZEIT wrapper below.
    ''' </summary>
    Protected _LKOSST01ST01_START_ZEITColumn As ModelColumn(Of DateTime, DateTime)
    Protected _LKOSST01ST01_END_ZEITColumn As ModelColumn(Of DateTime, DateTime)

#Region "Constructors"
    ''' <summary>
    ''' Binds the view straight to a table with no parent row; every constructor passes the same
    ''' view name, so the variants differ only in how the parent is supplied.
    ''' </summary>
    Public Sub New(mt As LKOSST01ST01Table)
        MyBase.New("LKOSST01_LKOSST01ST01", mt)
    End Sub

    ''' <summary>
    ''' Parent-bound constructors; CreateView in the table chooses among them by the parent row's
    ''' runtime type and forwards the relation unchanged.
    ''' </summary>
    Public Sub New(parentRow As LKOSST01View.LKOSST01RowView, relation As ModelRelation)
        MyBase.New("LKOSST01_LKOSST01ST01", parentRow, relation)
    End Sub

    Public Sub New(parentRow As LKOSST01View.LKOSST01Table.LKOSST01Row, relation As ModelRelation)
        MyBase.New("LKOSST01_LKOSST01ST01", parentRow, relation)
    End Sub

    ''' <summary>
    ''' A row of this same view or table may also be the parent, so views of this kind can hang
    ''' under their own rows.
    ''' </summary>
    Public Sub New(parentRow As LKOSST01ST01RowView, relation As ModelRelation)
        MyBase.New("LKOSST01_LKOSST01ST01", parentRow, relation)
    End Sub

    Public Sub New(parentRow As LKOSST01ST01Table.LKOSST01ST01Row, relation As ModelRelation)
        MyBase.New("LKOSST01_LKOSST01ST01", parentRow, relation)
    End Sub
#End Region

    Protected Overrides Sub CreateColumns()
        ' The lookup key is the same string the table passes to its base constructor, so the two
        ' must stay identical or this cast has nothing to find.
        Dim mt = DirectCast(_tables.Value("LKOSST01ST01"), LKOSST01ST01Table)
        ' Each wrapper gets a prefixed view name plus the table column it maps onto, and only
        ' after Columns.Add is it part of the view.
        _LKOSST01ST01_START_ZEITColumn = New ModelColumn(Of DateTime, DateTime)("LKOSST01ST01_START_ZEIT", mt.START_ZEITColumn)
        Columns.Add(_LKOSST01ST01_START_ZEITColumn)
        _LKOSST01ST01_END_ZEITColumn = New ModelColumn(Of DateTime, DateTime)("LKOSST01ST01_END_ZEIT", mt.END_ZEITColumn)
        Columns.Add(_LKOSST01ST01_END_ZEITColumn)
    End Sub

    Public ReadOnly Property LKOSST01ST01_START_ZEITColumn As ModelColumn(Of DateTime, DateTime)
        Get
            Return _LKOSST01ST01_START_ZEITColumn
        End Get
    End Property

    Public ReadOnly Property LKOSST01ST01_END_ZEITColumn As ModelColumn(Of DateTime, DateTime)
        Get
            Return _LKOSST01ST01_END_ZEITColumn
        End Get
    End Property

    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        ' Wraps an inner row in the typed row view; DirectCast throws InvalidCastException if the
        ' inner row is not an LKOSST01ST01Row.
        Return New LKOSST01ST01RowView(Me, DirectCast(innerRow, LKOSST01ST01Table.LKOSST01ST01Row))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(LKOSST01ST01RowView)
        End Get
    End Property
#End Region

#Region "Table"
    Public Class LKOSST01ST01Table
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' The only column flagged as primary key; the other fields are plain data columns.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
        Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
        ''' <summary>
        ''' IDX is the one column given an explicit default of 0, while every other column passes
        ''' Nothing.
        ''' </summary>
        Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly START_ZEITColumn As ModelColumn(Of DateTime) = New ModelColumn(Of DateTime)("START_ZEIT", Nothing)
        Public ReadOnly END_ZEITColumn As ModelColumn(Of DateTime) = New ModelColumn(Of DateTime)("END_ZEIT", Nothing)


#Region "Con/Destructors"
        ''' <summary>
        ''' Parameterless form used by Clone, so a clone has no parent table; columns are registered
        ''' before InitClass runs.
        ''' </summary>
        Protected Sub New()
            MyBase.New("LKOSST01ST01")
            AddColumns()
            InitClass()
        End Sub

        Public Sub New(parentTable As LKOSST01View.LKOSST01Table)
            MyBase.New("LKOSST01ST01", parentTable)
            AddColumns()
            InitClass()
        End Sub
#End Region

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' InitClone receives a fresh, parent-less instance of this same table type to fill.
            Return InitClone(New LKOSST01ST01Table)
        End Function

        ''' <summary>
        ''' Registers the very field instances that the typed row properties read, so the column
        ''' list and the fields refer to the same objects.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(USERDATZUIDBERColumn)
            Columns.Add(USERDATAENIDBERColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(REFPKEYMAINColumn)
            Columns.Add(IDXColumn)
            Columns.Add(START_ZEITColumn)
            Columns.Add(END_ZEITColumn)
        End Sub

#Region "New Data-Row"
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
            ' With no parent row the view covers the table itself and the relation argument is
            ' ignored.
            If parentRow Is Nothing Then
                Return New LKOSST01ST01View(Me)
            End If

            ' The checks go from the outer table's row view and row to this table's own row view
            ' and row; the first matching type decides which constructor receives the cast parent.
            If TypeOf parentRow Is LKOSST01View.LKOSST01RowView Then
                Return New LKOSST01ST01View(DirectCast(parentRow, LKOSST01View.LKOSST01RowView), parentRelation)
            End If

            If TypeOf parentRow Is LKOSST01View.LKOSST01Table.LKOSST01Row Then
                Return New LKOSST01ST01View(DirectCast(parentRow, LKOSST01View.LKOSST01Table.LKOSST01Row), parentRelation)
            End If

            If TypeOf parentRow Is LKOSST01ST01RowView Then
                Return New LKOSST01ST01View(DirectCast(parentRow, LKOSST01ST01RowView), parentRelation)
            End If

            If TypeOf parentRow Is LKOSST01ST01Table.LKOSST01ST01Row Then
                Return New LKOSST01ST01View(DirectCast(parentRow, LKOSST01ST01Table.LKOSST01ST01Row), parentRelation)
            End If

            ' Any other parent type falls back to the base implementation.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' The primary-key column receives the row's own identifier, so a new row already has a
            ' key when it is returned.
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            ' Every row from NewRow passes through InitRow before the caller sees it.
            Return InitRow(New LKOSST01ST01Row(Me))
        End Function
#End Region

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(LKOSST01ST01Row)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                ' Marks this table as a sub-table beneath LKOSST01, the parent type its public
                ' constructor accepts.
                Return PatConstants.enumTableKind.SubTable
            End Get
        End Property

        Public Class LKOSST01ST01Row
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As LKOSST01ST01Table)
                MyBase.New(table)
            End Sub
            ''' <summary>
            ''' Each property casts the container back to this table to reach its column field; a
            ''' row held by any other container type fails the cast.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return [Get](DirectCast(_container, LKOSST01ST01Table).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, LKOSST01ST01Table).PKEYColumn, value)
                End Set
            End Property
            Public Property USERDATZUIDBER As String
                Get
                    Return [Get](DirectCast(_container, LKOSST01ST01Table).USERDATZUIDBERColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, LKOSST01ST01Table).USERDATZUIDBERColumn, value)
                End Set
            End Property
            Public Property USERDATAENIDBER As String
                Get
                    Return [Get](DirectCast(_container, LKOSST01ST01Table).USERDATAENIDBERColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, LKOSST01ST01Table).USERDATAENIDBERColumn, value)
                End Set
            End Property
            Public Property REFPKEY As String
                Get
                    Return [Get](DirectCast(_container, LKOSST01ST01Table).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, LKOSST01ST01Table).REFPKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEYMAIN As String
                Get
                    Return [Get](DirectCast(_container, LKOSST01ST01Table).REFPKEYMAINColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, LKOSST01ST01Table).REFPKEYMAINColumn, value)
                End Set
            End Property
            Public Property IDX As Integer
                Get
                    Return [Get](DirectCast(_container, LKOSST01ST01Table).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](DirectCast(_container, LKOSST01ST01Table).IDXColumn, value)
                End Set
            End Property
            Public Property START_ZEIT As DateTime
                Get
                    Return [Get](DirectCast(_container, LKOSST01ST01Table).START_ZEITColumn)
                End Get
                Set(value As DateTime)
                    [Set](DirectCast(_container, LKOSST01ST01Table).START_ZEITColumn, value)
                End Set
            End Property
            Public Property END_ZEIT As DateTime
                Get
                    Return [Get](DirectCast(_container, LKOSST01ST01Table).END_ZEITColumn)
                End Get
                Set(value As DateTime)
                    [Set](DirectCast(_container, LKOSST01ST01Table).END_ZEITColumn, value)
                End Set
            End Property

        End Class
    End Class
#End Region

#Region "Row"
    Partial Public Class LKOSST01ST01RowView
        Inherits ObroFen.Data.ModelRowView

        ''' <summary>
        ''' DisplayName from System.ComponentModel shows the short field name in place of the
        ''' prefixed property name to anything that reads component metadata.
        ''' </summary>
        <DisplayName("START_ZEIT")>
        Public Property LKOSST01ST01_START_ZEIT As DateTime
            Get
                ' Reads through the view's wrapper column rather than the table column, so the
                ' value passes through whatever mapping the wrapper applies.
                Return [Get](DirectCast(_container, LKOSST01ST01View).LKOSST01ST01_START_ZEITColumn)
            End Get
            Set(value As DateTime)
                [Set](DirectCast(_container, LKOSST01ST01View).LKOSST01ST01_START_ZEITColumn, value)
            End Set
        End Property

        <DisplayName("END_ZEIT")>
        Public Property LKOSST01ST01_END_ZEIT As DateTime
            Get
                Return [Get](DirectCast(_container, LKOSST01ST01View).LKOSST01ST01_END_ZEITColumn)
            End Get
            Set(value As DateTime)
                [Set](DirectCast(_container, LKOSST01ST01View).LKOSST01ST01_END_ZEITColumn, value)
            End Set
        End Property

    End Class
#End Region

End Class

End Namespace
