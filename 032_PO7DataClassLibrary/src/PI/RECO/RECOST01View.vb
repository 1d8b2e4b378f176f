' Specializes the base classes for RECOST01 rows, a table placed under RECOTable. Its child tables
' are the customized RECOST01ST01 table and a base-type CLASSIFICATION_ID table. The view wraps
' raw rows in RECOST01RowView objects, and the nested table creates rows, clones itself, and
' chooses a view constructor from the parent row's type. Views can hang off the table, a RECO row
' or row view, or a RECOST01 row.
Imports ObroFen.Data

Namespace PI.RECO

Public Class RECOST01View
    Inherits BaseTypes.PI.RECO.RECOST01View

    Public Sub New(mt As RECOST01Table)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' Roots the view under a RECO row view; parentRelation selects which child rows of that parent
    ''' appear.
    ''' </summary>
    Public Sub New(parentRow As RECOView.RECORowView, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As RECOView.RECOTable.RECORow, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Taking a RECOST01 row view as parent lets a relation nest RECOST01 rows under each other.
    ''' </summary>
    Public Sub New(parentRow As RECOST01RowView, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As RECOST01Table.RECOST01Row, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' DirectCast throws InvalidCastException unless innerRow came from RECOST01Table.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        Return New RECOST01RowView(Me, DirectCast(innerRow, RECOST01Table.RECOST01Row))
    End Function

    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(RECOST01RowView)
        End Get
    End Property

    Public Class RECOST01Table
        Inherits BaseTypes.PI.RECO.RECOST01View.RECOST01Table

        ''' <summary>
        ''' Used only by Clone to obtain an empty instance that InitClone fills.
        ''' </summary>
        Protected Sub New()
        End Sub

        Public Sub New(parentTable As RECOView.RECOTable)
            MyBase.New(parentTable)
        End Sub

        Public Overrides Function Clone() As ModelTable
            Return InitClone(New RECOST01Table())
        End Function

        ''' <summary>
        ''' Both child tables get this table as their parent. The first is the customized
        ''' RECOST01ST01Table, which defines its own CLASS_BER child; the second is the base-type
        ''' CLASSIFICATION_ID table.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim st01Children As New RECOST01ST01View.RECOST01ST01Table(Me)
            Dim classificationIds As New BaseTypes.PI.RECO.RECOST01View.CLASSIFICATION_IDTable(Me)
        End Sub

        ''' <summary>
        ''' A Nothing parent gives a table-wide view. Otherwise RECO parents are matched first, then
        ''' RECOST01 parents, each testing the row view before the raw row. Unmatched types go to
        ''' the base CreateView.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
            Dim view As ModelView
            If parentRow Is Nothing Then
                view = New RECOST01View(Me)
            ElseIf TypeOf parentRow Is RECOView.RECORowView Then
                view = New RECOST01View(DirectCast(parentRow, RECOView.RECORowView), parentRelation)
            ElseIf TypeOf parentRow Is RECOView.RECOTable.RECORow Then
                view = New RECOST01View(DirectCast(parentRow, RECOView.RECOTable.RECORow), parentRelation)
            ElseIf TypeOf parentRow Is RECOST01RowView Then
                view = New RECOST01View(DirectCast(parentRow, RECOST01RowView), parentRelation)
            ElseIf TypeOf parentRow Is RECOST01Row Then
                view = New RECOST01View(DirectCast(parentRow, RECOST01Row), parentRelation)
            Else
                view = MyBase.CreateView(parentRelation, parentRow)
            End If
            Return view
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New RECOST01Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(RECOST01Row)
            End Get
        End Property

        Public Class RECOST01Row
            Inherits BaseTypes.PI.RECO.RECOST01View.RECOST01Table.RECOST01Row

            Public Sub New(table As RECOST01View.RECOST01Table)
                MyBase.New(table)
            End Sub
        End Class
    End Class

    Public Class RECOST01RowView
        Inherits BaseTypes.PI.RECO.RECOST01View.RECOST01RowView

        Public Sub New(container As RECOST01View, innerRow As RECOST01Table.RECOST01Row)
            MyBase.New(container, innerRow)
        End Sub
    End Class
End Class

End Namespace
