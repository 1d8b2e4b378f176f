' Supplies the concrete view, table, row and row-view classes for COMBOBOXDEF_VALUEST00, each
' forwarding its constructor to the same-named type under PO7DataClassLibrary.BaseTypes. The table
' is created under a COMBOBOXDEFTable, which builds it in its CreateChildTables. Unlike its
' parent, this table declares no child tables of its own. CreateView selects a view constructor by
' the runtime type of the parent row, and the view's NewRow wraps table rows in
' COMBOBOXDEF_VALUEST00RowView objects tied to that view.
Imports ObroFen.Data
Imports PatConstants

Namespace PO.COMU

    Public Class COMBOBOXDEF_VALUEST00View
        Inherits PO7DataClassLibrary.BaseTypes.PO.COMU.COMBOBOXDEF_VALUEST00View

        ''' <summary>
        ''' View over the whole table with no parent row; this is the constructor CreateView uses
        ''' when parentRow is Nothing.
        ''' </summary>
        Public Sub New(mt As COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' View filtered to the rows related to a COMBOBOXDEF parent through the given relation;
        ''' the next overload takes the raw COMBOBOXDEF table row instead of its row view.
        ''' </summary>
        Public Sub New(parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Accepts a row of this same entity as parent, so CreateView can also serve a relation
        ''' that starts from COMBOBOXDEF_VALUEST00.
        ''' </summary>
        Public Sub New(parentRow As COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' innerRow must be a COMBOBOXDEF_VALUEST00Row, since DirectCast throws
        ''' InvalidCastException for any other type; the returned wrapper has this view as its
        ''' container.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView(Me, DirectCast(innerRow, COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row))
        End Function

        ''' <summary>
        ''' Matches the type that NewRow(innerRow) creates; the nested table's RowType reports the
        ''' unwrapped row type instead.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView)
            End Get
        End Property

        Public Class COMBOBOXDEF_VALUEST00Table
            Inherits PO7DataClassLibrary.BaseTypes.PO.COMU.COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table

            ''' <summary>
            ''' Used only by Clone here, which needs an instance with no parent table.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' A fresh COMBOBOXDEF_VALUEST00Table goes to InitClone, so the clone is this derived
            ''' type rather than the base one.
            ''' </summary>
            Public Overrides Function Clone() As ModelTable
                Return InitClone(New COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table())
            End Function

            ''' <summary>
            ''' Type tests run in order: no parent, COMBOBOXDEF row view, COMBOBOXDEF row, then row
            ''' view and row of this entity; the first match wins and anything else goes to
            ''' MyBase.CreateView. For example, parentRow Nothing returns New
            ''' COMBOBOXDEF_VALUEST00View(Me), an unfiltered view over this table.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                Dim d As ModelView
                If parentRow Is Nothing Then
                    d = New COMBOBOXDEF_VALUEST00View(Me)
                ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
                    d = New COMBOBOXDEF_VALUEST00View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
                    d = New COMBOBOXDEF_VALUEST00View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView Then
                    d = New COMBOBOXDEF_VALUEST00View(DirectCast(parentRow, COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row Then
                    d = New COMBOBOXDEF_VALUEST00View(DirectCast(parentRow, COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row), parentRelation)
                Else
                    d = MyBase.CreateView(parentRelation, parentRow)
                End If
                Return d
            End Function

            ''' <summary>
            ''' Creates a row owned by this table and runs it through InitRow before returning it.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row)
                End Get
            End Property

            Public Class COMBOBOXDEF_VALUEST00Row
                Inherits PO7DataClassLibrary.BaseTypes.PO.COMU.COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row

                Public Sub New(table As COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table)
                    MyBase.New(table)
                End Sub

            End Class

        End Class

        ''' <summary>
        ''' COMBOBOXDEF_VALUEST00RowView rappresentation object for COMBOBOXDEF_VALUEST00
        ''' </summary>
        Public Class COMBOBOXDEF_VALUEST00RowView
            Inherits PO7DataClassLibrary.BaseTypes.PO.COMU.COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView

            ''' <summary>
            ''' Called from COMBOBOXDEF_VALUEST00View.NewRow(innerRow), which passes the view itself
            ''' and the table row being wrapped.
            ''' </summary>
            Public Sub New(container As COMBOBOXDEF_VALUEST00View, innerRow As COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row)
                MyBase.New(container, innerRow)
            End Sub

        End Class


    End Class

End Namespace
