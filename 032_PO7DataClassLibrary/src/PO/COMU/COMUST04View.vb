' Supplies the concrete view, table, row and row-view classes for COMUST04, each a thin subclass
' that forwards construction to the same-named type under PO7DataClassLibrary.BaseTypes. The table
' sits under a COMUTable and creates two child tables: the COMBOBOXDEFTable declared in this
' namespace, which adds its own value tables, and COMBOVARFIELDTable from the base types.
' CreateView selects a view constructor by the parent row's runtime type, and NewRow on the view
' wraps table rows in COMUST04RowView objects.
Imports ObroFen.Data
Imports PatConstants

Namespace PO.COMU

    Public Class COMUST04View
        Inherits PO7DataClassLibrary.BaseTypes.PO.COMU.COMUST04View

        ''' <summary>
        ''' Unfiltered view of the whole table, used by CreateView when there is no parent row.
        ''' </summary>
        Public Sub New(mt As COMUST04View.COMUST04Table)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' View of the COMUST04 rows reached from a COMU parent through the relation; the next
        ''' overload takes the raw COMU table row.
        ''' </summary>
        Public Sub New(parentRow As COMUView.COMURowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As COMUView.COMUTable.COMURow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' A COMUST04 row may also be the parent, covering relations that start from this entity.
        ''' </summary>
        Public Sub New(parentRow As COMUST04View.COMUST04RowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As COMUST04View.COMUST04Table.COMUST04Row, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' DirectCast throws InvalidCastException unless innerRow is a COMUST04Row; the wrapper
        ''' keeps this view as container.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New COMUST04View.COMUST04RowView(Me, DirectCast(innerRow, COMUST04View.COMUST04Table.COMUST04Row))
        End Function

        ''' <summary>
        ''' Same type NewRow(innerRow) returns; the table's RowType reports the unwrapped row type.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(COMUST04View.COMUST04RowView)
            End Get
        End Property

        Public Class COMUST04Table
            Inherits PO7DataClassLibrary.BaseTypes.PO.COMU.COMUST04View.COMUST04Table

            ''' <summary>
            ''' Gives Clone a way to build an instance without a parent table.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(parentTable As COMUView.COMUTable)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' InitClone gets a new COMUST04Table, so the clone is this derived type.
            ''' </summary>
            Public Overrides Function Clone() As ModelTable
                Return InitClone(New COMUST04View.COMUST04Table())
            End Function

            Protected Overrides Sub CreateChildTables()
                ' This namespace's COMBOBOXDEFTable is used here, so its own CreateChildTables
                ' adds the value tables beneath it; each child gets this table as its parent.
                Dim comboBoxDefTable As New COMBOBOXDEFView.COMBOBOXDEFTable(Me)
                Dim comboVarFieldTable As New PO7DataClassLibrary.BaseTypes.PO.COMU.COMUST04View.COMBOVARFIELDTable(Me)
            End Sub

            ''' <summary>
            ''' Checked in order: no parent, COMU row view, COMU row, COMUST04 row view, COMUST04
            ''' row; any other type goes to MyBase.CreateView. For example, a COMURowView parent
            ''' with relation r gives New COMUST04View(parentRow, r).
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                Dim d As ModelView
                If parentRow Is Nothing Then
                    d = New COMUST04View(Me)
                ElseIf TypeOf parentRow Is COMUView.COMURowView Then
                    d = New COMUST04View(DirectCast(parentRow, COMUView.COMURowView), parentRelation)
                ElseIf TypeOf parentRow Is COMUView.COMUTable.COMURow Then
                    d = New COMUST04View(DirectCast(parentRow, COMUView.COMUTable.COMURow), parentRelation)
                ElseIf TypeOf parentRow Is COMUST04View.COMUST04RowView Then
                    d = New COMUST04View(DirectCast(parentRow, COMUST04View.COMUST04RowView), parentRelation)
                ElseIf TypeOf parentRow Is COMUST04View.COMUST04Table.COMUST04Row Then
                    d = New COMUST04View(DirectCast(parentRow, COMUST04View.COMUST04Table.COMUST04Row), parentRelation)
                Else
                    d = MyBase.CreateView(parentRelation, parentRow)
                End If
                Return d
            End Function

            ''' <summary>
            ''' Creates a row owned by this table and runs it through InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New COMUST04View.COMUST04Table.COMUST04Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(COMUST04View.COMUST04Table.COMUST04Row)
                End Get
            End Property

            Public Class COMUST04Row
                Inherits PO7DataClassLibrary.BaseTypes.PO.COMU.COMUST04View.COMUST04Table.COMUST04Row

                Public Sub New(table As COMUST04View.COMUST04Table)
                    MyBase.New(table)
                End Sub

            End Class

        End Class


        ''' <summary>
        ''' COMUST04RowView rappresentation object for COMUST04
        ''' </summary>
        Public Class COMUST04RowView
            Inherits PO7DataClassLibrary.BaseTypes.PO.COMU.COMUST04View.COMUST04RowView

            ''' <summary>
            ''' COMUST04View.NewRow(innerRow) passes in the view and the table row being wrapped.
            ''' </summary>
            Public Sub New(container As COMUST04View, innerRow As COMUST04View.COMUST04Table.COMUST04Row)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

End Namespace
