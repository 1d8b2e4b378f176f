' Defines the IDSF top level: a GUI-capable view, its table bound to an IDSFDocument, the row
' class and the row-view wrapper. IDSFDocument creates this view as its main row container. The
' table then attaches twelve child tables: nine through derived view classes in this namespace and
' three directly from the base types. Views made from the table are always top-level.
Option Explicit On
Option Strict On

Imports PatConstants.Meldungen.P6
Imports ObroFen.Data

Namespace P6.IDSF
Public Class IDSFView
    Inherits BaseTypes.P6.IDSF.IDSFView

    Public Sub New(ByVal document As IDSFDocument)
        ' Builds a fresh IDSFTable over the document and chains to the table-rooted constructor.
        ' This is the call IDSFDocument.CreateMainRowContainer makes.
        MyClass.New(New IDSFTable(document))
    End Sub

    Public Sub New(ByVal mt As IDSFTable)
        MyBase.New(mt)
    End Sub

    Public Sub New(ByVal parentRow As IDSFRowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As IDSFTable.IDSFRow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        ' The cast throws InvalidCastException for rows that are not IDSFRow.
        Return New IDSFRowView(Me, CType(innerRow, IDSFTable.IDSFRow))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(IDSFRowView)
        End Get
    End Property

    Public Class IDSFTable
        Inherits BaseTypes.P6.IDSF.IDSFView.IDSFTable

        Protected Sub New()
        End Sub

        Public Sub New(ByVal document As IDSFDocument)
            MyBase.New(document)
        End Sub

        Public Overrides Function Clone() As ModelTable
            Return CType(InitClone(New IDSFTable), ModelTable)
        End Function

        Protected Overrides Sub CreateChildTables()

            ' The first nine child tables use derived classes, so their CreateView overrides and
            ' NewRow overrides take effect. The last three are plain base-type tables. Every table
            ' receives this table as its parent.
            Dim childTable As Object
            childTable = New BV_GERVBERView.BV_GERVBERTable(Me)
            childTable = New BV_UZBERView.BV_UZBERTable(Me)
            childTable = New BV_VUZBERView.BV_VUZBERTable(Me)

            childTable = New FEGRUView.FEGRUTable(Me)

            childTable = New S01TEXTIDBERView.S01TEXTIDBERTable(Me)
            childTable = New UZZUOBERView.UZZUOBERTable(Me)
            childTable = New VERWIDBERView.VERWIDBERTable(Me)
            childTable = New VUZTERBERView.VUZTERBERTable(Me)
            childTable = New VUZZUOBERView.VUZZUOBERTable(Me)


            childTable = New BaseTypes.P6.IDSF.IDSFView.DOCTYPETable(Me)
            childTable = New BaseTypes.P6.IDSF.IDSFView.USERDATAENIDBERTable(Me)
            childTable = New BaseTypes.P6.IDSF.IDSFView.USERDATZUIDBERTable(Me)

        End Sub


        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
            ' Both arguments are ignored, so every IDSF view is rooted at this table.
            Return New IDSFView(Me)
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            ' The table owns the new row, and InitRow runs on it before it is returned.
            Return InitRow(New IDSFRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(IDSFRow)
            End Get
        End Property

        Public Class IDSFRow
            Inherits BaseTypes.P6.IDSF.IDSFView.IDSFTable.IDSFRow

            Public Sub New(ByVal table As IDSFTable)
                MyBase.New(table)
            End Sub

        End Class

    End Class

    Public Class IDSFRowView
        Inherits BaseTypes.P6.IDSF.IDSFView.IDSFRowView

        Public Sub New(ByVal container As IDSFView, ByVal innerRow As IDSFTable.IDSFRow)
            MyBase.New(container, innerRow)
        End Sub

    End Class

End Class
End Namespace
