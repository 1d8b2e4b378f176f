' Defines a second child table under USERPSWD and its view, where the view exposes a single
' column, RSSFEEDURL. USERPSWDST11Table declares seven columns, with PKEY as the primary key, and
' creates USERPSWDST11Row objects that read and write through those column instances.
' USERPSWDST11View builds one prefixed view column over the table's RSSFEEDURLColumn and wraps
' each table row in a USERPSWDST11RowView. CreateView on the table chooses the view constructor
' from the parent row's type.
Option Explicit On
Option Strict On

Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.PS.USERPSWD
Partial Public Class USERPSWDST11View
    Inherits ObroFen.Data.Specialized.ModelView

    '******************************************************************************
    ' Column declarations for USERPSWD_USERPSWDST11
    '******************************************************************************
    Protected _USERPSWDST11_RSSFEEDURLColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds a root view with no parent. Every constructor passes the same name string, so the
    ''' field _USERPSWDST11_RSSFEEDURLColumn stays Nothing until CreateColumns assigns it, whichever
    ''' constructor was used.
    ''' </summary>
    Public Sub New(mt As USERPSWDST11Table)
        MyBase.New("USERPSWD_USERPSWDST11", mt)
    End Sub

    ''' <summary>
    ''' The four parent-row constructors match the branches of the table's CreateView one for one.
    ''' Adding a parent type means changing both places.
    ''' </summary>
    Public Sub New(parentRow As USERPSWDView.USERPSWDRowView, relation As ModelRelation)
        MyBase.New("USERPSWD_USERPSWDST11", parentRow, relation)
    End Sub

    Public Sub New(parentRow As USERPSWDView.USERPSWDTable.USERPSWDRow, relation As ModelRelation)
        MyBase.New("USERPSWD_USERPSWDST11", parentRow, relation)
    End Sub

    Public Sub New(parentRow As USERPSWDST11View.USERPSWDST11RowView, relation As ModelRelation)
        MyBase.New("USERPSWD_USERPSWDST11", parentRow, relation)
    End Sub

    Public Sub New(parentRow As USERPSWDST11View.USERPSWDST11Table.USERPSWDST11Row, relation As ModelRelation)
        MyBase.New("USERPSWD_USERPSWDST11", parentRow, relation)
    End Sub

    Protected Overrides Sub CreateColumns()
        ' DirectCast throws InvalidCastException if the entry stored under USERPSWDST11 is not a
        ' USERPSWDST11Table, because RSSFEEDURLColumn is read from it on the next line.
        Dim t = DirectCast(_tables.Value("USERPSWDST11"), USERPSWDST11Table)
        ' This is the view's only column. The other six table columns, including the key and IDX,
        ' stay reachable only through the table row.
        _USERPSWDST11_RSSFEEDURLColumn = New ModelColumn(Of String, String)("USERPSWDST11_RSSFEEDURL", t.RSSFEEDURLColumn, Nothing)
        Columns.Add(_USERPSWDST11_RSSFEEDURLColumn)

    End Sub

    Public ReadOnly Property USERPSWDST11_RSSFEEDURLColumn As ModelColumn(Of String, String)
        Get
            Return _USERPSWDST11_RSSFEEDURLColumn
        End Get
    End Property

    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        ' CType throws unless the inner row is a USERPSWDST11Row, so the view only works over rows
        ' that come from this table type.
        Return New USERPSWDST11RowView(Me, CType(innerRow, USERPSWDST11Table.USERPSWDST11Row))
    End Function

    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(USERPSWDST11RowView)
        End Get
    End Property

    '******************************************************************************
    ' USERPSWDST11Table
    '******************************************************************************
    Public Class USERPSWDST11Table
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Used by Clone. Field initializers have already run by the time AddColumns is called, so
        ''' no column added here is Nothing.
        ''' </summary>
        Protected Sub New()
            MyBase.New("USERPSWDST11")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Builds a table placed under a USERPSWD table. It keeps the same column list and order as
        ''' the parentless constructor.
        ''' </summary>
        Public Sub New(parentTable As USERPSWDView.USERPSWDTable)
            MyBase.New("USERPSWDST11", parentTable)
            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The clone starts as a new parentless USERPSWDST11Table with the same seven columns,
            ' and InitClone produces the returned table from it.
            Return InitClone(New USERPSWDST11Table())
        End Function

        Protected Sub AddColumns()
            ' This list fixes the column order, with RSSFEEDURL last. Both constructors use it, so
            ' a column added here appears in both kinds of table.
            Columns.Add(PKEYColumn)
            Columns.Add(USERDATZUIDBERColumn)
            Columns.Add(USERDATAENIDBERColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(REFPKEYMAINColumn)
            Columns.Add(IDXColumn)
            Columns.Add(RSSFEEDURLColumn)
        End Sub

        '******************************************************************************
        ' Column declarations for USERPSWDST11
        '******************************************************************************
        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER")
        Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER")
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
        Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN")
        ''' <summary>
        ''' Only IDX is typed Int32, and only IDX is built with the extra argument 0.
        ''' </summary>
        Public ReadOnly IDXColumn As New ModelColumn(Of Int32)("IDX", 0)
        Public ReadOnly RSSFEEDURLColumn As New ModelColumn(Of String)("RSSFEEDURL")

        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
            ' Each nested If evaluates only the branch it selects. Nothing gives New
            ' USERPSWDST11View(Me) regardless of parentRelation. A USERPSWDST11RowView parent
            ' gives the matching constructor with parentRelation, and an unmatched parent type
            ' goes to MyBase.CreateView.
            Return If(parentRow Is Nothing, New USERPSWDST11View(Me),
                      If(TypeOf parentRow Is USERPSWDView.USERPSWDRowView, New USERPSWDST11View(CType(parentRow, USERPSWDView.USERPSWDRowView), parentRelation),
                         If(TypeOf parentRow Is USERPSWDView.USERPSWDTable.USERPSWDRow, New USERPSWDST11View(CType(parentRow, USERPSWDView.USERPSWDTable.USERPSWDRow), parentRelation),
                            If(TypeOf parentRow Is USERPSWDST11View.USERPSWDST11RowView, New USERPSWDST11View(CType(parentRow, USERPSWDST11View.USERPSWDST11RowView), parentRelation),
                               If(TypeOf parentRow Is USERPSWDST11View.USERPSWDST11Table.USERPSWDST11Row, New USERPSWDST11View(CType(parentRow, USERPSWDST11View.USERPSWDST11Table.USERPSWDST11Row), parentRelation), MyBase.CreateView(parentRelation, parentRow))))))
        End Function

        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' The primary key of each new row is copied from its RowIdentifier before the row is
            ' handed back.
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            ' NewRow is the path that calls InitRow; a USERPSWDST11Row built with New alone gets
            ' no key from this table.
            Return InitRow(New USERPSWDST11Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(USERPSWDST11Row)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.Representation
            End Get
        End Property

        Public Class USERPSWDST11Row
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As USERPSWDST11Table)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    ' Each row property casts _container to USERPSWDST11Table and keys the value
                    ' by that table's column instance. A row held by another container type throws
                    ' on access.
                    Return [Get](DirectCast(_container, USERPSWDST11Table).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERPSWDST11Table).PKEYColumn, value)
                End Set
            End Property
            Public Property USERDATZUIDBER As String
                Get
                    Return [Get](DirectCast(_container, USERPSWDST11Table).USERDATZUIDBERColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERPSWDST11Table).USERDATZUIDBERColumn, value)
                End Set
            End Property
            Public Property USERDATAENIDBER As String
                Get
                    Return [Get](DirectCast(_container, USERPSWDST11Table).USERDATAENIDBERColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERPSWDST11Table).USERDATAENIDBERColumn, value)
                End Set
            End Property
            Public Property REFPKEY As String
                Get
                    Return [Get](DirectCast(_container, USERPSWDST11Table).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERPSWDST11Table).REFPKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEYMAIN As String
                Get
                    Return [Get](DirectCast(_container, USERPSWDST11Table).REFPKEYMAINColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERPSWDST11Table).REFPKEYMAINColumn, value)
                End Set
            End Property
            Public Property IDX As Int32
                Get
                    Return [Get](DirectCast(_container, USERPSWDST11Table).IDXColumn)
                End Get
                Set(value As Int32)
                    [Set](DirectCast(_container, USERPSWDST11Table).IDXColumn, value)
                End Set
            End Property
            Public Property RSSFEEDURL As String
                Get
                    Return [Get](DirectCast(_container, USERPSWDST11Table).RSSFEEDURLColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERPSWDST11Table).RSSFEEDURLColumn, value)
                End Set
            End Property
        End Class
    End Class

    Partial Public Class USERPSWDST11RowView
        Inherits ModelRowView

        ''' <summary>
        ''' DisplayName gives data-binding and property-grid consumers the plain label RSSFEEDURL
        ''' instead of the prefixed property name.
        ''' </summary>
        <DisplayName("RSSFEEDURL")>
        Public Property USERPSWDST11_RSSFEEDURL As String
            Get
                ' Reads through the view column built in CreateColumns, which wraps the table's
                ' RSSFEEDURLColumn. The cast throws if the container is not a USERPSWDST11View.
                Return [Get](DirectCast(_container, USERPSWDST11View).USERPSWDST11_RSSFEEDURLColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, USERPSWDST11View).USERPSWDST11_RSSFEEDURLColumn, value)
            End Set
        End Property
    End Class
End Class

End Namespace
