' Specializes the base classes for RQELST01 rows, a table created under RQELTable. Through its
' COMBOBOXDEF child table it leads on to the combo-box definitions and their values, and it also
' owns a base-type COMBOVARFIELD table. The view wraps raw rows in RQELST01RowView objects. The
' nested table creates rows, clones itself, and picks a view constructor from the parent row's
' type, so views can sit under the table, an RQEL row or row view, or an RQELST01 row.
Imports ObroFen.Data

Namespace PI.RQEL


Public Class RQELST01View
    Inherits BaseTypes.PI.RQEL.RQELST01View

    Public Sub New(mt As RQELST01Table)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' Roots the view under an RQEL row view; the relation decides which RQELST01 rows belong to
    ''' that parent.
    ''' </summary>
    Public Sub New(parentRow As RQELView.RQELRowView, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As RQELView.RQELTable.RQELRow, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Accepting RQELST01 row views as parents allows these rows to be nested through a relation.
    ''' </summary>
    Public Sub New(parentRow As RQELST01RowView, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As RQELST01Table.RQELST01Row, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' DirectCast throws InvalidCastException unless innerRow is an RQELST01Row, which ties this
    ''' view to its own table's rows.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        Return New RQELST01RowView(Me, DirectCast(innerRow, RQELST01Table.RQELST01Row))
    End Function

    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(RQELST01RowView)
        End Get
    End Property

    Public Class RQELST01Table
        Inherits BaseTypes.PI.RQEL.RQELST01View.RQELST01Table

        ''' <summary>
        ''' Kept protected for Clone, which needs a parentless instance to pass to InitClone.
        ''' </summary>
        Protected Sub New()
        End Sub

        Public Sub New(parentTable As RQELView.RQELTable)
            MyBase.New(parentTable)
        End Sub

        Public Overrides Function Clone() As ModelTable
            Return InitClone(New RQELST01Table())
        End Function

        ''' <summary>
        ''' Both child tables receive this table as their parent. COMBOBOXDEFTable is the customized
        ''' type, and its own child is the COMBOBOXDEF_VALUEST02 table.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim comboVarFields As New BaseTypes.PI.RQEL.RQELST01View.COMBOVARFIELDTable(Me)
            Dim comboBoxDefs As New COMBOBOXDEFView.COMBOBOXDEFTable(Me)
        End Sub

        ''' <summary>
        ''' With no parent row the view covers the whole table. RQEL parents are tested before
        ''' RQELST01 parents, with the row view before the raw row in each case. Any other type
        ''' falls back to the base CreateView.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
            Dim view As ModelView
            If parentRow Is Nothing Then
                view = New RQELST01View(Me)
            ElseIf TypeOf parentRow Is RQELView.RQELRowView Then
                view = New RQELST01View(DirectCast(parentRow, RQELView.RQELRowView), parentRelation)
            ElseIf TypeOf parentRow Is RQELView.RQELTable.RQELRow Then
                view = New RQELST01View(DirectCast(parentRow, RQELView.RQELTable.RQELRow), parentRelation)
            ElseIf TypeOf parentRow Is RQELST01RowView Then
                view = New RQELST01View(DirectCast(parentRow, RQELST01RowView), parentRelation)
            ElseIf TypeOf parentRow Is RQELST01Row Then
                view = New RQELST01View(DirectCast(parentRow, RQELST01Row), parentRelation)
            Else
                view = MyBase.CreateView(parentRelation, parentRow)
            End If
            Return view
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New RQELST01Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(RQELST01Row)
            End Get
        End Property

        Public Class RQELST01Row
            Inherits BaseTypes.PI.RQEL.RQELST01View.RQELST01Table.RQELST01Row

            Public Sub New(table As RQELST01View.RQELST01Table)
                MyBase.New(table)
            End Sub
        End Class
    End Class

    Public Class RQELST01RowView
        Inherits BaseTypes.PI.RQEL.RQELST01View.RQELST01RowView

        Public Sub New(container As RQELST01View, innerRow As RQELST01Table.RQELST01Row)
            MyBase.New(container, innerRow)
        End Sub
    End Class

End Class

End Namespace
