' Supplies the FEGRU level below ABFR: a view, a table whose parent is an ABFRTable, its row and
' its row view. Unlike BV_FLTFLDBERTable, FEGRUTable does not override CreateChildTables, so this
' file adds no child tables. CreateView picks a view constructor from the runtime type of the
' parent row. A FEGRU view can sit below an ABFR row or below another FEGRU row, each passed
' either as the row view or the raw row. The view's NewRow wraps table rows in FEGRURowView.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace P6.ABFR
    Public Class FEGRUView
        Inherits BaseTypes.P6.ABFR.FEGRUView

        ''' <summary>
        ''' View over the whole table; CreateView chooses it when there is no parent row.
        ''' </summary>
        Public Sub New(ByVal mt As FEGRUTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Restricts the view to the FEGRU rows related to one ABFR row through relation.
        ''' </summary>
        Public Sub New(ByVal parentRow As ABFRView.ABFRRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As ABFRView.ABFRTable.ABFRRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Allows nesting below a row of the same table.
        ''' </summary>
        Public Sub New(ByVal parentRow As FEGRURowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As FEGRUTable.FEGRURow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' DirectCast throws InvalidCastException when innerRow is not a FEGRURow.
            Return New FEGRURowView(Me, DirectCast(innerRow, FEGRUTable.FEGRURow))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                ' Names the type NewRow above produces.
                Return GetType(FEGRURowView)
            End Get
        End Property

        ''' ----------------------------------------------------------------------------------------------------
        ''' <summary>
        ''' Enthält alle Felder der Feinstruktur FEGRU zur Struktur ABFR
        ''' </summary>
        ''' ----------------------------------------------------------------------------------------------------
        Public Class FEGRUTable
            Inherits BaseTypes.P6.ABFR.FEGRUView.FEGRUTable

            ''' <summary>
            ''' Protected and empty; only Clone calls it in this code.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(ByVal parentTable As ABFRView.ABFRTable)
                MyBase.New(parentTable)
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Gives InitClone an empty FEGRUTable, so the clone keeps this concrete type.
                Return InitClone(New FEGRUTable())
            End Function

            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' The first matching branch wins, and TypeOf also accepts derived types. Example:
                ' a FEGRUTable.FEGRURow with relation R fails the three earlier tests and yields a
                ' view below that row through R. With Nothing, parentRelation is not used.
                If (parentRow Is Nothing) Then
                    Return New FEGRUView(Me)
                ElseIf (TypeOf parentRow Is ABFRView.ABFRRowView) Then
                    Return New FEGRUView(DirectCast(parentRow, ABFRView.ABFRRowView), parentRelation)
                ElseIf (TypeOf parentRow Is ABFRView.ABFRTable.ABFRRow) Then
                    Return New FEGRUView(DirectCast(parentRow, ABFRView.ABFRTable.ABFRRow), parentRelation)
                ElseIf (TypeOf parentRow Is FEGRURowView) Then
                    Return New FEGRUView(DirectCast(parentRow, FEGRURowView), parentRelation)
                ElseIf (TypeOf parentRow Is FEGRURow) Then
                    Return New FEGRUView(DirectCast(parentRow, FEGRURow), parentRelation)
                Else
                    ' Parent rows of any other type fall through to the base implementation.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' The new row is passed through InitRow before it is returned.
                Return InitRow(New FEGRURow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(FEGRURow)
                End Get
            End Property

            Public Class FEGRURow
                Inherits BaseTypes.P6.ABFR.FEGRUView.FEGRUTable.FEGRURow

                Public Sub New(ByVal table As FEGRUTable)
                    MyBase.New(table)
                End Sub

            End Class

        End Class

        ''' ----------------------------------------------------------------------------------------------------
        ''' <summary>
        ''' Sicht auf die Tabellen innerhalb der Klasse BaseTypes.P6.ABFR.FEGRUView.FEGRURowView
        ''' </summary>
        ''' ----------------------------------------------------------------------------------------------------
        Public Class FEGRURowView
            Inherits BaseTypes.P6.ABFR.FEGRUView.FEGRURowView

            ''' <summary>
            ''' Built by FEGRUView.NewRow with the view and the typed row.
            ''' </summary>
            Public Sub New(ByVal container As FEGRUView, ByVal innerRow As FEGRUTable.FEGRURow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

End Namespace
