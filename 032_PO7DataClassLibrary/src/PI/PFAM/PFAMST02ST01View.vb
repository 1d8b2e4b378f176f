' Supplies the level under PFAMST02 as a view, a table and a row class built on BaseTypes.PI.PFAM.
' PFAMST02Table.CreateChildTables constructs this table with that table as its parent. This table
' in turn constructs a PUBNUMBERTable taken directly from the BaseTypes namespace. The table
' produces rows through NewRow and views through CreateView, and each view wraps its rows in
' PFAMST02ST01RowView objects. Through a ModelRelation, a view can be bound to a PFAMST02 row or
' to a row of this level.
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces
Imports ObroFen.Data
Imports ObroFen.ComponentModel
Imports System.Windows.Threading.Dispatcher

Namespace PI.PFAM

Public Class PFAMST02ST01View
    Inherits BaseTypes.PI.PFAM.PFAMST02ST01View

#Region " Constructors "

    ''' <summary>
    ''' CreateView calls this when parentRow is Nothing, giving a view over the table without a
    ''' parent filter.
    ''' </summary>
    Public Sub New(ByVal mt As PFAMST02ST01Table)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' The relation overloads cover four parent shapes: a PFAMST02 row view or raw row, and a row
    ''' view or raw row of this level.
    ''' </summary>
    Public Sub New(ByVal parentRow As PFAMST02View.PFAMST02RowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As PFAMST02View.PFAMST02Table.PFAMST02Row, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As PFAMST02ST01RowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As PFAMST02ST01Table.PFAMST02ST01Row, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub


#End Region


#Region " Compatibility "

    ''' <summary>
    ''' This returns true in every case.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

#End Region


    ''' <summary>
    ''' The constructor needs a PFAMST02ST01Row, so innerRow is converted at run time, and an
    ''' unrelated row type raises an InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New PFAMST02ST01RowView(Me, innerRow)
    End Function 'NewRow

    ''' <summary>
    ''' This has to match what NewRow returns, which is PFAMST02ST01RowView.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(PFAMST02ST01RowView)
        End Get
    End Property 'RowType

#Region " PFAMST02ST01Table "

    Public Class PFAMST02ST01Table
        Inherits BaseTypes.PI.PFAM.PFAMST02ST01View.PFAMST02ST01Table


#Region " Constructors "


        ''' <summary>
        ''' Clone is the only caller of this parameterless constructor in this file, and it uses it
        ''' to get an empty table that has no parent.
        ''' </summary>
        Protected Sub New()

        End Sub 'New

        Public Sub New(ByVal parentTable As PFAMST02View.PFAMST02Table)
            MyBase.New(parentTable)
        End Sub 'New


#End Region

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' Creating the subclass before InitClone copies into it keeps the clone a
            ' PFAMST02ST01Table.
            Return Me.InitClone(New PFAMST02ST01Table)
        End Function 'Clone

#Region " Child Tables "

        ''' <summary>
        ''' This child comes straight from BaseTypes, with no wrapper class in this library, and is
        ''' given Me as its parent. Any effect depends on that constructor, because the local
        ''' variable is not used again.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()

            'PUBNUMBERTable
            Dim pubnumberTable As New BaseTypes.PI.PFAM.PFAMST02ST01View.PUBNUMBERTable(Me)

        End Sub

#End Region

        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView

            ' The first matching branch decides the result. For example, a PFAMST02Row parent
            ' skips the first two tests and takes the third, giving a view linked through
            ' parentRelation. A type not listed here is passed on to the base CreateView.
            If parentRow Is Nothing Then
                Return New PFAMST02ST01View(Me)
            ElseIf TypeOf parentRow Is PFAMST02View.PFAMST02RowView Then
                Return New PFAMST02ST01View(CType(parentRow, PFAMST02View.PFAMST02RowView), parentRelation)
            ElseIf TypeOf parentRow Is PFAMST02View.PFAMST02Table.PFAMST02Row Then
                Return New PFAMST02ST01View(CType(parentRow, PFAMST02View.PFAMST02Table.PFAMST02Row), parentRelation)
            ElseIf TypeOf parentRow Is PFAMST02ST01RowView Then
                Return New PFAMST02ST01View(CType(parentRow, PFAMST02ST01RowView), parentRelation)
            ElseIf TypeOf parentRow Is PFAMST02ST01Table.PFAMST02ST01Row Then
                Return New PFAMST02ST01View(CType(parentRow, PFAMST02ST01Table.PFAMST02ST01Row), parentRelation)
            End If

            Return MyBase.CreateView(parentRelation, parentRow)
        End Function 'CreateView

        Public Overrides Function NewRow() As ModelRowBase
            ' InitRow receives the new row, which is owned by this table, before it is handed
            ' back.
            Return Me.InitRow(New PFAMST02ST01Row(Me))
        End Function
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(PFAMST02ST01Row)
            End Get
        End Property 'Row Type


#Region " PFAMST02ST01Row "

        Public Class PFAMST02ST01Row
            Inherits BaseTypes.PI.PFAM.PFAMST02ST01View.PFAMST02ST01Table.PFAMST02ST01Row


#Region " PFAMST02ST01Row Constructors "

            Public Sub New(ByVal table As PFAMST02ST01Table)

                MyBase.New(table)

            End Sub

#End Region

        End Class

#End Region

    End Class

#End Region

#Region " PFAMST02ST01RowView "

    Public Class PFAMST02ST01RowView
        Inherits BaseTypes.PI.PFAM.PFAMST02ST01View.PFAMST02ST01RowView

#Region " PFAMST02ST01RowView Constructors "

        ''' <summary>
        ''' Only the view's NewRow creates these wrappers in this file, one for each inner row.
        ''' </summary>
        Public Sub New(ByVal container As PFAMST02ST01View, ByVal innerRow As PFAMST02ST01Table.PFAMST02ST01Row)
            MyBase.New(container, innerRow)
        End Sub 'New

#End Region


    End Class 'PFAMST02ST01RowView

#End Region


End Class 'PFAMST02ST01View

End Namespace
