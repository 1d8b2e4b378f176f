' Describes one record type, its storage table and a view over it that exposes only the PTCLASS
' field. The nested table class declares seven typed columns. It creates rows whose primary key is
' set to the row's own identifier. When asked for a view, it picks the view constructor that
' matches the runtime type of the parent row. The view builds its single PTCLASS column from the
' table's PTCLASS column in CreateColumns, and it wraps each inner table row in a row view that
' reads and writes through that view column.
Imports PO7DataClassLibrary.PO.AKTE
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ppatConstants = PatConstants.PatConstants
Imports ColumnRefStr = PatConstants.clsConstPatDBColInfosDump.clsColInfosDump
Imports System.ComponentModel
Imports ObroFen.Core

Namespace BaseTypes.PO.AKTE
Partial Public Class AKTEST15ST01View
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Member Declarations"

    ''' <summary>
    ''' Stays Nothing until CreateColumns runs. The row view's AKTEST15ST01_PTCLASS property reads
    ''' it through the view, so that property can only work after columns are created.
    ''' </summary>
    Protected _AKTEST15ST01_PTCLASSColumn As ModelColumn(Of String, String)
#End Region

#Region "Constructors"

    ''' <summary>
    ''' Root view over a whole table, with no parent row. Every constructor passes the same view
    ''' name to the base class.
    ''' </summary>
    Public Sub New(mt As AKTEST15ST01Table)
        MyBase.New("AKTEST15_AKTEST15ST01", mt)
    End Sub

    ''' <summary>
    ''' Child view shown under a parent row view, following the given relation.
    ''' </summary>
    Public Sub New(parentRow As AKTEST15View.AKTEST15RowView, relation As ObroFen.Data.ModelRelation)
        MyBase.New("AKTEST15_AKTEST15ST01", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Same as the row-view overload, but for a plain parent table row rather than its view
    ''' wrapper.
    ''' </summary>
    Public Sub New(parentRow As AKTEST15View.AKTEST15Table.AKTEST15Row, relation As ObroFen.Data.ModelRelation)
        MyBase.New("AKTEST15_AKTEST15ST01", parentRow, relation)
    End Sub

    ''' <summary>
    ''' The parent can be a row of this same record type, so these views can nest inside themselves.
    ''' </summary>
    Public Sub New(parentRow As AKTEST15ST01RowView, relation As ObroFen.Data.ModelRelation)
        MyBase.New("AKTEST15_AKTEST15ST01", parentRow, relation)
    End Sub
    Public Sub New(parentRow As AKTEST15ST01Table.AKTEST15ST01Row, relation As ObroFen.Data.ModelRelation)
        MyBase.New("AKTEST15_AKTEST15ST01", parentRow, relation)
    End Sub

#End Region

#Region "ModelView Creation Overrides"

    ''' <summary>
    ''' The key "AKTEST15ST01" matches the name the table passes to its base constructor. The CType
    ''' throws if the entry under that key is not an AKTEST15ST01Table.
    ''' </summary>
    Protected Overrides Sub CreateColumns()

        Dim tbl = CType(_tables.Value("AKTEST15ST01"), AKTEST15ST01Table)

        ' The view column gets its own prefixed name, but it is built from the table's PTCLASS
        ' column, so the two refer to the same field.
        _AKTEST15ST01_PTCLASSColumn = New ModelColumn(Of String, String)("AKTEST15ST01_PTCLASS", tbl.PTCLASSColumn)
        Columns.Add(_AKTEST15ST01_PTCLASSColumn)

    End Sub

    Public ReadOnly Property AKTEST15ST01_PTCLASSColumn() As ModelColumn(Of String, String)
        Get
            Return Me._AKTEST15ST01_PTCLASSColumn
        End Get
    End Property

#End Region

#Region "Public Properties"
#End Region

#Region "ModelView Implementation"

    ''' <summary>
    ''' Each inner row is wrapped in a typed row view. The cast throws if the base class supplies a
    ''' row of any other table type.
    ''' </summary>
    Protected Overrides Function [NewRow](innerRow As ModelRowBase) As ModelRowBase

        Return New AKTEST15ST01RowView(Me, CType(innerRow, AKTEST15ST01Table.AKTEST15ST01Row))

    End Function

    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(AKTEST15ST01RowView)
        End Get
    End Property

#End Region

