' Typed subclasses of the base LFLD4VALUEDB view, table, row and row view. The table is
' constructed under an LFLDTable. When asked for a view, it matches the run-time type of the
' parent row against four known types and calls the matching view constructor with the relation.
' The view turns each inner row into an LFLD4VALUEDBRowView through NewRow. Clone and NewRow on
' the table create instances of these derived classes, which keeps the types the framework sees in
' line with the RowType properties.
Namespace PS.LFLD

Public Class LFLD4VALUEDBView
    Inherits BaseTypes.PS.LFLD.LFLD4VALUEDBView

    ''' <summary>
    ''' Used by CreateView for a null parent row; the view covers the given table with no parent
    ''' binding.
    ''' </summary>
    Public Sub New(ByVal mt As LFLD4VALUEDBView.LFLD4VALUEDBTable)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' The static type of parentRow decides which base constructor runs; the same four parent kinds
    ''' are accepted here as CreateView tests for.
    ''' </summary>
    Public Sub New(parentRow As LFLDView.LFLDRowView, relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As LFLDView.LFLDTable.LFLDRow, relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Accepts a row view of this same table as parent, so these rows can also be reached through a
    ''' relation from one another.
    ''' </summary>
    Public Sub New(parentRow As LFLD4VALUEDBView.LFLD4VALUEDBRowView, relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As LFLD4VALUEDBView.LFLD4VALUEDBTable.LFLD4VALUEDBRow, relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' DirectCast fails with InvalidCastException unless innerRow is an LFLD4VALUEDBRow, the type
    ''' this table's NewRow produces.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New LFLD4VALUEDBView.LFLD4VALUEDBRowView(Me, DirectCast(innerRow, LFLD4VALUEDBView.LFLD4VALUEDBTable.LFLD4VALUEDBRow))
    End Function

    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(LFLD4VALUEDBView.LFLD4VALUEDBRowView)
        End Get
    End Property

    Public Class LFLD4VALUEDBTable
        Inherits BaseTypes.PS.LFLD.LFLD4VALUEDBView.LFLD4VALUEDBTable

        ''' <summary>
        ''' Empty protected constructor, reachable from Clone, giving a table not yet attached to
        ''' any parent.
        ''' </summary>
        Protected Sub New()
        End Sub

        Public Sub New(parentTable As LFLDView.LFLDTable)
            MyBase.New(parentTable)
        End Sub

        ''' <summary>
        ''' Creating the empty instance here instead of in the base class keeps the clone's type
        ''' LFLD4VALUEDBTable.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New LFLD4VALUEDBView.LFLD4VALUEDBTable())
        End Function

        ''' <summary>
        ''' A null parent row gives a plain view over this table; each recognised parent type gets
        ''' the constructor with the relation; anything else is delegated to the base class.
        ''' Example: a parent that is an LFLD4VALUEDBRowView fails the two LFLD tests and takes the
        ''' third branch.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New LFLD4VALUEDBView(Me)
            ElseIf TypeOf parentRow Is LFLDView.LFLDRowView Then
                ' TryCast is safe from Nothing here because the preceding TypeOf succeeded; it
                ' only fixes the overload.
                Return New LFLD4VALUEDBView(TryCast(parentRow, LFLDView.LFLDRowView), parentRelation)
            ElseIf TypeOf parentRow Is LFLDView.LFLDTable.LFLDRow Then
                Return New LFLD4VALUEDBView(TryCast(parentRow, LFLDView.LFLDTable.LFLDRow), parentRelation)
            ElseIf TypeOf parentRow Is LFLD4VALUEDBView.LFLD4VALUEDBRowView Then
                Return New LFLD4VALUEDBView(TryCast(parentRow, LFLD4VALUEDBView.LFLD4VALUEDBRowView), parentRelation)
            ElseIf TypeOf parentRow Is LFLD4VALUEDBView.LFLD4VALUEDBTable.LFLD4VALUEDBRow Then
                Return New LFLD4VALUEDBView(TryCast(parentRow, LFLD4VALUEDBView.LFLD4VALUEDBTable.LFLD4VALUEDBRow), parentRelation)
            End If

            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            ' New rows are LFLD4VALUEDBRow instances owned by this table and pass through InitRow
            ' first.
            Return InitRow(New LFLD4VALUEDBView.LFLD4VALUEDBTable.LFLD4VALUEDBRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(LFLD4VALUEDBView.LFLD4VALUEDBTable.LFLD4VALUEDBRow)
            End Get
        End Property

        Public Class LFLD4VALUEDBRow
            Inherits BaseTypes.PS.LFLD.LFLD4VALUEDBView.LFLD4VALUEDBTable.LFLD4VALUEDBRow

            Public Sub New(ByVal table As LFLD4VALUEDBView.LFLD4VALUEDBTable)
                MyBase.New(table)
            End Sub
        End Class
    End Class

    Public Class LFLD4VALUEDBRowView
        Inherits BaseTypes.PS.LFLD.LFLD4VALUEDBView.LFLD4VALUEDBRowView

        Public Sub New(ByVal container As LFLD4VALUEDBView, ByVal innerRow As LFLD4VALUEDBView.LFLD4VALUEDBTable.LFLD4VALUEDBRow)
            MyBase.New(container, innerRow)
        End Sub
    End Class

End Class


End Namespace
