' Pairs one table with its views and the row views they return. The nested table creates its own
' rows, and its CreateView picks a view constructor based on the runtime type of the parent row.
' Each view wraps those rows in row views through NewRow. A view covers either the whole table or
' only the rows reached from one parent row through a relation. The parent may be an ADRS row or
' row view, or a row or row view of this same table. Each RowType reports the type its own NewRow
' makes.
Imports ObroFen.Data

Namespace P6.ADRS
    Public Class HOCDGR4BERView
        Inherits BaseTypes.P6.ADRS.HOCDGR4BERView

#Region "Constructor"
        ''' <summary>
        ''' Builds a view over the whole table with no parent, which CreateView uses when the parent
        ''' row is Nothing.
        ''' </summary>
        Public Sub New(mt As HOCDGR4BERTable)
            MyBase.New(mt)
        End Sub
        ''' <summary>
        ''' These four overloads let CreateView hand over the parent row in its exact type, with the
        ''' relation joining it to this table.
        ''' </summary>
        Public Sub New(parentRow As ADRSView.ADRSRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(parentRow As ADRSView.ADRSTable.ADRSRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(parentRow As HOCDGR4BERRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(parentRow As HOCDGR4BERTable.HOCDGR4BERRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

#End Region
        ''' <summary>
        ''' Always returns True, so this view is treated as GUI-compatible.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Wraps one table row in a row view owned by this view; innerRow must be a HOCDGR4BERRow,
        ''' or CType throws InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New HOCDGR4BERRowView(Me, CType(innerRow, HOCDGR4BERTable.HOCDGR4BERRow))
        End Function
        ''' <summary>
        ''' Follows NewRow above, naming the row view type and not the inner table row.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(HOCDGR4BERRowView)
            End Get
        End Property


        ''' <summary>
        ''' Table part of the pair: it builds raw rows for views to wrap and chooses the view
        ''' constructor that fits a parent.
        ''' </summary>
        Public Class HOCDGR4BERTable
            Inherits BaseTypes.P6.ADRS.HOCDGR4BERView.HOCDGR4BERTable

#Region "Constructors"
            ''' <summary>
            ''' Protected, so tables are otherwise built from an ADRS parent table; Clone needs it
            ''' for an empty instance to pass to InitClone.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub
            Public Sub New(parentTable As ADRSView.ADRSTable)
                MyBase.New(parentTable)
            End Sub
#End Region
            Public Overrides Function Clone() As ModelTable
                ' A parameterless table is passed to InitClone, and InitClone's result is returned
                ' as the clone.
                Return InitClone(New HOCDGR4BERTable)
            End Function

            ' Creates a view
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                ' Evaluated in order; e.g. a parentRow that is an ADRSRowView lands in the second
                ' branch and yields a view scoped by parentRelation to that row, while Nothing
                ' yields a view of the entire table.
                If parentRow Is Nothing Then
                    Return New HOCDGR4BERView(Me)
                ElseIf TypeOf parentRow Is ADRSView.ADRSRowView Then
                    Return New HOCDGR4BERView(CType(parentRow, ADRSView.ADRSRowView), parentRelation)
                ElseIf TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then
                    Return New HOCDGR4BERView(CType(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
                ElseIf TypeOf parentRow Is HOCDGR4BERRowView Then
                    Return New HOCDGR4BERView(CType(parentRow, HOCDGR4BERRowView), parentRelation)
                ElseIf TypeOf parentRow Is HOCDGR4BERTable.HOCDGR4BERRow Then
                    Return New HOCDGR4BERView(CType(parentRow, HOCDGR4BERTable.HOCDGR4BERRow), parentRelation)
                Else
                    ' Parent types not covered above are passed to the base implementation.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ' Creates rows
            Public Overrides Function NewRow() As ModelRowBase
                ' The new row is bound to this table and passed through InitRow before return.
                Return InitRow(New HOCDGR4BERRow(Me))
            End Function
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(HOCDGR4BERRow)
                End Get
            End Property

            ''' <summary>
            ''' Table row type: it binds the base row to this table class and is what the view's
            ''' NewRow casts to.
            ''' </summary>
            Public Class HOCDGR4BERRow
                Inherits BaseTypes.P6.ADRS.HOCDGR4BERView.HOCDGR4BERTable.HOCDGR4BERRow
                Public Sub New(table As HOCDGR4BERTable)
                    MyBase.New(table)
                End Sub


            End Class 'Class END

        End Class 'Class HOCDGR4BERTable END


        ''' <summary>
        ''' Row view built by the view's NewRow, tying that view to one inner HOCDGR4BERRow.
        ''' </summary>
        Public Class HOCDGR4BERRowView
            Inherits BaseTypes.P6.ADRS.HOCDGR4BERView.HOCDGR4BERRowView
            Public Sub New(container As HOCDGR4BERView, innerRow As HOCDGR4BERTable.HOCDGR4BERRow)
                MyBase.New(container, innerRow)
            End Sub


        End Class 'HOCDGR4BERRowView

    End Class 'Class HOCDGR4BERView


End Namespace 'PO7DataClassLibrary.P6.ADRS
