' Supplies the SORTBER level below ABFR: a view, a table whose parent is an ABFRTable, its row and
' its row view. SORTBERTable creates no child tables of its own and leaves CreateChildTables to
' the base class. CreateView selects a constructor from the runtime type of the parent row. Four
' parent-row constructors let a view sit below an ABFR row or below another SORTBER row, each as
' row view or raw row. NewRow on the view and on the table returns the types that the matching
' RowType properties report.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace P6.ABFR
    Public Class SORTBERView
        Inherits BaseTypes.P6.ABFR.SORTBERView

        ''' <summary>
        ''' Whole-table view; used when no parent row is given.
        ''' </summary>
        Public Sub New(ByVal mt As SORTBERTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Shows only the SORTBER rows that relation links to the given ABFR row view.
        ''' </summary>
        Public Sub New(ByVal parentRow As ABFRView.ABFRRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As ABFRView.ABFRTable.ABFRRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Parent may also be a row of this same table.
        ''' </summary>
        Public Sub New(ByVal parentRow As SORTBERRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As SORTBERTable.SORTBERRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' DirectCast raises InvalidCastException if innerRow is not a SORTBERRow.
            Return New SORTBERRowView(Me, DirectCast(innerRow, SORTBERTable.SORTBERRow))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                ' Row views, not raw rows, are what this view hands out.
                Return GetType(SORTBERRowView)
            End Get
        End Property

        ''' ----------------------------------------------------------------------------------------------------
        ''' <summary>
        ''' Enthält alle Felder der Feinstruktur SORTBER zur Struktur ABFR
        ''' </summary>
        ''' ----------------------------------------------------------------------------------------------------
        Public Class SORTBERTable
            Inherits BaseTypes.P6.ABFR.SORTBERView.SORTBERTable

            ''' <summary>
            ''' Protected and empty; Clone is its only caller here.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(ByVal parentTable As ABFRView.ABFRTable)
                MyBase.New(parentTable)
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Passing a new SORTBERTable keeps the clone's concrete type.
                Return InitClone(New SORTBERTable())
            End Function

            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' Branches are tested in order, the first match wins, and TypeOf matches derived
                ' types too. Example: an ABFRView.ABFRTable.ABFRRow with relation R reaches the
                ' third branch and gets a view below that row through R. A Nothing parent returns
                ' the whole-table view and ignores parentRelation.
                If (parentRow Is Nothing) Then
                    Return New SORTBERView(Me)
                ElseIf (TypeOf parentRow Is ABFRView.ABFRRowView) Then
                    Return New SORTBERView(DirectCast(parentRow, ABFRView.ABFRRowView), parentRelation)
                ElseIf (TypeOf parentRow Is ABFRView.ABFRTable.ABFRRow) Then
                    Return New SORTBERView(DirectCast(parentRow, ABFRView.ABFRTable.ABFRRow), parentRelation)
                ElseIf (TypeOf parentRow Is SORTBERRowView) Then
                    Return New SORTBERView(DirectCast(parentRow, SORTBERRowView), parentRelation)
                ElseIf (TypeOf parentRow Is SORTBERRow) Then
                    Return New SORTBERView(DirectCast(parentRow, SORTBERRow), parentRelation)
                Else
                    ' Every other parent row type is handled by the base class.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Goes through InitRow and returns a SORTBERRow, in line with RowType.
                Return InitRow(New SORTBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(SORTBERRow)
                End Get
            End Property

            Public Class SORTBERRow
                Inherits BaseTypes.P6.ABFR.SORTBERView.SORTBERTable.SORTBERRow

                Public Sub New(ByVal table As SORTBERTable)
                    MyBase.New(table)
                End Sub

            End Class

        End Class

        ''' ----------------------------------------------------------------------------------------------------
        ''' <summary>
        ''' Sicht auf die Tabellen innerhalb der Klasse BaseTypes.P6.ABFR.SORTBERView.SORTBERRowView
        ''' </summary>
        ''' ----------------------------------------------------------------------------------------------------
        Public Class SORTBERRowView
            Inherits BaseTypes.P6.ABFR.SORTBERView.SORTBERRowView

            ''' <summary>
            ''' NewRow of SORTBERView is the caller in this code.
            ''' </summary>
            Public Sub New(ByVal container As SORTBERView, ByVal innerRow As SORTBERTable.SORTBERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

End Namespace
