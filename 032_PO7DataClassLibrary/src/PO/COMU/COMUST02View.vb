' Supplies the concrete view, table, row and row-view classes for COMUST02, each forwarding its
' constructor to the same-named type under PO7DataClassLibrary.BaseTypes. The table hangs under a
' COMUTable and creates two child tables, REFCONTEXTTable and REFIDTable, both taken directly from
' the base types. CreateView builds the view by testing the parent row's runtime type, and the
' view's NewRow wraps each table row in a COMUST02RowView bound to that view.
Imports ObroFen.Data
Imports PatConstants

Namespace PO.COMU

    Public Class COMUST02View
        Inherits PO7DataClassLibrary.BaseTypes.PO.COMU.COMUST02View

        ''' <summary>
        ''' Whole-table view with no parent; CreateView picks it when parentRow is Nothing.
        ''' </summary>
        Public Sub New(mt As COMUST02View.COMUST02Table)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' View of the COMUST02 rows reached from a COMU parent via the given relation; the
        ''' following overload does the same from the raw COMU table row.
        ''' </summary>
        Public Sub New(parentRow As COMUView.COMURowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As COMUView.COMUTable.COMURow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Allows a COMUST02 row as parent, so a relation whose parent is this entity can also
        ''' build this view.
        ''' </summary>
        Public Sub New(parentRow As COMUST02View.COMUST02RowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As COMUST02View.COMUST02Table.COMUST02Row, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Only a COMUST02Row is accepted; DirectCast throws InvalidCastException for other rows.
        ''' The wrapper holds this view as its container.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New COMUST02View.COMUST02RowView(Me, DirectCast(innerRow, COMUST02View.COMUST02Table.COMUST02Row))
        End Function

        ''' <summary>
        ''' Row-view type, matching NewRow(innerRow); the table's RowType gives the raw row type
        ''' instead.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(COMUST02View.COMUST02RowView)
            End Get
        End Property

        Public Class COMUST02Table
            Inherits PO7DataClassLibrary.BaseTypes.PO.COMU.COMUST02View.COMUST02Table

            ''' <summary>
            ''' Lets Clone create an empty instance without a parent table.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(parentTable As COMUView.COMUTable)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' Passing a new COMUST02Table to InitClone keeps the clone's type as this derived
            ''' class.
            ''' </summary>
            Public Overrides Function Clone() As ModelTable
                Return InitClone(New COMUST02View.COMUST02Table())
            End Function

            Protected Overrides Sub CreateChildTables()
                ' Both child tables receive this table as their parent table, context table first.
                Dim refContextTable As New PO7DataClassLibrary.BaseTypes.PO.COMU.COMUST02View.REFCONTEXTTable(Me)
                Dim refIdTable As New PO7DataClassLibrary.BaseTypes.PO.COMU.COMUST02View.REFIDTable(Me)
            End Sub

            ''' <summary>
            ''' Tested in order: no parent, COMU row view, COMU row, COMUST02 row view, COMUST02
            ''' row; an unmatched type falls back to MyBase.CreateView. For example, a
            ''' COMUST02RowView parent with relation r gives New COMUST02View(parentRow, r).
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                Dim d As ModelView
                If parentRow Is Nothing Then
                    d = New COMUST02View(Me)
                ElseIf TypeOf parentRow Is COMUView.COMURowView Then
                    d = New COMUST02View(DirectCast(parentRow, COMUView.COMURowView), parentRelation)
                ElseIf TypeOf parentRow Is COMUView.COMUTable.COMURow Then
                    d = New COMUST02View(DirectCast(parentRow, COMUView.COMUTable.COMURow), parentRelation)
                ElseIf TypeOf parentRow Is COMUST02View.COMUST02RowView Then
                    d = New COMUST02View(DirectCast(parentRow, COMUST02View.COMUST02RowView), parentRelation)
                ElseIf TypeOf parentRow Is COMUST02View.COMUST02Table.COMUST02Row Then
                    d = New COMUST02View(DirectCast(parentRow, COMUST02View.COMUST02Table.COMUST02Row), parentRelation)
                Else
                    d = MyBase.CreateView(parentRelation, parentRow)
                End If
                Return d
            End Function

            ''' <summary>
            ''' The row is created for this table and initialised by InitRow before being returned.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New COMUST02View.COMUST02Table.COMUST02Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(COMUST02View.COMUST02Table.COMUST02Row)
                End Get
            End Property

            Public Class COMUST02Row
                Inherits PO7DataClassLibrary.BaseTypes.PO.COMU.COMUST02View.COMUST02Table.COMUST02Row

                Public Sub New(table As COMUST02View.COMUST02Table)
                    MyBase.New(table)
                End Sub

            End Class

        End Class


        ''' <summary>
        ''' COMUST02RowView rappresentation object for COMUST02
        ''' </summary>
        Public Class COMUST02RowView
            Inherits PO7DataClassLibrary.BaseTypes.PO.COMU.COMUST02View.COMUST02RowView

            ''' <summary>
            ''' Built by COMUST02View.NewRow(innerRow), which hands over the view and the row it
            ''' wraps.
            ''' </summary>
            Public Sub New(container As COMUST02View, innerRow As COMUST02View.COMUST02Table.COMUST02Row)
                MyBase.New(container, innerRow)
            End Sub

        End Class


    End Class


End Namespace
