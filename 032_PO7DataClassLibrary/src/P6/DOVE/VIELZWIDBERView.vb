' Supplies the VIELZWIDBER view, table, row and row-view classes on top of the base types of the
' same names, passing constructor arguments through. A view exists either alone over its table or
' under a parent row reached through a relation. The table's CreateView chooses between these
' forms from the parent row's runtime type. The view's NewRow wraps inner rows as
' VIELZWIDBERRowView objects, and the table creates rows and clones through InitRow and InitClone.
Imports ObroFen.Data
Imports ObroFen.ComponentModel
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation
Imports ObroFen.Data.Extensions
Imports PO7DataClassLibrary.BaseTypes.P6.DOVE
Imports PO7DataClassLibrary.General

Namespace P6.DOVE
    Public Class VIELZWIDBERView
        Inherits BaseTypes.P6.DOVE.VIELZWIDBERView

        ''' <summary>
        ''' Parentless view over mt; chosen by CreateView when parentRow is Nothing.
        ''' </summary>
        Public Sub New(ByVal mt As VIELZWIDBERTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Nested view under a DOVE row view; relation and parent go to the base unchanged here and
        ''' in the overloads below.
        ''' </summary>
        Public Sub New(ByVal parentRow As DOVEView.DOVERowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        ''' <summary>
        ''' Variant for a raw DOVE table row instead of its row view.
        ''' </summary>
        Public Sub New(ByVal parentRow As DOVEView.DOVETable.DOVERow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Accepts this table's own row view or row as parent, so a VIELZWIDBER view can nest under
        ''' a VIELZWIDBER row.
        ''' </summary>
        Public Sub New(ByVal parentRow As VIELZWIDBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As VIELZWIDBERTable.VIELZWIDBERRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Constant True, unaffected by table or parent.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Any innerRow that is not a VIELZWIDBERRow makes CType throw InvalidCastException, so
        ''' only this table's rows get wrapped.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New VIELZWIDBERRowView(Me, CType(innerRow, VIELZWIDBERTable.VIELZWIDBERRow))
        End Function

        ''' <summary>
        ''' Agrees with the class NewRow(innerRow) constructs.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(VIELZWIDBERRowView)
            End Get
        End Property

        Public Class VIELZWIDBERTable
            Inherits BaseTypes.P6.DOVE.VIELZWIDBERView.VIELZWIDBERTable

            ''' <summary>
            ''' Reached only from Clone in this code; the base parameterless constructor runs
            ''' implicitly.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(ByVal parentTable As DOVEView.DOVETable)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' The derived instance made here gives the clone its VIELZWIDBERTable type before
            ''' InitClone completes it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New VIELZWIDBERTable())
            End Function

            ''' <summary>
            ''' Tests run in order and the first match returns. Nothing yields a root view, and the
            ''' four known parent types each map to the constructor taking that type, together with
            ''' parentRelation. Any other row goes to MyBase.CreateView. For example, a
            ''' VIELZWIDBERRowView parent fails the first three checks and uses the fourth.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New VIELZWIDBERView(Me)
                ElseIf TypeOf (parentRow) Is DOVEView.DOVERowView Then
                    Return New VIELZWIDBERView(CType(parentRow, DOVEView.DOVERowView), parentRelation)
                ElseIf TypeOf (parentRow) Is DOVEView.DOVETable.DOVERow Then
                    Return New VIELZWIDBERView(CType(parentRow, DOVEView.DOVETable.DOVERow), parentRelation)
                ElseIf TypeOf (parentRow) Is VIELZWIDBERRowView Then
                    Return New VIELZWIDBERView(CType(parentRow, VIELZWIDBERRowView), parentRelation)
                ElseIf TypeOf (parentRow) Is VIELZWIDBERRow Then
                    Return New VIELZWIDBERView(CType(parentRow, VIELZWIDBERTable.VIELZWIDBERRow), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' InitRow handles each new row before it is returned; the row's class matches RowType.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New VIELZWIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(VIELZWIDBERRow)
                End Get
            End Property

            Public Class VIELZWIDBERRow
                Inherits BaseTypes.P6.DOVE.VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow

                Public Sub New(ByVal table As VIELZWIDBERTable)
                    MyBase.New(table)
                End Sub
            End Class
        End Class

        ''' <summary>
        ''' Row view created by the view's NewRow, holding the container view and one
        ''' VIELZWIDBERRow.
        ''' </summary>
        Public Class VIELZWIDBERRowView
            Inherits BaseTypes.P6.DOVE.VIELZWIDBERView.VIELZWIDBERRowView

            Public Sub New(ByVal container As VIELZWIDBERView, ByVal innerRow As VIELZWIDBERTable.VIELZWIDBERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class
End Namespace
