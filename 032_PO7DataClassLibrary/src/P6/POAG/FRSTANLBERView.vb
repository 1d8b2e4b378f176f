' Specializes the generated base types for one child data set under the POAG view, with a view, a
' table, a row class and a row view. The table's CreateView looks at the runtime type of the
' parent row and calls the view constructor that accepts it, and the view's NewRow wraps each
' incoming table row in a row view. Unlike the tables that build children, this table does not
' override CreateChildTables. The two RowType properties must match what the two NewRow methods
' create.
Imports ObroFen.Data

Namespace P6.POAG
    Public Class FRSTANLBERView
        Inherits PO7DataClassLibrary.BaseTypes.P6.POAG.FRSTANLBERView

        ''' <summary>
        ''' Parentless view over the given table, reached from CreateView when parentRow is Nothing.
        ''' </summary>
        Public Sub New(ByVal mt As FRSTANLBERView.FRSTANLBERTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' One overload per accepted parent type, so CreateView can pass each parent on without a
        ''' cast.
        ''' </summary>
        Public Sub New(ByVal parentRow As POAGView.POAGRowView,
                       ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As POAGView.POAGTable.POAGRow,
                       ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As FRSTANLBERView.FRSTANLBERRowView,
                       ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As FRSTANLBERView.FRSTANLBERTable.FRSTANLBERRow,
                       ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' DirectCast throws InvalidCastException unless innerRow is a FRSTANLBERRow, so the view
        ''' accepts rows of its own table only.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New FRSTANLBERView.FRSTANLBERRowView(Me, DirectCast(innerRow, FRSTANLBERView.FRSTANLBERTable.FRSTANLBERRow))
        End Function

        ''' <summary>
        ''' Kept in step with the row view type that NewRow(innerRow) returns.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(FRSTANLBERView.FRSTANLBERRowView)
            End Get
        End Property

        Public Class FRSTANLBERTable
            Inherits PO7DataClassLibrary.BaseTypes.P6.POAG.FRSTANLBERView.FRSTANLBERTable

            ''' <summary>
            ''' Parameterless form used by Clone, which needs a table without a parent before
            ''' InitClone copies into it.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub

            Public Sub New(ByVal parentTable As POAGView.POAGTable)
                MyBase.New(parentTable)
            End Sub


            ''' <summary>
            ''' Passing a new instance of this class to InitClone makes the clone keep the derived
            ''' table type.
            ''' </summary>
            Public Overrides Function Clone() As ModelTable
                Return MyBase.InitClone(New FRSTANLBERView.FRSTANLBERTable)
            End Function

            ''' <summary>
            ''' Type tests run from top to bottom. A FRSTANLBERRowView parent, for instance, fails
            ''' the three earlier checks and reaches the fourth branch. Parents of any unlisted type
            ''' are handed to the base CreateView.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation,
                                             ByVal parentRow As ModelRowBase) As ModelView
                ' A missing parent row yields a view over this table alone, ignoring
                ' parentRelation.
                If (parentRow Is Nothing) Then
                    Return New FRSTANLBERView(Me)
                ElseIf (TypeOf parentRow Is POAGView.POAGRowView) Then
                    Return New FRSTANLBERView(CType(parentRow, POAGView.POAGRowView), parentRelation)
                ElseIf (TypeOf parentRow Is POAGView.POAGTable.POAGRow) Then
                    Return New FRSTANLBERView(CType(parentRow, POAGView.POAGTable.POAGRow), parentRelation)
                ElseIf (TypeOf parentRow Is FRSTANLBERView.FRSTANLBERRowView) Then
                    Return New FRSTANLBERView(CType(parentRow, FRSTANLBERView.FRSTANLBERRowView), parentRelation)
                ElseIf (TypeOf parentRow Is FRSTANLBERView.FRSTANLBERTable.FRSTANLBERRow) Then
                    Return New FRSTANLBERView(CType(parentRow, FRSTANLBERView.FRSTANLBERTable.FRSTANLBERRow), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' InitRow receives a new row of the derived class and returns it once prepared.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return MyBase.InitRow(New FRSTANLBERView.FRSTANLBERTable.FRSTANLBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(FRSTANLBERView.FRSTANLBERTable.FRSTANLBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Concrete row class for this table; it only forwards its table to the base
            ''' constructor.
            ''' </summary>
            Public Class FRSTANLBERRow
                Inherits PO7DataClassLibrary.BaseTypes.P6.POAG.FRSTANLBERView.FRSTANLBERTable.FRSTANLBERRow

                Public Sub New(ByVal table As FRSTANLBERView.FRSTANLBERTable)
                    MyBase.New(table)
                End Sub

            End Class
        End Class

        ''' <summary>
        ''' Wraps one FRSTANLBERRow for a single view; instances come from the view's
        ''' NewRow(innerRow).
        ''' </summary>
        Public Class FRSTANLBERRowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.POAG.FRSTANLBERView.FRSTANLBERRowView


            Public Sub New(ByVal container As FRSTANLBERView,
                       ByVal innerRow As FRSTANLBERView.FRSTANLBERTable.FRSTANLBERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class
    End Class
End Namespace
