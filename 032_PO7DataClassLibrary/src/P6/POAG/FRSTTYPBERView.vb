' Specializes the generated base types for one child data set under the POAG view: a view, a
' table, a row class and a row view. CreateView on the table maps each supported parent type to a
' view constructor, and the view's NewRow wraps table rows into row views. The table has no
' CreateChildTables override of its own. RowType on the view and on the table must stay equal to
' the classes that the matching NewRow methods create.
Imports ObroFen.Data

Namespace P6.POAG
    Public Class FRSTTYPBERView
        Inherits PO7DataClassLibrary.BaseTypes.P6.POAG.FRSTTYPBERView

        ''' <summary>
        ''' View over the given table with no parent, which is what CreateView returns for a Nothing
        ''' parent row.
        ''' </summary>
        Public Sub New(ByVal mt As FRSTTYPBERView.FRSTTYPBERTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Overloads for each parent type CreateView can recognise; they differ only in the
        ''' parameter type.
        ''' </summary>
        Public Sub New(ByVal parentRow As POAGView.POAGRowView,
                       ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As POAGView.POAGTable.POAGRow,
                       ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As FRSTTYPBERView.FRSTTYPBERRowView,
                       ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As FRSTTYPBERView.FRSTTYPBERTable.FRSTTYPBERRow,
                       ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' The DirectCast fails with InvalidCastException for any row that is not a FRSTTYPBERRow.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New FRSTTYPBERView.FRSTTYPBERRowView(Me, DirectCast(innerRow, FRSTTYPBERView.FRSTTYPBERTable.FRSTTYPBERRow))
        End Function

        ''' <summary>
        ''' Must name the same class that NewRow(innerRow) creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(FRSTTYPBERView.FRSTTYPBERRowView)
            End Get
        End Property

        Public Class FRSTTYPBERTable
            Inherits PO7DataClassLibrary.BaseTypes.P6.POAG.FRSTTYPBERView.FRSTTYPBERTable

            ''' <summary>
            ''' Gives Clone an empty, parentless table of this class.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub

            Public Sub New(ByVal parentTable As POAGView.POAGTable)
                MyBase.New(parentTable)
            End Sub


            ''' <summary>
            ''' The derived type is kept in the clone because a new FRSTTYPBERTable, not a base
            ''' table, is passed to InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ModelTable
                Return MyBase.InitClone(New FRSTTYPBERView.FRSTTYPBERTable)
            End Function

            ''' <summary>
            ''' The first matching type test decides the constructor. For example, a POAGRowView
            ''' parent matches the second test, before any FRSTTYPBER check runs. Parents of
            ''' unlisted types go to the base CreateView.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation,
                                             ByVal parentRow As ModelRowBase) As ModelView
                ' Without a parent row the view covers this table only, and parentRelation goes
                ' unused.
                If (parentRow Is Nothing) Then
                    Return New FRSTTYPBERView(Me)
                ElseIf (TypeOf parentRow Is POAGView.POAGRowView) Then
                    Return New FRSTTYPBERView(CType(parentRow, POAGView.POAGRowView), parentRelation)
                ElseIf (TypeOf parentRow Is POAGView.POAGTable.POAGRow) Then
                    Return New FRSTTYPBERView(CType(parentRow, POAGView.POAGTable.POAGRow), parentRelation)
                ElseIf (TypeOf parentRow Is FRSTTYPBERView.FRSTTYPBERRowView) Then
                    Return New FRSTTYPBERView(CType(parentRow, FRSTTYPBERView.FRSTTYPBERRowView), parentRelation)
                ElseIf (TypeOf parentRow Is FRSTTYPBERView.FRSTTYPBERTable.FRSTTYPBERRow) Then
                    Return New FRSTTYPBERView(CType(parentRow, FRSTTYPBERView.FRSTTYPBERTable.FRSTTYPBERRow), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Rows are created as the derived class and then passed through InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return MyBase.InitRow(New FRSTTYPBERView.FRSTTYPBERTable.FRSTTYPBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(FRSTTYPBERView.FRSTTYPBERTable.FRSTTYPBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Gives the table a concrete row class; it adds no members.
            ''' </summary>
            Public Class FRSTTYPBERRow
                Inherits PO7DataClassLibrary.BaseTypes.P6.POAG.FRSTTYPBERView.FRSTTYPBERTable.FRSTTYPBERRow

                Public Sub New(ByVal table As FRSTTYPBERView.FRSTTYPBERTable)
                    MyBase.New(table)
                End Sub

            End Class
        End Class

        ''' <summary>
        ''' Row view for one FRSTTYPBERRow inside one view, created by the view's NewRow(innerRow).
        ''' </summary>
        Public Class FRSTTYPBERRowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.POAG.FRSTTYPBERView.FRSTTYPBERRowView


            Public Sub New(ByVal container As FRSTTYPBERView,
                       ByVal innerRow As FRSTTYPBERView.FRSTTYPBERTable.FRSTTYPBERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class
    End Class
End Namespace
