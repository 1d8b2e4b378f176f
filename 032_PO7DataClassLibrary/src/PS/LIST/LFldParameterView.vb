' Typed view, table, row and row-view classes for LFldParameter, layered over the base types. The
' view constructors cast the parent row to the matching base type and pass it to the base class
' unchanged. The table's factory members (Clone, NewRow, CreateView, RowType) all produce the
' derived types, so rows created through this table are LFldParameterRow. The view's NewRow then
' wraps each one in an LFldParameterRowView. The view reports itself as GUI-compatible.
Imports ObroFen.Data
Imports System.ComponentModel

Namespace PS.LIST

    Public Class LFldParameterView
        Inherits BaseTypes.PS.LIST.LFldParameterView

        Public Sub New(ByVal mt As LFldParameterTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' The parent may be a LIST row view, a raw LIST row, or an LFldParameter row or row view.
        ''' Each cast selects the matching base-class overload.
        ''' </summary>
        Public Sub New(ByVal parentRow As LISTView.LISTRowView, ByVal relation As ModelRelation)
            MyBase.New(CType(parentRow, BaseTypes.PS.LIST.LISTView.LISTRowView), relation)
        End Sub

        Public Sub New(ByVal parentRow As LISTView.LISTTable.LISTRow, ByVal relation As ModelRelation)
            MyBase.New(CType(parentRow, BaseTypes.PS.LIST.LISTView.LISTTable.LISTRow), relation)
        End Sub

        Public Sub New(ByVal parentRow As LFldParameterView.LFldParameterRowView, ByVal relation As ModelRelation)
            MyBase.New(CType(parentRow, BaseTypes.PS.LIST.LFldParameterView.LFldParameterRowView), relation)
        End Sub

        Public Sub New(ByVal parentRow As LFldParameterView.LFldParameterTable.LFldParameterRow, ByVal relation As ModelRelation)
            MyBase.New(CType(parentRow, BaseTypes.PS.LIST.LFldParameterView.LFldParameterTable.LFldParameterRow), relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' CType throws InvalidCastException if the inner row is not an LFldParameterRow.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New LFldParameterRowView(Me, CType(innerRow, LFldParameterTable.LFldParameterRow))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(LFldParameterRowView)
            End Get
        End Property

        Public Class LFldParameterTable
            Inherits BaseTypes.PS.LIST.LFldParameterView.LFldParameterTable

            ''' <summary>
            ''' Parameterless constructor used by Clone, which creates an empty instance and passes
            ''' it to InitClone.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(ByVal document As LISTDocument)
                MyBase.New(document)
            End Sub

            Public Overrides Function Clone() As ModelTable
                Return InitClone(New LFldParameterTable)
            End Function

            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                ' Ignores both parentRelation and parentRow, and always returns a view over this
                ' whole table.
                Return New LFldParameterView(Me)
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Creates the derived row type so that the view's NewRow cast succeeds, then
                ' passes it through InitRow.
                Return InitRow(New LFldParameterRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(LFldParameterRow)
                End Get
            End Property

            Public Class LFldParameterRow
                Inherits BaseTypes.PS.LIST.LFldParameterView.LFldParameterTable.LFldParameterRow

                Public Sub New(ByVal table As LFldParameterTable)
                    MyBase.New(table)
                End Sub

            End Class

        End Class

        ''' <summary>
        ''' Adds nothing to the base row view. It exists so that RowType and NewRow can refer to a
        ''' type in this namespace.
        ''' </summary>
        Public Class LFldParameterRowView
            Inherits BaseTypes.PS.LIST.LFldParameterView.LFldParameterRowView

            Public Sub New(ByVal container As LFldParameterView, ByVal innerRow As LFldParameterTable.LFldParameterRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class
End Namespace
