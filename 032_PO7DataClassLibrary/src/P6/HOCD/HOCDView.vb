' Defines the HOCD top level: a GUI-capable view, its table bound to a HOCDDocument, the row class
' and the row-view wrapper, all over generated base types. Building the table's child tables
' attaches the HOCDST01 and BV_NRPREISBER tables, declared in their own view classes, and two
' user-data tables. Views made from this table are always top-level, whatever parent is passed.
Option Strict Off
Option Explicit On

Imports PatConstants.Meldungen.P6
Imports ObroFen.Data

Namespace P6.HOCD
Public Class HOCDView
    Inherits BaseTypes.P6.HOCD.HOCDView

    Public Sub New(ByVal document As HOCDDocument)
        ' Creates a new HOCDTable for the document and chains to the table-rooted constructor, so
        ' each call gets its own table.
        MyClass.New(New HOCDTable(document))
    End Sub

    Public Sub New(ByVal mt As HOCDTable)
        MyBase.New(mt)
    End Sub

    Public Sub New(ByVal parentRow As HOCDRowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As HOCDTable.HOCDRow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New HOCDRowView(Me, CType(innerRow, HOCDTable.HOCDRow))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(HOCDRowView)
        End Get
    End Property

    Public Class HOCDTable
        Inherits BaseTypes.P6.HOCD.HOCDView.HOCDTable

        Protected Sub New()
        End Sub

        Public Sub New(ByVal document As HOCDDocument)
            MyBase.New(document)
        End Sub

        Public Overrides Function Clone() As ModelTable
            Return CType(InitClone(New HOCDTable), ModelTable)
        End Function

        Protected Overrides Sub CreateChildTables()

            ' Builds four child tables, each constructed with this table as its parent. The two
            ' detail tables use the derived classes, so their CreateView dispatch applies.
            Dim childTable As Object
            childTable = New HOCDST01View.HOCDST01Table(Me)
            childTable = New BV_NRPREISBERView.BV_NRPREISBERTable(Me)

            childTable = New HOCDView.USERDATAENIDBERTable(Me)
            childTable = New HOCDView.USERDATZUIDBERTable(Me)

        End Sub

        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
            ' Ignores both arguments, so a HOCD view never hangs below a parent row; it always
            ' wraps this table.
            Return New HOCDView(Me)
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            ' Row creation follows the same pattern as the child tables: the table owns the row,
            ' and InitRow runs before it is returned.
            Return InitRow(New HOCDRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(HOCDRow)
            End Get
        End Property

        Public Class HOCDRow
            Inherits BaseTypes.P6.HOCD.HOCDView.HOCDTable.HOCDRow

            Public Sub New(ByVal table As HOCDTable)
                MyBase.New(table)
            End Sub

        End Class

    End Class

    Public Class HOCDRowView
        Inherits BaseTypes.P6.HOCD.HOCDView.HOCDRowView

        Public Sub New(ByVal container As HOCDView, ByVal innerRow As HOCDTable.HOCDRow)
            MyBase.New(container, innerRow)
        End Sub

    End Class

End Class
End Namespace
