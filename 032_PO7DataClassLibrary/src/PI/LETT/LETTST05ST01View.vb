' Supplies one level of a nested table model as a view, a table and a row class built on the
' matching types in BaseTypes.PI.LETT. The table creates its rows through NewRow and its views
' through CreateView. CreateView picks a view constructor from the runtime type of the parent row
' it receives. The view then wraps each inner row in a LETTST05ST01RowView through its own NewRow.
' The table sits under LETTST05View.LETTST05Table, and a view can be bound to a row of that parent
' level or of this level.
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces
Imports ObroFen.Data
Imports ObroFen.ComponentModel
Imports System.Windows.Threading.Dispatcher

Namespace PI.LETT


Public Class LETTST05ST01View
    Inherits BaseTypes.PI.LETT.LETTST05ST01View

#Region " Constructors "

    ''' <summary>
    ''' CreateView uses this constructor when it gets no parent row, so the view covers the table
    ''' itself.
    ''' </summary>
    Public Sub New(ByVal mt As LETTST05ST01Table)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' The four relation constructors accept either the row-view wrapper or the raw table row, from
    ''' the parent level or from this level; CreateView chooses among them by type.
    ''' </summary>
    Public Sub New(ByVal parentRow As LETTST05View.LETTST05RowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As LETTST05View.LETTST05Table.LETTST05Row, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As LETTST05ST01RowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As LETTST05ST01Table.LETTST05ST01Row, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub


#End Region


#Region " Compatibility "

    ''' <summary>
    ''' This returns true with no condition checked.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

#End Region


    ''' <summary>
    ''' innerRow arrives as ModelRowBase and is converted to LETTST05ST01Row at run time when the
    ''' constructor is called, so a row of any other type raises an InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New LETTST05ST01RowView(Me, innerRow)
    End Function 'NewRow

    ''' <summary>
    ''' This must name the type that NewRow builds, LETTST05ST01RowView, so the two stay in step.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(LETTST05ST01RowView)
        End Get
    End Property 'RowType

#Region " LETTST05ST01Table "

    Public Class LETTST05ST01Table
        Inherits BaseTypes.PI.LETT.LETTST05ST01View.LETTST05ST01Table


#Region " Constructors "


        ''' <summary>
        ''' Clone needs this parameterless constructor to make an empty instance without a parent
        ''' table, and Clone is its only caller in this file.
        ''' </summary>
        Protected Sub New()

        End Sub 'New

        Public Sub New(ByVal parentTable As LETTST05View.LETTST05Table)
            MyBase.New(parentTable)
        End Sub 'New


#End Region

        Public Overrides Function Clone() As ModelTable
            ' The new instance is created as this subclass before InitClone receives it, so the
            ' clone is a LETTST05ST01Table and not a base table.
            Return Me.InitClone(New LETTST05ST01Table)
        End Function 'Clone

        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView

            ' The checks run in order and the first match wins. For example, a LETTST05RowView
            ' parent takes the second branch and yields a view tied to that row through
            ' parentRelation. A type that matches none of the four falls through to the base
            ' CreateView.
            If parentRow Is Nothing Then
                Return New LETTST05ST01View(Me)
            ElseIf TypeOf parentRow Is LETTST05View.LETTST05RowView Then
                Return New LETTST05ST01View(CType(parentRow, LETTST05View.LETTST05RowView), parentRelation)
            ElseIf TypeOf parentRow Is LETTST05View.LETTST05Table.LETTST05Row Then
                Return New LETTST05ST01View(CType(parentRow, LETTST05View.LETTST05Table.LETTST05Row), parentRelation)
            ElseIf TypeOf parentRow Is LETTST05ST01RowView Then
                Return New LETTST05ST01View(CType(parentRow, LETTST05ST01RowView), parentRelation)
            ElseIf TypeOf parentRow Is LETTST05ST01Table.LETTST05ST01Row Then
                Return New LETTST05ST01View(CType(parentRow, LETTST05ST01Table.LETTST05ST01Row), parentRelation)
            End If

            Return MyBase.CreateView(parentRelation, parentRow)
        End Function 'CreateView

        Public Overrides Function NewRow() As ModelRowBase
            ' The row is created with this table as its owner and passed through InitRow before it
            ' is returned.
            Return Me.InitRow(New LETTST05ST01Row(Me))
        End Function
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(LETTST05ST01Row)
            End Get
        End Property 'Row Type


#Region " LETTST05ST01Row "

        Public Class LETTST05ST01Row
            Inherits BaseTypes.PI.LETT.LETTST05ST01View.LETTST05ST01Table.LETTST05ST01Row


#Region " LETTST05ST01Row Constructors "

            Public Sub New(ByVal table As LETTST05ST01Table)

                MyBase.New(table)

            End Sub

#End Region

        End Class

#End Region

    End Class

#End Region

#Region " LETTST05ST01RowView "

    Public Class LETTST05ST01RowView
        Inherits BaseTypes.PI.LETT.LETTST05ST01View.LETTST05ST01RowView



#Region " LETTST05ST01RowView Constructors "

        ''' <summary>
        ''' This pairs a view with one inner row; in this file the view's NewRow is the caller.
        ''' </summary>
        Public Sub New(ByVal container As LETTST05ST01View, ByVal innerRow As LETTST05ST01Table.LETTST05ST01Row)
            MyBase.New(container, innerRow)
        End Sub 'New

#End Region


    End Class 'LETTST05ST01RowView

#End Region


End Class 'LETTST05ST01View

End Namespace
