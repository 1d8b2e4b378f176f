' Typed view, table, row and row-view classes for LISTST02, layered over the base types with no
' extra data members. The view constructors take a LIST parent or a LISTST02 parent, each as a row
' view or a raw row, and pass the cast value to the base class. The table's factory members
' produce the derived types, and its CreateView picks a view constructor from the runtime type of
' the parent row. Rows made by the table are LISTST02Row, and the view's NewRow wraps each one in
' a LISTST02RowView. The view reports itself as GUI-compatible.
Imports ObroFen.Data
Imports System.ComponentModel

Namespace PS.LIST

    Public Class LISTST02View
        Inherits BaseTypes.PS.LIST.LISTST02View

        Public Sub New(ByVal mt As LISTST02Table)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' The cast to the base row-view type selects the base constructor overload for a LIST
        ''' parent.
        ''' </summary>
        Public Sub New(ByVal parentRow As LISTView.LISTRowView, ByVal relation As ModelRelation)
            MyBase.New(CType(parentRow, BaseTypes.PS.LIST.LISTView.LISTRowView), relation)
        End Sub

        Public Sub New(ByVal parentRow As LISTView.LISTTable.LISTRow, ByVal relation As ModelRelation)
            MyBase.New(CType(parentRow, BaseTypes.PS.LIST.LISTView.LISTTable.LISTRow), relation)
        End Sub

        Public Sub New(ByVal parentRow As LISTST02View.LISTST02RowView, ByVal relation As ModelRelation)
            MyBase.New(CType(parentRow, BaseTypes.PS.LIST.LISTST02View.LISTST02RowView), relation)
        End Sub

        Public Sub New(ByVal parentRow As LISTST02View.LISTST02Table.LISTST02Row, ByVal relation As ModelRelation)
            MyBase.New(CType(parentRow, BaseTypes.PS.LIST.LISTST02View.LISTST02Table.LISTST02Row), relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' CType throws InvalidCastException if the inner row is not a LISTST02Row.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New LISTST02RowView(Me, CType(innerRow, LISTST02Table.LISTST02Row))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(LISTST02RowView)
            End Get
        End Property

        Public Class LISTST02Table
            Inherits BaseTypes.PS.LIST.LISTST02View.LISTST02Table

            ''' <summary>
            ''' Empty instance used by Clone, which passes it to InitClone.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(ByVal parentTable As LISTView.LISTTable)
                MyBase.New(parentTable)
            End Sub

            Public Overrides Function Clone() As ModelTable
                Return InitClone(New LISTST02Table)
            End Function

            ''' <summary>
            ''' Dispatches on the runtime type of the parent. Nothing gives an unparented view, and
            ''' the four known parent types get their matching constructor with the relation.
            ''' Anything else falls back to the base class, so the order of the checks matters only
            ''' for types that match more than one test.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                If parentRow Is Nothing Then
                    Return New LISTST02View(Me)
                ElseIf TypeOf parentRow Is LISTView.LISTRowView Then
                    Return New LISTST02View(CType(parentRow, LISTView.LISTRowView), parentRelation)
                ElseIf TypeOf parentRow Is LISTView.LISTTable.LISTRow Then
                    Return New LISTST02View(CType(parentRow, LISTView.LISTTable.LISTRow), parentRelation)
                ElseIf TypeOf parentRow Is LISTST02View.LISTST02RowView Then
                    Return New LISTST02View(CType(parentRow, LISTST02View.LISTST02RowView), parentRelation)
                ElseIf TypeOf parentRow Is LISTST02View.LISTST02Table.LISTST02Row Then
                    Return New LISTST02View(CType(parentRow, LISTST02View.LISTST02Table.LISTST02Row), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Creates the derived row type so that the view's NewRow cast succeeds.
                Return InitRow(New LISTST02Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(LISTST02Row)
                End Get
            End Property

            Public Class LISTST02Row
                Inherits BaseTypes.PS.LIST.LISTST02View.LISTST02Table.LISTST02Row

                Public Sub New(ByVal table As LISTST02Table)
                    MyBase.New(table)
                End Sub

            End Class

        End Class

        ''' <summary>
        ''' Adds nothing to the base row view. It exists so that RowType and NewRow can refer to a
        ''' type in this namespace.
        ''' </summary>
        Public Class LISTST02RowView
            Inherits BaseTypes.PS.LIST.LISTST02View.LISTST02RowView

            Public Sub New(ByVal container As LISTST02View, ByVal innerRow As LISTST02Table.LISTST02Row)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class
End Namespace
