' Typed subclasses of the base FICONTEXT view, table, row and row view, laid out the same way as
' the other LFLD child tables. FICONTEXTTable is created under an LFLDTable. Its CreateView turns
' a parent row of one of four known types into a view bound through the given relation, and leaves
' other row types to the base class. The view's NewRow wraps table rows as FICONTEXTRowView, and
' both RowType properties name these derived classes.
Namespace PS.LFLD

Public Class FICONTEXTView
    Inherits BaseTypes.PS.LFLD.FICONTEXTView

    ''' <summary>
    ''' Unparented view over a whole FICONTEXT table; this is what CreateView returns when no parent
    ''' row is given.
    ''' </summary>
    Public Sub New(ByVal mt As FICONTEXTView.FICONTEXTTable)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' Binds the view to a parent LFLD row view through the relation; the sibling overloads cover a
    ''' raw LFLD row and rows of this own table.
    ''' </summary>
    Public Sub New(parentRow As LFLDView.LFLDRowView, relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As LFLDView.LFLDTable.LFLDRow, relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As FICONTEXTView.FICONTEXTRowView, relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As FICONTEXTView.FICONTEXTTable.FICONTEXTRow, relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' The inner row must be a FICONTEXTRow, otherwise DirectCast throws; rows made by
    ''' FICONTEXTTable.NewRow satisfy this.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New FICONTEXTView.FICONTEXTRowView(Me, DirectCast(innerRow, FICONTEXTView.FICONTEXTTable.FICONTEXTRow))
    End Function

    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(FICONTEXTView.FICONTEXTRowView)
        End Get
    End Property

    Public Class FICONTEXTTable
        Inherits BaseTypes.PS.LFLD.FICONTEXTView.FICONTEXTTable

        ''' <summary>
        ''' Left protected and empty so that Clone can create a bare instance without a parent
        ''' table.
        ''' </summary>
        Protected Sub New()
        End Sub

        Public Sub New(parentTable As LFLDView.LFLDTable)
            MyBase.New(parentTable)
        End Sub

        ''' <summary>
        ''' InitClone receives a new FICONTEXTTable, so the clone is the derived class and not the
        ''' base type.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New FICONTEXTView.FICONTEXTTable())
        End Function

        ''' <summary>
        ''' Order of tests: Nothing first, then LFLD row view, LFLD row, own row view and own row. A
        ''' parent that matches none of them goes to MyBase.CreateView.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New FICONTEXTView(Me)
            ElseIf TypeOf parentRow Is LFLDView.LFLDRowView Then
                ' TypeOf has already matched, so TryCast never returns Nothing in this branch and
                ' only steers overload resolution.
                Return New FICONTEXTView(TryCast(parentRow, LFLDView.LFLDRowView), parentRelation)
            ElseIf TypeOf parentRow Is LFLDView.LFLDTable.LFLDRow Then
                Return New FICONTEXTView(TryCast(parentRow, LFLDView.LFLDTable.LFLDRow), parentRelation)
            ElseIf TypeOf parentRow Is FICONTEXTView.FICONTEXTRowView Then
                Return New FICONTEXTView(TryCast(parentRow, FICONTEXTView.FICONTEXTRowView), parentRelation)
            ElseIf TypeOf parentRow Is FICONTEXTView.FICONTEXTTable.FICONTEXTRow Then
                Return New FICONTEXTView(TryCast(parentRow, FICONTEXTView.FICONTEXTTable.FICONTEXTRow), parentRelation)
            End If

            ' Reached only for a non-null parent row of some other type.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        ''' <summary>
        ''' Returns a FICONTEXTRow owned by this table after InitRow has processed it.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New FICONTEXTView.FICONTEXTTable.FICONTEXTRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(FICONTEXTView.FICONTEXTTable.FICONTEXTRow)
            End Get
        End Property

        Public Class FICONTEXTRow
            Inherits BaseTypes.PS.LFLD.FICONTEXTView.FICONTEXTTable.FICONTEXTRow

            Public Sub New(ByVal table As FICONTEXTView.FICONTEXTTable)
                MyBase.New(table)
            End Sub
        End Class
    End Class

    Public Class FICONTEXTRowView
        Inherits BaseTypes.PS.LFLD.FICONTEXTView.FICONTEXTRowView

        Public Sub New(ByVal container As FICONTEXTView, ByVal innerRow As FICONTEXTView.FICONTEXTTable.FICONTEXTRow)
            MyBase.New(container, innerRow)
        End Sub
    End Class

End Class


End Namespace
