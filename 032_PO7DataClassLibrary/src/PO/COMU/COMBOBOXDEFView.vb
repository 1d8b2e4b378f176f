' Supplies the concrete view, table, row and row-view classes for COMBOBOXDEF, each a thin
' subclass that passes its constructor arguments to the same-named type under
' PO7DataClassLibrary.BaseTypes. The table is built under a COMUST04Table and creates three child
' tables of its own, the VALUEST00, 01 and 02 tables. CreateView picks a view constructor from the
' runtime type of the parent row. The view's NewRow wraps each table row in a COMBOBOXDEFRowView,
' so callers going through the base types still get the classes declared here.
Imports ObroFen.Data
Imports PatConstants

Namespace PO.COMU

    Public Class COMBOBOXDEFView
        Inherits PO7DataClassLibrary.BaseTypes.PO.COMU.COMBOBOXDEFView

        ''' <summary>
        ''' Builds a view over the whole table with no parent row; CreateView uses it when parentRow
        ''' is Nothing.
        ''' </summary>
        Public Sub New(mt As COMBOBOXDEFView.COMBOBOXDEFTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Builds a view of the rows reached from a COMUST04 parent through the given relation; the
        ''' next overload does the same when the parent is the raw table row rather than its row
        ''' view.
        ''' </summary>
        Public Sub New(parentRow As COMUST04View.COMUST04RowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As COMUST04View.COMUST04Table.COMUST04Row, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Takes a COMBOBOXDEF row as parent, so a relation that starts from this same entity can
        ''' also yield this view.
        ''' </summary>
        Public Sub New(parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' DirectCast throws InvalidCastException unless innerRow is a COMBOBOXDEFRow, so only rows
        ''' of this table can be wrapped; the wrapper keeps this view as its container.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New COMBOBOXDEFView.COMBOBOXDEFRowView(Me, DirectCast(innerRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow))
        End Function

        ''' <summary>
        ''' Names the row-view type that NewRow(innerRow) produces, while the table's RowType names
        ''' the raw row type.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(COMBOBOXDEFView.COMBOBOXDEFRowView)
            End Get
        End Property

        Public Class COMBOBOXDEFTable
            Inherits PO7DataClassLibrary.BaseTypes.PO.COMU.COMBOBOXDEFView.COMBOBOXDEFTable

            ''' <summary>
            ''' Protected and parameterless so Clone can make an empty instance without a parent
            ''' table.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(parentTable As COMUST04View.COMUST04Table)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' Gives InitClone a fresh instance of this derived type, so the clone keeps
            ''' COMBOBOXDEFTable as its type.
            ''' </summary>
            Public Overrides Function Clone() As ModelTable
                Return InitClone(New COMBOBOXDEFView.COMBOBOXDEFTable())
            End Function

            ''' <summary>
            ''' Each value table is constructed with this table as its parent table.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim values00Table As New COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table(Me)
                Dim values01Table As New COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table(Me)
                Dim values02Table As New COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table(Me)
            End Sub

            ''' <summary>
            ''' Checks in order: no parent, COMUST04 row view, COMUST04 row, COMBOBOXDEF row view,
            ''' COMBOBOXDEF row; any other type falls to the base implementation. For example, a
            ''' COMUST04RowView parent with relation r gives New COMBOBOXDEFView(parentRow, r).
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                Dim d As ModelView
                If parentRow Is Nothing Then
                    d = New COMBOBOXDEFView(Me)
                ElseIf TypeOf parentRow Is COMUST04View.COMUST04RowView Then
                    d = New COMBOBOXDEFView(DirectCast(parentRow, COMUST04View.COMUST04RowView), parentRelation)
                ElseIf TypeOf parentRow Is COMUST04View.COMUST04Table.COMUST04Row Then
                    d = New COMBOBOXDEFView(DirectCast(parentRow, COMUST04View.COMUST04Table.COMUST04Row), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
                    d = New COMBOBOXDEFView(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
                    d = New COMBOBOXDEFView(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
                Else
                    d = MyBase.CreateView(parentRelation, parentRow)
                End If
                Return d
            End Function

            ''' <summary>
            ''' The new row is bound to this table and passed through InitRow before it is returned.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
                End Get
            End Property

            Public Class COMBOBOXDEFRow
                Inherits PO7DataClassLibrary.BaseTypes.PO.COMU.COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow

                Public Sub New(table As COMBOBOXDEFView.COMBOBOXDEFTable)
                    MyBase.New(table)
                End Sub

            End Class

        End Class

        ''' <summary>
        ''' COMBOBOXDEFRowView rappresentation object for COMBOBOXDEF
        ''' </summary>
        Public Class COMBOBOXDEFRowView
            Inherits PO7DataClassLibrary.BaseTypes.PO.COMU.COMBOBOXDEFView.COMBOBOXDEFRowView

            ''' <summary>
            ''' COMBOBOXDEFView.NewRow(innerRow) supplies both the owning view and the table row it
            ''' wraps.
            ''' </summary>
            Public Sub New(container As COMBOBOXDEFView, innerRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class


    End Class


End Namespace
