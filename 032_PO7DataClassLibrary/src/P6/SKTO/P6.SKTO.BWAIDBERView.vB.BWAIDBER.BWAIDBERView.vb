' Supplies the concrete view, table, row and row-view classes for the BWAIDBER data under SKTO,
' each a thin subclass of the matching BaseTypes class that forwards its arguments to the base.
' The table makes its rows through NewRow and its views through CreateView, which picks a view
' constructor by the kind of parent row it is given. The view then wraps each inner table row in a
' BWAIDBERRowView. Both the view and the table report their nested row class through RowType, so
' each RowType must stay in step with what the matching NewRow creates.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized.Interfaces
Imports PO7DataClassLibrary.P6.SKTO
Imports ObroFen.ComponentModel
Imports ObroFen.Data.QueryModel
Namespace P6.SKTO

    Public Class BWAIDBERView
        Inherits PO7DataClassLibrary.BaseTypes.P6.SKTO.BWAIDBERView

        Public Sub New(mt As BWAIDBERTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' A view can hang off an SKTO row, as a row view or a raw row, or off a row of its own
        ''' BWAIDBER type; every overload only hands the row and the relation to the base
        ''' constructor.
        ''' </summary>
        Public Sub New(parentRow As SKTOView.SKTORowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(parentRow As SKTOView.SKTOTable.SKTORow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(parentRow As BWAIDBERRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(parentRow As BWAIDBERTable.BWAIDBERRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property
        ''' <summary>
        ''' CType throws InvalidCastException if the base supplies a row that is not a BWAIDBERRow;
        ''' a Nothing row is passed on unchanged.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New BWAIDBERRowView(Me, CType(innerRow, PO7DataClassLibrary.P6.SKTO.BWAIDBERView.BWAIDBERTable.BWAIDBERRow))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(PO7DataClassLibrary.P6.SKTO.BWAIDBERView.BWAIDBERRowView)
            End Get
        End Property

        Public Class BWAIDBERTable
            Inherits PO7DataClassLibrary.BaseTypes.P6.SKTO.BWAIDBERView.BWAIDBERTable

            ''' <summary>
            ''' Clone relies on this parameterless form to get a fresh instance with no parent
            ''' table, which it hands to InitClone.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub
            Public Sub New(parentTable As SKTOView.SKTOTable)
                MyBase.New(parentTable)
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New BWAIDBERTable())
            End Function

            ''' <summary>
            ''' The checks run in order and the first match wins: Nothing yields a view over the
            ''' whole table, while an SKTORowView, for example, is cast and paired with
            ''' parentRelation in a new view. Any row of another type falls through to the base
            ''' CreateView.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                If parentRow Is Nothing Then
                    Return New BWAIDBERView(Me)
                ElseIf TypeOf parentRow Is SKTOView.SKTORowView Then
                    Return New BWAIDBERView(DirectCast(parentRow, SKTOView.SKTORowView), parentRelation)
                ElseIf TypeOf parentRow Is SKTOView.SKTOTable.SKTORow Then
                    Return New BWAIDBERView(DirectCast(parentRow, SKTOView.SKTOTable.SKTORow), parentRelation)
                ElseIf TypeOf parentRow Is BWAIDBERRowView Then
                    Return New BWAIDBERView(DirectCast(parentRow, BWAIDBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is BWAIDBERTable.BWAIDBERRow Then
                    Return New BWAIDBERView(DirectCast(parentRow, BWAIDBERTable.BWAIDBERRow), parentRelation)
                End If

                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' The row is built with this table as its owner before InitRow sees it, so InitRow
            ''' always gets the typed BWAIDBERRow that RowType reports.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return MyBase.InitRow(New BWAIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(PO7DataClassLibrary.P6.SKTO.BWAIDBERView.BWAIDBERTable.BWAIDBERRow)
                End Get
            End Property

            Public Class BWAIDBERRow
                Inherits PO7DataClassLibrary.BaseTypes.P6.SKTO.BWAIDBERView.BWAIDBERTable.BWAIDBERRow
                Public Sub New(table As PO7DataClassLibrary.P6.SKTO.BWAIDBERView.BWAIDBERTable)
                    MyBase.New(table)
                End Sub
            End Class
        End Class

        Public Class BWAIDBERRowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.SKTO.BWAIDBERView.BWAIDBERRowView

            Public Sub New(container As PO7DataClassLibrary.P6.SKTO.BWAIDBERView, innerRow As PO7DataClassLibrary.P6.SKTO.BWAIDBERView.BWAIDBERTable.BWAIDBERRow)
                MyBase.New(container, innerRow)
            End Sub
        End Class
    End Class
End Namespace
