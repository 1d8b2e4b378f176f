' Builds the AKTEST05 branch of the data model under AKTETable by overriding the factory members
' of the base types. A table built with an AKTETable parent sets up its child tables with itself
' as parent. It makes AKTEST05Row instances in NewRow and turns a parent row into an AKTEST05View
' in CreateView. The view then wraps each inner row in an AKTEST05RowView. Both the table and the
' view report these derived classes as their row type.
Imports System.ComponentModel
Imports ObroFen.Data.Specialized
Imports ObroFen.Data

Namespace PO.AKTE
    Public Class AKTEST05View
        Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST05View
        '''<Summary>Constructor</Summary>
        Public Sub New(ByVal mt As AKTEST05Table)
            MyBase.New(mt)
        End Sub
        '''<Summary>Constructor</Summary>
        Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        '''<Summary>Constructor</Summary>
        Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        '''<Summary>Constructor</Summary>
        Public Sub New(ByVal parentRow As AKTEST05RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        '''<Summary>Constructor</Summary>
        Public Sub New(ByVal parentRow As AKTEST05Table.AKTEST05Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Fixed at True, whatever table or parent row the view was built from.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property


        '''<Summary>
        ''' Creates new instance of Row View.
        '''</Summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' The inner row is expected to be an AKTEST05Row, because that is the type the
            ' row-view constructor declares.
            Return New AKTEST05RowView(Me, innerRow)
        End Function

        Public overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(AKTEST05RowView)
            End Get
        End Property

        Public Class AKTEST05Table 
            Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST05View.AKTEST05Table
            ''' <summary>
            ''' Parentless constructor; Clone uses it to get a fresh instance, which InitClone
            ''' receives and returns.
            ''' </summary>
            Protected Sub New()
                MyBase.New
            End Sub
            '''<Summary>Constructor, inits new table via parenttable</Summary>
            Public Sub New(ByVal parentTable As AKTEView.AKTETable)
                MyBase.New(parentTable)
            End Sub

            '''<Summary>
            ''' Clones the table.
            '''</Summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New AKTEST05Table)
            End Function

            Protected Overrides Sub CreateChildTables()
                ' Each child table is given this table as its parent argument, which matches the
                ' COMBOBOXDEFTable constructor that takes an AKTEST05Table.
                Dim comboBoxDefChild As New COMBOBOXDEFView.COMBOBOXDEFTable(Me)
                Dim comboVarFieldChild As New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST05View.COMBOVARFIELDTable(Me)
            End Sub


            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' The DirectCast in each branch is needed because no constructor accepts a plain
                ' ModelRowBase, so every branch picks its exact overload. For example, an
                ' AKTERowView parent reaches the second branch and yields a view tied to that row
                ' and parentRelation. Any other row type falls through to the base implementation.
                If parentRow Is Nothing
                    Return New AKTEST05View(Me)
                ElseIf TypeOf parentRow Is AKTEView.AKTERowView
                    Return New AKTEST05View(DirectCast(parentRow, AKTEView.AKTERowView), parentRelation)
                ElseIf TypeOf parentRow Is AKTEView.AKTETable.AKTERow
                    Return New AKTEST05View(DirectCast(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
                ElseIf TypeOf parentRow Is AKTEST05RowView
                    Return New AKTEST05View(DirectCast(parentRow, AKTEST05RowView), parentRelation)
                ElseIf TypeOf parentRow Is AKTEST05Table.AKTEST05Row
                    Return New AKTEST05View(DirectCast(parentRow, AKTEST05Table.AKTEST05Row), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            '''<Summary>
            ''' Creates a new row and initializes it.
            '''</Summary>
            Public Overrides Function NewRow() As ModelRowBase
                ' The row goes through InitRow before it is returned, so callers get what InitRow
                ' produces rather than the bare instance.
                Return InitRow(New AKTEST05Row(Me))
            End Function

            '''<Summary>
            ''' Returns the row type of the table
            '''</Summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(AKTEST05Row)
                End Get
            End Property


            Public Class AKTEST05Row 
                Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST05View.AKTEST05Table.AKTEST05Row
                Public Sub New(ByVal table As AKTEST05Table)
                    MyBase.New(table)
                End Sub
            End Class
        End Class

        '''<Summary>
        ''' Inherits Rowview of AKTEST05View-View.
        '''</Summary>
        Public Class AKTEST05RowView
            Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST05View.AKTEST05RowView
            ''' <summary>
            ''' Wraps one inner row for the given view; the view's NewRow is the caller.
            ''' </summary>
            Public Sub New(ByVal container As AKTEST05View, ByVal innerRow As AKTEST05View.AKTEST05Table.AKTEST05Row)
                MyBase.New(container, innerRow)
            End Sub
        End Class

    End Class

End Namespace
