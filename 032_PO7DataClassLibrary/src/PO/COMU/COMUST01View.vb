' Supplies the concrete view, table, row and row-view classes for COMUST01, each a thin subclass
' that forwards construction to the same-named type under PO7DataClassLibrary.BaseTypes. The table
' is built under a COMUTable and creates one child table, ADDRESSEETable, which is used straight
' from the base types with no subclass here. CreateView chooses a view constructor by the runtime
' type of the parent row, and NewRow on the view wraps each table row in a COMUST01RowView.
Imports ObroFen.Data
Imports PatConstants

Namespace PO.COMU

    Public Class COMUST01View
        Inherits PO7DataClassLibrary.BaseTypes.PO.COMU.COMUST01View

        ''' <summary>
        ''' Unfiltered view over the whole table; CreateView uses it when no parent row is given.
        ''' </summary>
        Public Sub New(mt As COMUST01View.COMUST01Table)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' View of the COMUST01 rows reached from a COMU parent through the relation; the next
        ''' overload accepts the raw COMU table row instead of its row view.
        ''' </summary>
        Public Sub New(parentRow As COMUView.COMURowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As COMUView.COMUTable.COMURow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' A COMUST01 row can itself be the parent, covering relations that start from this entity.
        ''' </summary>
        Public Sub New(parentRow As COMUST01View.COMUST01RowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As COMUST01View.COMUST01Table.COMUST01Row, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' DirectCast throws InvalidCastException if innerRow is not a COMUST01Row; the wrapper is
        ''' tied to this view as its container.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New COMUST01View.COMUST01RowView(Me, DirectCast(innerRow, COMUST01View.COMUST01Table.COMUST01Row))
        End Function

        ''' <summary>
        ''' Reports the row-view type that NewRow(innerRow) yields; the table's RowType reports the
        ''' raw row type.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(COMUST01View.COMUST01RowView)
            End Get
        End Property

        Public Class COMUST01Table
            Inherits PO7DataClassLibrary.BaseTypes.PO.COMU.COMUST01View.COMUST01Table

            ''' <summary>
            ''' Protected parameterless constructor that gives Clone an instance with no parent
            ''' table.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(parentTable As COMUView.COMUTable)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' InitClone receives a new instance of this derived type, so the clone stays a
            ''' COMUST01Table.
            ''' </summary>
            Public Overrides Function Clone() As ModelTable
                Return InitClone(New COMUST01View.COMUST01Table())
            End Function

            Protected Overrides Sub CreateChildTables()
                ' The addressee table is built with this table as its parent table.
                Dim addresseeTable As New PO7DataClassLibrary.BaseTypes.PO.COMU.COMUST01View.ADDRESSEETable(Me)
            End Sub

            ''' <summary>
            ''' First match wins, in this order: no parent, COMU row view, COMU row, COMUST01 row
            ''' view, COMUST01 row; other types go to MyBase.CreateView. For example, a COMURow
            ''' parent with relation r returns New COMUST01View(parentRow, r).
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                Dim d As ModelView
                If parentRow Is Nothing Then
                    d = New COMUST01View(Me)
                ElseIf TypeOf parentRow Is COMUView.COMURowView Then
                    d = New COMUST01View(DirectCast(parentRow, COMUView.COMURowView), parentRelation)
                ElseIf TypeOf parentRow Is COMUView.COMUTable.COMURow Then
                    d = New COMUST01View(DirectCast(parentRow, COMUView.COMUTable.COMURow), parentRelation)
                ElseIf TypeOf parentRow Is COMUST01View.COMUST01RowView Then
                    d = New COMUST01View(DirectCast(parentRow, COMUST01View.COMUST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is COMUST01View.COMUST01Table.COMUST01Row Then
                    d = New COMUST01View(DirectCast(parentRow, COMUST01View.COMUST01Table.COMUST01Row), parentRelation)
                Else
                    d = MyBase.CreateView(parentRelation, parentRow)
                End If
                Return d
            End Function

            ''' <summary>
            ''' Creates a row bound to this table and passes it through InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New COMUST01View.COMUST01Table.COMUST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(COMUST01View.COMUST01Table.COMUST01Row)
                End Get
            End Property

            Public Class COMUST01Row
                Inherits PO7DataClassLibrary.BaseTypes.PO.COMU.COMUST01View.COMUST01Table.COMUST01Row

                Public Sub New(table As COMUST01View.COMUST01Table)
                    MyBase.New(table)
                End Sub

            End Class

        End Class


        ''' <summary>
        ''' COMUST01RowView rappresentation object for COMUST01
        ''' </summary>
        Public Class COMUST01RowView
            Inherits PO7DataClassLibrary.BaseTypes.PO.COMU.COMUST01View.COMUST01RowView

            ''' <summary>
            ''' COMUST01View.NewRow(innerRow) provides the container view and the row being wrapped.
            ''' </summary>
            Public Sub New(container As COMUST01View, innerRow As COMUST01View.COMUST01Table.COMUST01Row)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

End Namespace
