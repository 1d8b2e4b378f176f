' Wraps the BV_NRPREISBER data in GUI-capable typed classes built on generated base types: a view,
' its backing table, the table's row class and a row-view wrapper. A view is rooted either at a
' table or at a parent row plus a relation. The table's CreateView chooses the constructor from
' the parent row's runtime type. The view's NewRow wraps each inner table row in a
' BV_NRPREISBERRowView.
Option Strict Off
Option Explicit On

Imports PatConstants.Meldungen.P6
Imports ObroFen.Data

Namespace P6.HOCD
Public Class BV_NRPREISBERView

    ' This class represents a 'view' on the BV_NRPREISBER table
    Inherits BaseTypes.P6.HOCD.BV_NRPREISBERView

    ''' <summary>
    ''' Roots the view directly at a table, which is the path CreateView takes when it gets no
    ''' parent row.
    ''' </summary>
    Public Sub New(ByVal mt As BV_NRPREISBERTable)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' The four parent-row overloads take either a HOCD record or a BV_NRPREISBER record, each as a
    ''' row view or as a raw row, so the view can hang below either one through the given relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As HOCDView.HOCDRowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As HOCDView.HOCDTable.HOCDRow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_NRPREISBERRowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_NRPREISBERTable.BV_NRPREISBERRow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        ' CType throws InvalidCastException unless innerRow is a BV_NRPREISBERRow, so only rows of
        ' this view's table type can be wrapped.
        Return New BV_NRPREISBERRowView(Me, CType(innerRow, BV_NRPREISBERTable.BV_NRPREISBERRow))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(BV_NRPREISBERRowView)
        End Get
    End Property

    Public Class BV_NRPREISBERTable
        Inherits BaseTypes.P6.HOCD.BV_NRPREISBERView.BV_NRPREISBERTable

        ''' <summary>
        ''' Clone uses this constructor to get an unattached instance before passing it to
        ''' InitClone.
        ''' </summary>
        Protected Sub New()
        End Sub

        Public Sub New(ByVal parentTable As HOCDView.HOCDTable)
            MyBase.New(parentTable)
        End Sub

        Public Overrides Function Clone() As ModelTable
            Return CType(InitClone(New BV_NRPREISBERTable), ModelTable)
        End Function

        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
            ' With Nothing, parentRelation is ignored and the view is rooted at this table.
            ' Otherwise the parent row's runtime type picks the overload: for example, a
            ' HOCDRowView parent yields New BV_NRPREISBERView(rowView, parentRelation), and any
            ' unlisted type falls through to the base class.
            If parentRow Is Nothing Then
                Return New BV_NRPREISBERView(Me)
            ElseIf TypeOf parentRow Is HOCDView.HOCDRowView Then
                Return New BV_NRPREISBERView(CType(parentRow, HOCDView.HOCDRowView), parentRelation)
            ElseIf TypeOf parentRow Is HOCDView.HOCDTable.HOCDRow Then
                Return New BV_NRPREISBERView(CType(parentRow, HOCDView.HOCDTable.HOCDRow), parentRelation)
            ElseIf TypeOf parentRow Is BV_NRPREISBERRowView Then
                Return New BV_NRPREISBERView(CType(parentRow, BV_NRPREISBERRowView), parentRelation)
            ElseIf TypeOf parentRow Is BV_NRPREISBERTable.BV_NRPREISBERRow Then
                Return New BV_NRPREISBERView(CType(parentRow, BV_NRPREISBERTable.BV_NRPREISBERRow), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            ' The row is created with this table as its owner and goes through InitRow before it
            ' is returned.
            Return InitRow(New BV_NRPREISBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BV_NRPREISBERRow)
            End Get
        End Property

        Public Class BV_NRPREISBERRow
            Inherits BaseTypes.P6.HOCD.BV_NRPREISBERView.BV_NRPREISBERTable.BV_NRPREISBERRow

            Public Sub New(ByVal table As BV_NRPREISBERTable)
                MyBase.New(table)
            End Sub

        End Class

    End Class

    Public Class BV_NRPREISBERRowView
        Inherits BaseTypes.P6.HOCD.BV_NRPREISBERView.BV_NRPREISBERRowView

        Public Sub New(ByVal container As BV_NRPREISBERView, ByVal innerRow As BV_NRPREISBERTable.BV_NRPREISBERRow)
            MyBase.New(container, innerRow)
        End Sub

    End Class

End Class
End Namespace
