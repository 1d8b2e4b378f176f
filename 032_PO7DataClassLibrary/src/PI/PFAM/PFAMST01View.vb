' Supplies the PFAMST01 level under the root PFAM table as a view, a table and a row class built
' on BaseTypes.PI.PFAM. PFAMTable.CreateChildTables constructs this table, and this table in turn
' constructs PFAMST01ST01Table as its own child. Rows come from the table's NewRow, and the view
' wraps each one in a PFAMST01RowView. CreateView chooses a view constructor by the type of the
' parent row, so a view may be bound to a PFAM row or to a PFAMST01 row.
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces
Imports ObroFen.Data
Imports ObroFen.ComponentModel
Imports System.Windows.Threading.Dispatcher

Namespace PI.PFAM

Public Class PFAMST01View
    Inherits BaseTypes.PI.PFAM.PFAMST01View

#Region " Constructors "

    ''' <summary>
    ''' CreateView calls this when it has no parent row, so the view is not filtered by a relation.
    ''' </summary>
    Public Sub New(ByVal mt As PFAMST01Table)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' Each of the four relation overloads takes a row view or a raw row, of the PFAM level or of
    ''' this level.
    ''' </summary>
    Public Sub New(ByVal parentRow As PFAMView.PFAMRowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As PFAMView.PFAMTable.PFAMRow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As PFAMST01RowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As PFAMST01Table.PFAMST01Row, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub


#End Region


#Region " Compatibility "

    ''' <summary>
    ''' This is true unconditionally.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

#End Region


    ''' <summary>
    ''' innerRow is typed ModelRowBase but is converted to PFAMST01Row at run time by this call, so
    ''' any other row type throws an InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New PFAMST01RowView(Me, innerRow)
    End Function 'NewRow

    ''' <summary>
    ''' This must stay equal to the wrapper class that NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(PFAMST01RowView)
        End Get
    End Property 'RowType

#Region " PFAMST01Table "

    Public Class PFAMST01Table
        Inherits BaseTypes.PI.PFAM.PFAMST01View.PFAMST01Table


#Region " Constructors "


        ''' <summary>
        ''' Within this file, only Clone uses this empty constructor, to obtain a table without a
        ''' parent.
        ''' </summary>
        Protected Sub New()

        End Sub 'New

        Public Sub New(ByVal parentTable As PFAMView.PFAMTable)
            MyBase.New(parentTable)
        End Sub 'New


#End Region

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The fresh PFAMST01Table passed to InitClone fixes the clone's runtime type as this
            ' subclass.
            Return Me.InitClone(New PFAMST01Table)
        End Function 'Clone

#Region " Child Tables "

        ''' <summary>
        ''' The child is built with Me as its parent. The local variable is not read afterwards, so
        ''' the call has its effect only through what the child's constructor does with that parent.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()

            'PFAMST01ST01Table
            Dim pfamst01st01Table As New PFAMST01ST01View.PFAMST01ST01Table(Me)

        End Sub

#End Region

        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView

            ' The tests run in order. For example, a PFAMRowView parent matches the second test
            ' and gets a view tied to it through parentRelation. A parent that matches none of the
            ' four goes to MyBase.CreateView.
            If parentRow Is Nothing Then
                Return New PFAMST01View(Me)
            ElseIf TypeOf parentRow Is PFAMView.PFAMRowView Then
                Return New PFAMST01View(CType(parentRow, PFAMView.PFAMRowView), parentRelation)
            ElseIf TypeOf parentRow Is PFAMView.PFAMTable.PFAMRow Then
                Return New PFAMST01View(CType(parentRow, PFAMView.PFAMTable.PFAMRow), parentRelation)
            ElseIf TypeOf parentRow Is PFAMST01RowView Then
                Return New PFAMST01View(CType(parentRow, PFAMST01RowView), parentRelation)
            ElseIf TypeOf parentRow Is PFAMST01Table.PFAMST01Row Then
                Return New PFAMST01View(CType(parentRow, PFAMST01Table.PFAMST01Row), parentRelation)
            End If

            Return MyBase.CreateView(parentRelation, parentRow)
        End Function 'CreateView

        Public Overrides Function NewRow() As ModelRowBase
            ' The new row is owned by this table and passes through InitRow before it is returned.
            Return Me.InitRow(New PFAMST01Row(Me))
        End Function
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(PFAMST01Row)
            End Get
        End Property 'Row Type


#Region " PFAMST01Row "

        Public Class PFAMST01Row
            Inherits BaseTypes.PI.PFAM.PFAMST01View.PFAMST01Table.PFAMST01Row


#Region " PFAMST01Row Constructors "

            Public Sub New(ByVal table As PFAMST01Table)

                MyBase.New(table)

            End Sub

#End Region

        End Class

#End Region

    End Class

#End Region

#Region " PFAMST01RowView "

    Public Class PFAMST01RowView
        Inherits BaseTypes.PI.PFAM.PFAMST01View.PFAMST01RowView

#Region " PFAMST01RowView Constructors "

        ''' <summary>
        ''' The view's NewRow calls this, giving each inner row a wrapper that refers back to that
        ''' view.
        ''' </summary>
        Public Sub New(ByVal container As PFAMST01View, ByVal innerRow As PFAMST01Table.PFAMST01Row)
            MyBase.New(container, innerRow)
        End Sub 'New

#End Region


    End Class 'PFAMST01RowView

#End Region


End Class 'PFAMST01View

End Namespace
