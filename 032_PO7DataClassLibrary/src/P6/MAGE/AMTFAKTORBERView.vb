' Derives the AMTFAKTORBER view, table and row classes from BaseTypes and overrides their factory
' hooks so they produce the classes in this file. The flow starts at MAGETable, which creates an
' AMTFAKTORBERTable with itself as parent. The table's CreateView maps the parent row's runtime
' type to one of five view constructors. The view's NewRow wraps inner AMTFAKTORBERRow objects in
' AMTFAKTORBERRowView, and RowType on both view and table names those classes. Option Strict On
' requires the explicit CType downcasts, which throw InvalidCastException at run time on a
' mismatched row.
Option Strict On
Option Explicit On


Namespace P6.MAGE
    Public Class AMTFAKTORBERView
        Inherits BaseTypes.P6.MAGE.AMTFAKTORBERView

        ''' <summary>
        ''' Table-only constructor, giving a view with no parent row; CreateView uses it when
        ''' parentRow is Nothing.
        ''' </summary>
        Sub New(ByVal mt As AMTFAKTORBERTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' The parent-row overloads let CreateView hand over an already cast row, so each call
        ''' binds to the right base constructor at compile time; nothing is changed on the way
        ''' through.
        ''' </summary>
        Sub New(ByVal parentRow As MAGEView.MAGERowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Sub New(ByVal parentRow As MAGEView.MAGETable.MAGERow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Sub New(ByVal parentRow As AMTFAKTORBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Sub New(ByVal parentRow As AMTFAKTORBERTable.AMTFAKTORBERRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Wraps an underlying row in this file's row view. CType expects an AMTFAKTORBERRow, so a
        ''' row of another type throws InvalidCastException; Nothing passes through unchanged.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New AMTFAKTORBERRowView(Me, CType(innerRow, AMTFAKTORBERTable.AMTFAKTORBERRow))
        End Function

        ''' <summary>
        ''' Reports the same class NewRow returns, keeping RowType and the created row views
        ''' consistent.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(AMTFAKTORBERRowView)
            End Get
        End Property

        Public Class AMTFAKTORBERTable
            Inherits BaseTypes.P6.MAGE.AMTFAKTORBERView.AMTFAKTORBERTable

            ''' <summary>
            ''' Protected, parameterless constructor used only by Clone within this class, giving
            ''' InitClone an empty instance without a parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub

            Public Sub New(ByVal parentTable As MAGEView.MAGETable)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' Building the derived table here keeps clones on this class, so they still use the
            ''' CreateView and NewRow overrides below.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New AMTFAKTORBERTable())
            End Function

            ''' <summary>
            ''' Checks parentRow against a fixed sequence of types and returns on the first hit. For
            ''' example, passing an AMTFAKTORBERRowView fails the Nothing, MAGERowView and MAGERow
            ''' tests and yields a view nested under that row view through parentRelation. Any other
            ''' type is handed to the base.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New AMTFAKTORBERView(Me)
                End If

                If TypeOf parentRow Is MAGEView.MAGERowView Then
                    Return New AMTFAKTORBERView(CType(parentRow, MAGEView.MAGERowView), parentRelation)
                End If

                If TypeOf parentRow Is MAGEView.MAGETable.MAGERow Then
                    Return New AMTFAKTORBERView(CType(parentRow, MAGEView.MAGETable.MAGERow), parentRelation)
                End If

                If TypeOf parentRow Is AMTFAKTORBERRowView Then
                    Return New AMTFAKTORBERView(CType(parentRow, AMTFAKTORBERRowView), parentRelation)
                End If

                ' Inner rows of this table are accepted as well as their row views, so either form
                ' of the same row can serve as parent.
                If TypeOf parentRow Is AMTFAKTORBERView.AMTFAKTORBERTable.AMTFAKTORBERRow Then
                    Return New AMTFAKTORBERView(CType(parentRow, AMTFAKTORBERView.AMTFAKTORBERTable.AMTFAKTORBERRow), parentRelation)
                End If

                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Creates the derived row and runs it through InitRow, so new rows have the type
            ''' RowType reports.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New AMTFAKTORBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(AMTFAKTORBERRow)
                End Get
            End Property

            Public Class AMTFAKTORBERRow
                Inherits BaseTypes.P6.MAGE.AMTFAKTORBERView.AMTFAKTORBERTable.AMTFAKTORBERRow

                Public Sub New(ByVal table As AMTFAKTORBERTable)
                    MyBase.New(table)
                End Sub
            End Class
        End Class

        Public Class AMTFAKTORBERRowView
            Inherits BaseTypes.P6.MAGE.AMTFAKTORBERView.AMTFAKTORBERRowView

            Public Sub New(ByVal container As AMTFAKTORBERView, ByVal innerRow As AMTFAKTORBERView.AMTFAKTORBERTable.AMTFAKTORBERRow)
                MyBase.New(container, innerRow)
            End Sub
        End Class
    End Class
End Namespace
