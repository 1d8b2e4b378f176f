' Connects one table to its views and row wrappers. The nested table builds its own rows, and its
' CreateView chooses a view constructor by the runtime type of the parent row. The view wraps each
' of those rows in a row view through NewRow. A view either spans the whole table or is limited by
' a relation to one parent row. That parent can be an ADRS row or row view, or a row or row view
' of this table itself. RowType on the view and on the table each name the type that the matching
' NewRow creates.
Imports ObroFen.Data

Namespace P6.ADRS
    Public Class HOCDBEZVGRBERView
        Inherits BaseTypes.P6.ADRS.HOCDBEZVGRBERView

#Region "Constructor"
        ''' <summary>
        ''' Builds a view over the entire table with no parent; CreateView calls this when the
        ''' parent row is Nothing.
        ''' </summary>
        Public Sub New(mt As HOCDBEZVGRBERTable)
            MyBase.New(mt)
        End Sub
        ''' <summary>
        ''' These four overloads take the parent row in each type CreateView can pass, along with
        ''' the relation that joins it to this table's rows.
        ''' </summary>
        Public Sub New(parentRow As ADRSView.ADRSRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(parentRow As ADRSView.ADRSTable.ADRSRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(parentRow As HOCDBEZVGRBERRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(parentRow As HOCDBEZVGRBERTable.HOCDBEZVGRBERRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

#End Region
        ''' <summary>
        ''' Always True, so the view is reported as fit for the GUI.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Wraps an inner table row in a row view owned by this view; innerRow has to be a
        ''' HOCDBEZVGRBERRow, otherwise CType throws InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New HOCDBEZVGRBERRowView(Me, CType(innerRow, HOCDBEZVGRBERTable.HOCDBEZVGRBERRow))
        End Function
        ''' <summary>
        ''' Must agree with NewRow above: the type reported is the row view, not the wrapped table
        ''' row.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(HOCDBEZVGRBERRowView)
            End Get
        End Property


        ''' <summary>
        ''' Table half of the pair, creating the raw rows that views wrap and deciding how a view is
        ''' built for a given parent.
        ''' </summary>
        Public Class HOCDBEZVGRBERTable
            Inherits BaseTypes.P6.ADRS.HOCDBEZVGRBERView.HOCDBEZVGRBERTable

#Region "Constructors"
            ''' <summary>
            ''' Protected, so tables are otherwise built from an ADRS parent table; Clone relies on
            ''' it to obtain an empty instance for InitClone.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub
            Public Sub New(parentTable As ADRSView.ADRSTable)
                MyBase.New(parentTable)
            End Sub
#End Region
            Public Overrides Function Clone() As ModelTable
                ' Creates a parameterless table, hands it to InitClone, and returns InitClone's
                ' result.
                Return InitClone(New HOCDBEZVGRBERTable)
            End Function

            ' Creates a view
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                ' Checks run top to bottom; e.g. a parentRow that is a HOCDBEZVGRBERRow falls to
                ' the fifth branch and gives a view limited by parentRelation to that row, while
                ' Nothing gives a view over the whole table.
                If parentRow Is Nothing Then
                    Return New HOCDBEZVGRBERView(Me)
                ElseIf TypeOf parentRow Is ADRSView.ADRSRowView Then
                    Return New HOCDBEZVGRBERView(CType(parentRow, ADRSView.ADRSRowView), parentRelation)
                ElseIf TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then
                    Return New HOCDBEZVGRBERView(CType(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
                ElseIf TypeOf parentRow Is HOCDBEZVGRBERRowView Then
                    Return New HOCDBEZVGRBERView(CType(parentRow, HOCDBEZVGRBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is HOCDBEZVGRBERTable.HOCDBEZVGRBERRow Then
                    Return New HOCDBEZVGRBERView(CType(parentRow, HOCDBEZVGRBERTable.HOCDBEZVGRBERRow), parentRelation)
                Else
                    ' Parent types not matched above are handed to the base implementation.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ' Creates rows
            Public Overrides Function NewRow() As ModelRowBase
                ' The row is created bound to this table and goes through InitRow before being
                ' returned.
                Return InitRow(New HOCDBEZVGRBERRow(Me))
            End Function
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(HOCDBEZVGRBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Table row type: it binds the base row to this table class, and the view's NewRow
            ''' casts inner rows to it.
            ''' </summary>
            Public Class HOCDBEZVGRBERRow
                Inherits BaseTypes.P6.ADRS.HOCDBEZVGRBERView.HOCDBEZVGRBERTable.HOCDBEZVGRBERRow
                Public Sub New(table As HOCDBEZVGRBERTable)
                    MyBase.New(table)
                End Sub


            End Class 'Class END

        End Class 'Class HOCDBEZVGRBERTable END


        ''' <summary>
        ''' Row view created by the view's NewRow, linking that view to one inner HOCDBEZVGRBERRow.
        ''' </summary>
        Public Class HOCDBEZVGRBERRowView
            Inherits BaseTypes.P6.ADRS.HOCDBEZVGRBERView.HOCDBEZVGRBERRowView
            Public Sub New(container As HOCDBEZVGRBERView, innerRow As HOCDBEZVGRBERTable.HOCDBEZVGRBERRow)
                MyBase.New(container, innerRow)
            End Sub


        End Class 'HOCDBEZVGRBERRowView

    End Class 'Class HOCDBEZVGRBERView


End Namespace 'PO7DataClassLibrary.P6.ADRS