#Region "Table"

    Public Class AKTEST15ST01Table
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' PKEY is the only column flagged as the primary key. InitRow fills it for every new row.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
        Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
        ''' <summary>
        ''' IDX is the only column with a non-Nothing default. A new row's IDX starts at 0, while
        ''' the string columns start at Nothing.
        ''' </summary>
        Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly PTCLASSColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PTCLASS", Nothing)

        ''' <summary>
        ''' Protected and parentless, so Clone can build an empty copy. Columns must be added before
        ''' InitClass runs.
        ''' </summary>
        Protected Sub New()
            MyBase.New("AKTEST15ST01")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Attaches this sub-table beneath the parent table.
        ''' </summary>
        Public Sub New(parentTable As AKTEST15View.AKTEST15Table)
            MyBase.New("AKTEST15ST01", parentTable)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The copy is always built with the parentless constructor. InitClone then fills in the
        ''' rest from this instance.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New AKTEST15ST01Table())
        End Function

        ''' <summary>
        ''' The order of the calls here sets the column order inside the table.
        ''' </summary>
        Protected Sub AddColumns()
            MyBase.Columns.Add(PKEYColumn)
            MyBase.Columns.Add(USERDATZUIDBERColumn)
            MyBase.Columns.Add(USERDATAENIDBERColumn)
            MyBase.Columns.Add(REFPKEYColumn)
            MyBase.Columns.Add(REFPKEYMAINColumn)
            MyBase.Columns.Add(IDXColumn)
            MyBase.Columns.Add(PTCLASSColumn)
        End Sub

        ''' <summary>
        ''' Picks a view constructor by the runtime type of parentRow, testing the types in the
        ''' order listed. With a Nothing parent, the result is a root view. Any other parent type
        ''' falls through to the base implementation.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
            Dim view As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                view = New AKTEST15ST01View(Me)
            ElseIf TypeOf parentRow Is AKTEST15View.AKTEST15RowView Then
                view = New AKTEST15ST01View(CType(parentRow, AKTEST15View.AKTEST15RowView), parentRelation)
            ElseIf TypeOf parentRow Is AKTEST15View.AKTEST15Table.AKTEST15Row Then
                view = New AKTEST15ST01View(CType(parentRow, AKTEST15View.AKTEST15Table.AKTEST15Row), parentRelation)
            ElseIf TypeOf parentRow Is AKTEST15ST01RowView Then
                view = New AKTEST15ST01View(CType(parentRow, AKTEST15ST01RowView), parentRelation)
            ElseIf TypeOf parentRow Is AKTEST15ST01Row Then
                view = New AKTEST15ST01View(CType(parentRow, AKTEST15ST01Row), parentRelation)
            Else
                view = MyBase.CreateView(parentRelation, parentRow)
            End If
            Return view
        End Function

        ''' <summary>
        ''' Writes the row's RowIdentifier into the primary key column, so a fresh row already has a
        ''' key before the caller sets any field. For example, NewRow builds the row, this method
        ''' copies its identifier into PKEY, and the row comes back with PKEY equal to that
        ''' identifier.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(MyBase.PrimaryKeyColumn) = CType(result, ModelRowBase).RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New AKTEST15ST01Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(AKTEST15ST01Row)
            End Get
        End Property

        ''' <summary>
        ''' Marks this table as a sub-table rather than a main table, based on the enum value it
        ''' returns.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.SubTable
            End Get
        End Property

        ''' <summary>
        ''' Every accessor casts _container to AKTEST15ST01Table on each call. Using these
        ''' properties on a row owned by a different container type throws.
        ''' </summary>
        Public Class AKTEST15ST01Row
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As AKTEST15ST01Table)
                MyBase.New(table)
            End Sub

            Public Property PKEY() As String
                Get
                    Return Me.[Get](Of String)(CType(_container, AKTEST15ST01Table).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, AKTEST15ST01Table).PKEYColumn, value)
                End Set
            End Property

            Public Property USERDATZUIDBER() As String
                Get
                    Return Me.[Get](Of String)(CType(_container, AKTEST15ST01Table).USERDATZUIDBERColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, AKTEST15ST01Table).USERDATZUIDBERColumn, value)
                End Set
            End Property

            Public Property USERDATAENIDBER() As String
                Get
                    Return Me.[Get](Of String)(CType(_container, AKTEST15ST01Table).USERDATAENIDBERColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, AKTEST15ST01Table).USERDATAENIDBERColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return Me.[Get](Of String)(CType(_container, AKTEST15ST01Table).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, AKTEST15ST01Table).REFPKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEYMAIN() As String
                Get
                    Return Me.[Get](Of String)(CType(_container, AKTEST15ST01Table).REFPKEYMAINColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, AKTEST15ST01Table).REFPKEYMAINColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Typed as Integer, so reading it on a row that has never been set gives the column
            ''' default of 0.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return Me.[Get](Of Integer)(CType(_container, AKTEST15ST01Table).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.[Set](Of Integer)(CType(_container, AKTEST15ST01Table).IDXColumn, value)
                End Set
            End Property

            Public Property PTCLASS() As String
                Get
                    Return Me.[Get](Of String)(CType(_container, AKTEST15ST01Table).PTCLASSColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, AKTEST15ST01Table).PTCLASSColumn, value)
                End Set
            End Property
        End Class
    End Class

#End Region


    Partial Public Class AKTEST15ST01RowView
        Inherits ModelRowView

        ''' <summary>
        ''' The DisplayName attribute gives data-bound components the short label PTCLASS instead of
        ''' the prefixed property name. Reads and writes go through the owning view's column, which
        ''' CreateColumns must already have created.
        ''' </summary>
        <DisplayName("PTCLASS")>
        Public Property [AKTEST15ST01_PTCLASS]() As String
            Get
                Return Me.[Get](Of String)(CType(CType(_container, AKTEST15ST01View).AKTEST15ST01_PTCLASSColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(CType(CType(_container, AKTEST15ST01View).AKTEST15ST01_PTCLASSColumn, ModelColumn(Of String)), value)
            End Set
        End Property


    End Class
End Class

End Namespace
