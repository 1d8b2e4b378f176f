' Supplies the SORTOPTBER level below ABFR: a view, a table whose parent is an ABFRTable, its row
' and its row view. SORTOPTBERTable does not override CreateChildTables, so child-table setup is
' whatever the base class provides. CreateView dispatches on the runtime type of the parent row to
' one of four parent-row constructors, or to the whole-table constructor when there is no parent.
' A view can sit below an ABFR row or below another SORTOPTBER row. Rows come from the table's
' NewRow and are wrapped by the view's NewRow.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace P6.ABFR
    Public Class SORTOPTBERView
        Inherits BaseTypes.P6.ABFR.SORTOPTBERView

        ''' <summary>
        ''' View over every row of the table, chosen by CreateView for a Nothing parent.
        ''' </summary>
        Public Sub New(ByVal mt As SORTOPTBERTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Limits the view to the rows relation links to the given ABFR row view.
        ''' </summary>
        Public Sub New(ByVal parentRow As ABFRView.ABFRRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As ABFRView.ABFRTable.ABFRRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Nesting below a row of the same table is allowed as well.
        ''' </summary>
        Public Sub New(ByVal parentRow As SORTOPTBERRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As SORTOPTBERTable.SORTOPTBERRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' DirectCast throws InvalidCastException unless innerRow is a SORTOPTBERRow.
            Return New SORTOPTBERRowView(Me, DirectCast(innerRow, SORTOPTBERTable.SORTOPTBERRow))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                ' Must name the same type as NewRow above.
                Return GetType(SORTOPTBERRowView)
            End Get
        End Property

        ''' ----------------------------------------------------------------------------------------------------
        ''' <summary>
        ''' Enthält alle Felder der Feinstruktur SORTOPTBER zur Struktur ABFR
        ''' </summary>
        ''' ----------------------------------------------------------------------------------------------------
        Public Class SORTOPTBERTable
            Inherits BaseTypes.P6.ABFR.SORTOPTBERView.SORTOPTBERTable

            ''' <summary>
            ''' Protected and empty; used only by Clone in this code.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(ByVal parentTable As ABFRView.ABFRTable)
                MyBase.New(parentTable)
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' InitClone gets an empty SORTOPTBERTable, keeping the clone's concrete type.
                Return InitClone(New SORTOPTBERTable())
            End Function

            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' The first matching branch decides, and TypeOf also matches subclasses. Example:
                ' a SORTOPTBERRowView with relation R skips the ABFR checks, hits the fourth
                ' branch and yields a view below that row through R. For Nothing, parentRelation
                ' is discarded.
                If (parentRow Is Nothing) Then
                    Return New SORTOPTBERView(Me)
                ElseIf (TypeOf parentRow Is ABFRView.ABFRRowView) Then
                    Return New SORTOPTBERView(DirectCast(parentRow, ABFRView.ABFRRowView), parentRelation)
                ElseIf (TypeOf parentRow Is ABFRView.ABFRTable.ABFRRow) Then
                    Return New SORTOPTBERView(DirectCast(parentRow, ABFRView.ABFRTable.ABFRRow), parentRelation)
                ElseIf (TypeOf parentRow Is SORTOPTBERRowView) Then
                    Return New SORTOPTBERView(DirectCast(parentRow, SORTOPTBERRowView), parentRelation)
                ElseIf (TypeOf parentRow Is SORTOPTBERRow) Then
                    Return New SORTOPTBERView(DirectCast(parentRow, SORTOPTBERRow), parentRelation)
                Else
                    ' Parent rows of any unlisted type go to the base implementation.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Returns a SORTOPTBERRow after InitRow, consistent with RowType.
                Return InitRow(New SORTOPTBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(SORTOPTBERRow)
                End Get
            End Property

            Public Class SORTOPTBERRow
                Inherits BaseTypes.P6.ABFR.SORTOPTBERView.SORTOPTBERTable.SORTOPTBERRow

                Public Sub New(ByVal table As SORTOPTBERTable)
                    MyBase.New(table)
                End Sub

            End Class

        End Class

        ''' ----------------------------------------------------------------------------------------------------
        ''' <summary>
        ''' Sicht auf die Tabellen innerhalb der Klasse BaseTypes.P6.ABFR.SORTOPTBERView.SORTOPTBERRowView
        ''' </summary>
        ''' ----------------------------------------------------------------------------------------------------
        Public Class SORTOPTBERRowView
            Inherits BaseTypes.P6.ABFR.SORTOPTBERView.SORTOPTBERRowView

            ''' <summary>
            ''' Created by SORTOPTBERView.NewRow from the view and a typed row.
            ''' </summary>
            Public Sub New(ByVal container As SORTOPTBERView, ByVal innerRow As SORTOPTBERTable.SORTOPTBERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

End Namespace
