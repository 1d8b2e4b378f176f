' Makes the UIDBEABER rows nested under RGKOTable available as tables, views and row views.
' UIDBEABERTable builds UIDBEABERRow objects and passes each through InitRow. A UIDBEABERView over
' that table wraps each inner row in a UIDBEABERRowView through its protected NewRow override.
' CreateView chooses the view constructor from the runtime type of the parent row, so a view can
' sit under an RGKO row or under another UIDBEABER row.
Imports System.ComponentModel

Imports ObroFen.Data

Namespace P6.RGKO

    Public Class UIDBEABERView
        Inherits BaseTypes.P6.RGKO.UIDBEABERView



        Public Sub New(ByVal mt As UIDBEABERTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' The parent-row constructors pass the parent and relation straight to the base;
        ''' CreateView in UIDBEABERTable is what chooses among them.
        ''' </summary>
        Public Sub New(ByVal parentRow As RGKOView.RGKORowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As RGKOView.RGKOTable.RGKORow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As UIDBEABERRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As UIDBEABERTable.UIDBEABERRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' CType throws InvalidCastException if the inner row is not a UIDBEABERRow, so this view
        ''' only works over rows built by UIDBEABERTable.NewRow.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New UIDBEABERRowView(Me, CType(innerRow, UIDBEABERTable.UIDBEABERRow))
        End Function

        ''' <summary>
        ''' Must name the class that NewRow above creates, just as the table's RowType must name the
        ''' class its NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(UIDBEABERRowView)
            End Get
        End Property


        Public Class UIDBEABERTable
            Inherits BaseTypes.P6.RGKO.UIDBEABERView.UIDBEABERTable

            ''' <summary>
            ''' Protected and parentless so that Clone can create a bare instance; Clone returns
            ''' whatever InitClone makes of it.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal parentTable As RGKOView.RGKOTable)
                MyBase.New(parentTable)
            End Sub

            Public Overrides Function Clone() As ModelTable

                Return Me.InitClone(New UIDBEABERTable())

            End Function



            ''' <summary>
            ''' A null parent gives a top-level view over this table. Otherwise the first matching
            ''' TypeOf test wins. For example, an RGKOView.RGKORowView parent yields New
            ''' UIDBEABERView(rowView, parentRelation). Any parent of another type is handed to the
            ''' base implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                If (parentRow Is Nothing) Then
                    Return New UIDBEABERView(Me)
                ElseIf (TypeOf parentRow Is RGKOView.RGKORowView) Then
                    Return New UIDBEABERView(CType(parentRow, RGKOView.RGKORowView), parentRelation)
                ElseIf (TypeOf parentRow Is RGKOView.RGKOTable.RGKORow) Then
                    Return New UIDBEABERView(CType(parentRow, RGKOView.RGKOTable.RGKORow), parentRelation)
                ElseIf (TypeOf parentRow Is UIDBEABERView.UIDBEABERRowView) Then
                    Return New UIDBEABERView(CType(parentRow, UIDBEABERView.UIDBEABERRowView), parentRelation)
                ElseIf (TypeOf parentRow Is UIDBEABERView.UIDBEABERTable.UIDBEABERRow) Then
                    Return New UIDBEABERView(CType(parentRow, UIDBEABERView.UIDBEABERTable.UIDBEABERRow), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Creates the row with this table as its owner and returns it only after InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return MyBase.InitRow(New UIDBEABERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(UIDBEABERRow)
                End Get
            End Property

            Public Class UIDBEABERRow
                Inherits BaseTypes.P6.RGKO.UIDBEABERView.UIDBEABERTable.UIDBEABERRow

                Public Sub New(ByVal table As UIDBEABERTable)
                    MyBase.New(table)
                End Sub

            End Class

        End Class

        Public Class UIDBEABERRowView
            Inherits BaseTypes.P6.RGKO.UIDBEABERView.UIDBEABERRowView

            Public Sub New(ByVal container As UIDBEABERView, ByVal innerRow As UIDBEABERTable.UIDBEABERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class


End Namespace
