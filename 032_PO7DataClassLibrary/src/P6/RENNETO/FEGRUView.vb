' Provides the typed FEGRU view, table, row and row-view classes under RENNETO as thin layers over
' the generated base types. The table creates typed rows and, through CreateView, picks a view
' constructor by the runtime type of the parent row. The view wraps each inner row in a
' FEGRURowView. Unlike BV_BETRAEGE, this table defines no child tables.
Option Strict On

Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Collections

Namespace P6.RENNETO
    Public Class FEGRUView
        Inherits BaseTypes.P6.RENNETO.FEGRUView

        ''' <summary>
        ''' View over the whole FEGRU table with no parent; CreateView chooses it for a parent of
        ''' Nothing.
        ''' </summary>
        Public Sub New(ByVal mt As FEGRUTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Parent-bound constructors cover RENNETO row views and rows as well as FEGRU row views
        ''' and rows.
        ''' </summary>
        Public Sub New(ByVal parentRow As RENNETOView.RENNETORowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As RENNETOView.RENNETOTable.RENNETORow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As FEGRURowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As FEGRUTable.FEGRURow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' The inner row must be a FEGRURow; any other class throws at the cast.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New FEGRURowView(Me, CType(innerRow, FEGRUTable.FEGRURow))
        End Function

        ''' <summary>
        ''' Reports the row-view class, matching what NewRow wraps.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(FEGRURowView)
            End Get
        End Property

        Public Class FEGRUTable
            Inherits BaseTypes.P6.RENNETO.FEGRUView.FEGRUTable

            ''' <summary>
            ''' Empty-table constructor that Clone relies on.
            ''' </summary>
            Protected Sub New()
                MyBase.New()

            End Sub

            Public Sub New(ByVal parentTable As RENNETOView.RENNETOTable)
                MyBase.New(parentTable)
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' InitClone receives a new FEGRUTable, so the clone stays of this derived class.
                Return InitClone(New FEGRUTable)
            End Function

            ''' <summary>
            ''' Dispatches on the parent row's runtime type; a parent of any other type is left to
            ''' the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New FEGRUView(Me)
                ElseIf TypeOf parentRow Is RENNETOView.RENNETORowView Then
                    Return New FEGRUView(CType(parentRow, RENNETOView.RENNETORowView), parentRelation)
                ElseIf TypeOf parentRow Is RENNETOView.RENNETOTable.RENNETORow Then
                    Return New FEGRUView(CType(parentRow, RENNETOView.RENNETOTable.RENNETORow), parentRelation)
                ElseIf TypeOf parentRow Is FEGRURowView Then
                    Return New FEGRUView(CType(parentRow, FEGRURowView), parentRelation)
                ElseIf TypeOf parentRow Is FEGRUTable.FEGRURow Then
                    Return New FEGRUView(CType(parentRow, FEGRUTable.FEGRURow), parentRelation)
                End If

                Return MyBase.CreateView(parentRelation, parentRow)
            End Function


            ''' <summary>
            ''' New rows are always the typed FEGRURow and always go through InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return MyBase.InitRow(New FEGRURow(Me))
            End Function


            ''' <summary>
            ''' Table-side row class, the counterpart of the view's RowType.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(FEGRURow)
                End Get
            End Property


#Region "Typed row definition"
            ''' <summary>
            ''' Typed FEGRU table row; FEGRURowView wraps it as its inner row.
            ''' </summary>
            Public Class FEGRURow
                Inherits BaseTypes.P6.RENNETO.FEGRUView.FEGRUTable.FEGRURow

                Public Sub New(ByVal table As FEGRUTable)
                    MyBase.New(table)

                End Sub
            End Class
#End Region
        End Class

        ''' <summary>
        ''' Binds one FEGRURow to its FEGRUView container.
        ''' </summary>
        Public Class FEGRURowView
            Inherits BaseTypes.P6.RENNETO.FEGRUView.FEGRURowView


            Public Sub New(ByVal container As FEGRUView, ByVal innerRow As FEGRUTable.FEGRURow)
                MyBase.New(container, innerRow)

            End Sub
        End Class


    End Class
End Namespace
