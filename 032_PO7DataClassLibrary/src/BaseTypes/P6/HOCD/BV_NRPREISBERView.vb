' Presents BV_NRPREISBERTable rows as a view, either the whole table or the children of an HOCD or
' BV_NRPREISBER parent row under a given relation. Every constructor passes the same view name,
' and rows taken from the table are wrapped as BV_NRPREISBERRowView.
Option Strict On
Option Explicit On
Option Infer Off

Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Imports PatConstants


Namespace BaseTypes.P6.HOCD
Partial Public Class BV_NRPREISBERView : Inherits ObroFen.Data.Specialized.ModelView

    Public Sub New(ByVal mt As BV_NRPREISBERTable)
        MyBase.New("HOCD_BV_NRPREISBER", mt)
    End Sub

    Public Sub New(ByVal parentRow As HOCDView.HOCDRowView, ByVal relation As ModelRelation)
        MyBase.New("HOCD_BV_NRPREISBER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As HOCDView.HOCDTable.HOCDRow, ByVal relation As ModelRelation)
        MyBase.New("HOCD_BV_NRPREISBER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_NRPREISBERRowView, ByVal relation As ModelRelation)
        MyBase.New("HOCD_BV_NRPREISBER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_NRPREISBERTable.BV_NRPREISBERRow, ByVal relation As ModelRelation)
        MyBase.New("HOCD_BV_NRPREISBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Left empty, so the view adds no columns of its own.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
    End Sub

    ''' <summary>
    ''' The cast assumes that inner rows come from BV_NRPREISBERTable, and any other row type makes
    ''' it throw.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New BV_NRPREISBERRowView(Me, CType(innerRow, BV_NRPREISBERTable.BV_NRPREISBERRow))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(BV_NRPREISBERRowView)
        End Get
    End Property
End Class
End Namespace
