' Specializes the base classes for RECOST01ST01 rows, a table created under RECOST01Table that
' owns a CLASS_BER child table of its own. The view turns raw rows into RECOST01ST01RowView
' objects. The nested table creates raw rows, clones itself through a protected parameterless
' constructor, and selects a view constructor from the type of the parent row. Views can be rooted
' at the table, under a RECOST01 row or row view, or under a row of this same type.
Imports ObroFen.Data

Namespace PI.RECO


Public Class RECOST01ST01View
    Inherits BaseTypes.PI.RECO.RECOST01ST01View

    ''' <summary>
    ''' Builds a view over the whole table; CreateView uses this when parentRow is Nothing.
    ''' </summary>
    Public Sub New(mt As RECOST01ST01Table)
        MyBase.New(mt)
    End Sub

    Public Sub New(parentRow As RECOST01View.RECOST01RowView, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As RECOST01View.RECOST01Table.RECOST01Row, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Accepting a row view of this same type lets a relation nest RECOST01ST01 rows beneath one
    ''' another.
    ''' </summary>
    Public Sub New(parentRow As RECOST01ST01RowView, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As RECOST01ST01Table.RECOST01ST01Row, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' DirectCast throws InvalidCastException unless innerRow is a RECOST01ST01Row, so this view
    ''' can wrap only rows of its own table.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        Return New RECOST01ST01RowView(Me, DirectCast(innerRow, RECOST01ST01Table.RECOST01ST01Row))
    End Function

    ''' <summary>
    ''' Reports the row view type, not the raw row type, to match what NewRow(innerRow) returns.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(RECOST01ST01RowView)
        End Get
    End Property

    Public Class RECOST01ST01Table
        Inherits BaseTypes.PI.RECO.RECOST01ST01View.RECOST01ST01Table

        ''' <summary>
        ''' The parent-less instance exists only for Clone, which hands it to InitClone.
        ''' </summary>
        Protected Sub New()
        End Sub

        Public Sub New(parentTable As RECOST01View.RECOST01Table)
            MyBase.New(parentTable)
        End Sub

        Public Overrides Function Clone() As ModelTable
            Return InitClone(New RECOST01ST01Table())
        End Function

        ''' <summary>
        ''' Passing Me makes this table the parent of the CLASS_BER table created here.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim classBers As New BaseTypes.PI.RECO.RECOST01ST01View.CLASS_BERTable(Me)
        End Sub

        ''' <summary>
        ''' Row views are tested before raw rows for each parent kind. For example, a RECOST01Row
        ''' parent builds a view under that row through parentRelation. A Nothing parent yields a
        ''' view over the whole table, and any unlisted type is passed on to the base
        ''' implementation.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
            Dim view As ModelView
            If parentRow Is Nothing Then
                view = New RECOST01ST01View(Me)
            ElseIf TypeOf parentRow Is RECOST01View.RECOST01RowView Then
                view = New RECOST01ST01View(DirectCast(parentRow, RECOST01View.RECOST01RowView), parentRelation)
            ElseIf TypeOf parentRow Is RECOST01View.RECOST01Table.RECOST01Row Then
                view = New RECOST01ST01View(DirectCast(parentRow, RECOST01View.RECOST01Table.RECOST01Row), parentRelation)
            ElseIf TypeOf parentRow Is RECOST01ST01RowView Then
                view = New RECOST01ST01View(DirectCast(parentRow, RECOST01ST01RowView), parentRelation)
            ElseIf TypeOf parentRow Is RECOST01ST01Row Then
                view = New RECOST01ST01View(DirectCast(parentRow, RECOST01ST01Row), parentRelation)
            Else
                view = MyBase.CreateView(parentRelation, parentRow)
            End If
            Return view
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New RECOST01ST01Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(RECOST01ST01Row)
            End Get
        End Property

        Public Class RECOST01ST01Row
            Inherits BaseTypes.PI.RECO.RECOST01ST01View.RECOST01ST01Table.RECOST01ST01Row

            Public Sub New(table As RECOST01ST01View.RECOST01ST01Table)
                MyBase.New(table)
            End Sub
        End Class
    End Class

    Public Class RECOST01ST01RowView
        Inherits BaseTypes.PI.RECO.RECOST01ST01View.RECOST01ST01RowView

        Public Sub New(container As RECOST01ST01View, innerRow As RECOST01ST01Table.RECOST01ST01Row)
            MyBase.New(container, innerRow)
        End Sub
    End Class
End Class

End Namespace
