' Specializes the base classes for the combo-box value rows that sit beneath a COMBOBOXDEF table.
' The view wraps raw table rows in COMBOBOXDEF_VALUEST02RowView objects. The nested table creates
' raw rows, clones itself, and picks the view constructor that matches the parent row it is given.
' A view can be rooted at the table itself, under a COMBOBOXDEF row or row view, or under a row of
' its own type.
Imports ObroFen.Data

Namespace PI.RECO


    Public Class COMBOBOXDEF_VALUEST02View
        Inherits BaseTypes.PI.RECO.COMBOBOXDEF_VALUEST02View

        ''' <summary>
        ''' Builds a view over the whole table; CreateView uses this when it receives no parent row.
        ''' </summary>
        Public Sub New(mt As COMBOBOXDEF_VALUEST02Table)
            MyBase.New(mt)
        End Sub

        Public Sub New(parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Because rows of this same type are accepted as parents, a relation can lead from one
        ''' value row to further value rows.
        ''' </summary>
        Public Sub New(parentRow As COMBOBOXDEF_VALUEST02RowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Wraps a raw table row in its row view. DirectCast throws InvalidCastException if
        ''' innerRow is any other row type, so only COMBOBOXDEF_VALUEST02Row instances may reach
        ''' this method.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New COMBOBOXDEF_VALUEST02RowView(Me, DirectCast(innerRow, COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row))
        End Function

        ''' <summary>
        ''' Must match NewRow(innerRow): the view hands out COMBOBOXDEF_VALUEST02RowView objects,
        ''' not raw table rows.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(COMBOBOXDEF_VALUEST02RowView)
            End Get
        End Property

        Public Class COMBOBOXDEF_VALUEST02Table
            Inherits BaseTypes.PI.RECO.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table

            ''' <summary>
            ''' This constructor is protected and parameterless so that Clone can create an instance
            ''' without a parent table and pass it to InitClone.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
                MyBase.New(parentTable)
            End Sub

            Public Overrides Function Clone() As ModelTable
                Return InitClone(New COMBOBOXDEF_VALUEST02Table())
            End Function

            ''' <summary>
            ''' Chooses a constructor from the runtime type of parentRow, testing the row view
            ''' before the raw row for each parent kind. For example, a COMBOBOXDEFRowView parent
            ''' yields a view under that row through parentRelation. A Nothing parent gives a view
            ''' over the whole table, and any other type falls back to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                Dim view As ModelView
                If parentRow Is Nothing Then
                    view = New COMBOBOXDEF_VALUEST02View(Me)
                ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
                    view = New COMBOBOXDEF_VALUEST02View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
                    view = New COMBOBOXDEF_VALUEST02View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST02RowView Then
                    view = New COMBOBOXDEF_VALUEST02View(DirectCast(parentRow, COMBOBOXDEF_VALUEST02RowView), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST02Row Then
                    view = New COMBOBOXDEF_VALUEST02View(DirectCast(parentRow, COMBOBOXDEF_VALUEST02Row), parentRelation)
                Else
                    view = MyBase.CreateView(parentRelation, parentRow)
                End If
                Return view
            End Function

            ''' <summary>
            ''' The row passed to InitRow is already bound to this table.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New COMBOBOXDEF_VALUEST02Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(COMBOBOXDEF_VALUEST02Row)
                End Get
            End Property

            Public Class COMBOBOXDEF_VALUEST02Row
                Inherits BaseTypes.PI.RECO.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row

                Public Sub New(table As COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table)
                    MyBase.New(table)
                End Sub
            End Class
        End Class

        Public Class COMBOBOXDEF_VALUEST02RowView
            Inherits BaseTypes.PI.RECO.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView

            Public Sub New(container As COMBOBOXDEF_VALUEST02View, innerRow As COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row)
                MyBase.New(container, innerRow)
            End Sub
        End Class
    End Class

End Namespace
