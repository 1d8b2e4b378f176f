' Supplies the PFAMST02 level under the root PFAM table as a view, a table and a row class built
' on BaseTypes.PI.PFAM. PFAMTable.CreateChildTables constructs this table, and this table's own
' CreateChildTables constructs PFAMST02ST01Table beneath it. Rows come from the table's NewRow,
' and each view wraps them in PFAMST02RowView objects. CreateView chooses a constructor from the
' parent row's runtime type, so a view can be tied to a PFAM row or to a PFAMST02 row.
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces
Imports ObroFen.Data
Imports ObroFen.ComponentModel
Imports System.Windows.Threading.Dispatcher

Namespace PI.PFAM

Public Class PFAMST02View
    Inherits BaseTypes.PI.PFAM.PFAMST02View

#Region " Constructors "

    ''' <summary>
    ''' CreateView uses this for a missing parent row, so the view spans the table itself.
    ''' </summary>
    Public Sub New(ByVal mt As PFAMST02Table)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' The four overloads that take a relation accept a row view or a raw row, of the PFAM level or
    ''' of this level.
    ''' </summary>
    Public Sub New(ByVal parentRow As PFAMView.PFAMRowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As PFAMView.PFAMTable.PFAMRow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As PFAMST02RowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As PFAMST02Table.PFAMST02Row, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub


#End Region


#Region " Compatibility "

    ''' <summary>
    ''' This always answers true.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

#End Region


    ''' <summary>
    ''' innerRow is converted to PFAMST02Row at run time by this constructor call, so any other row
    ''' type ends in an InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New PFAMST02RowView(Me, innerRow)
    End Function 'NewRow

    ''' <summary>
    ''' This must name the same class that NewRow builds.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(PFAMST02RowView)
        End Get
    End Property 'RowType

#Region " PFAMST02Table "

    Public Class PFAMST02Table
        Inherits BaseTypes.PI.PFAM.PFAMST02View.PFAMST02Table


#Region " Constructors "


        ''' <summary>
        ''' Only Clone calls this constructor in this file, and it does so to get a table that has
        ''' no parent.
        ''' </summary>
        Protected Sub New()

        End Sub 'New

        Public Sub New(ByVal parentTable As PFAMView.PFAMTable)
            MyBase.New(parentTable)
        End Sub 'New


#End Region

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The new PFAMST02Table that InitClone fills in is what makes the clone keep this
            ' subclass type.
            Return Me.InitClone(New PFAMST02Table)
        End Function 'Clone

#Region " Child Tables "

        ''' <summary>
        ''' The child receives Me as its parent. Nothing reads the local variable after
        ''' construction, so the call relies entirely on that constructor's own work.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()

            'PFAMST02ST01Table
            Dim pfamst02st01Table As New PFAMST02ST01View.PFAMST02ST01Table(Me)

        End Sub

#End Region

        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView

            ' The tests are evaluated in sequence. For example, a PFAMTable.PFAMRow parent fails
            ' the first two and matches the third, returning a view joined through parentRelation.
            ' A parent of any other type is handed to the base CreateView.
            If parentRow Is Nothing Then
                Return New PFAMST02View(Me)
            ElseIf TypeOf parentRow Is PFAMView.PFAMRowView Then
                Return New PFAMST02View(CType(parentRow, PFAMView.PFAMRowView), parentRelation)
            ElseIf TypeOf parentRow Is PFAMView.PFAMTable.PFAMRow Then
                Return New PFAMST02View(CType(parentRow, PFAMView.PFAMTable.PFAMRow), parentRelation)
            ElseIf TypeOf parentRow Is PFAMST02RowView Then
                Return New PFAMST02View(CType(parentRow, PFAMST02RowView), parentRelation)
            ElseIf TypeOf parentRow Is PFAMST02Table.PFAMST02Row Then
                Return New PFAMST02View(CType(parentRow, PFAMST02Table.PFAMST02Row), parentRelation)
            End If

            Return MyBase.CreateView(parentRelation, parentRow)
        End Function 'CreateView

        Public Overrides Function NewRow() As ModelRowBase
            ' The row is owned by this table and passes through InitRow before it is returned.
            Return Me.InitRow(New PFAMST02Row(Me))
        End Function
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(PFAMST02Row)
            End Get
        End Property 'Row Type


#Region " PFAMST02Row "

        Public Class PFAMST02Row
            Inherits BaseTypes.PI.PFAM.PFAMST02View.PFAMST02Table.PFAMST02Row


#Region " PFAMST02Row Constructors "

            Public Sub New(ByVal table As PFAMST02Table)

                MyBase.New(table)

            End Sub

#End Region

        End Class

#End Region

    End Class

#End Region

#Region " PFAMST02RowView "

    Public Class PFAMST02RowView
        Inherits BaseTypes.PI.PFAM.PFAMST02View.PFAMST02RowView

#Region " PFAMST02RowView Constructors "

        ''' <summary>
        ''' This is called from the view's NewRow for each inner row that needs a wrapper.
        ''' </summary>
        Public Sub New(ByVal container As PFAMST02View, ByVal innerRow As PFAMST02Table.PFAMST02Row)
            MyBase.New(container, innerRow)
        End Sub 'New

#End Region


    End Class 'PFAMST02RowView

#End Region


End Class 'PFAMST02View

End Namespace
