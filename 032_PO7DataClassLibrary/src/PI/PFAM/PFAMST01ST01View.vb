' Supplies the level below PFAMST01 as a view, a table and a row class built on the matching types
' in BaseTypes.PI.PFAM. PFAMST01Table.CreateChildTables constructs this table with that table as
' its parent. The table then creates rows through NewRow and views through CreateView. Each view
' wraps its inner rows in PFAMST01ST01RowView objects. Through a ModelRelation, a view can be tied
' to a row of the PFAMST01 level or to a row of this level.
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces
Imports ObroFen.Data
Imports ObroFen.ComponentModel
Imports System.Windows.Threading.Dispatcher

Namespace PI.PFAM

Public Class PFAMST01ST01View
    Inherits BaseTypes.PI.PFAM.PFAMST01ST01View

#Region " Constructors "

    ''' <summary>
    ''' CreateView calls this constructor when parentRow is Nothing, giving a view over the whole
    ''' table.
    ''' </summary>
    Public Sub New(ByVal mt As PFAMST01ST01Table)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' The parent may be given as a PFAMST01 row view or raw row, or as a row view or raw row of
    ''' this same level; each form has its own overload.
    ''' </summary>
    Public Sub New(ByVal parentRow As PFAMST01View.PFAMST01RowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As PFAMST01View.PFAMST01Table.PFAMST01Row, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As PFAMST01ST01RowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As PFAMST01ST01Table.PFAMST01ST01Row, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub


#End Region


#Region " Compatibility "

    ''' <summary>
    ''' This is always true, with no state consulted.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

#End Region


    ''' <summary>
    ''' The constructor expects a PFAMST01ST01Row, so innerRow is converted at run time, and a row
    ''' of another type fails with an InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New PFAMST01ST01RowView(Me, innerRow)
    End Function 'NewRow

    ''' <summary>
    ''' This matches the class that NewRow returns, and a change to one needs the same change to the
    ''' other.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(PFAMST01ST01RowView)
        End Get
    End Property 'RowType

#Region " PFAMST01ST01Table "

    Public Class PFAMST01ST01Table
        Inherits BaseTypes.PI.PFAM.PFAMST01ST01View.PFAMST01ST01Table


#Region " Constructors "


        ''' <summary>
        ''' Clone uses this to create a parentless empty table; nothing else in this file calls it.
        ''' </summary>
        Protected Sub New()

        End Sub 'New

        Public Sub New(ByVal parentTable As PFAMST01View.PFAMST01Table)
            MyBase.New(parentTable)
        End Sub 'New


#End Region

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' Constructing the subclass first keeps the clone's type as PFAMST01ST01Table after
            ' InitClone has filled it in.
            Return Me.InitClone(New PFAMST01ST01Table)
        End Function 'Clone

        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView

            ' The branches are tested top to bottom. For example, a PFAMST01Row parent fails the
            ' first test and matches the second, producing a view bound through parentRelation. A
            ' parent of any unlisted type is handed to the base CreateView.
            If parentRow Is Nothing Then
                Return New PFAMST01ST01View(Me)
            ElseIf TypeOf parentRow Is PFAMST01View.PFAMST01RowView Then
                Return New PFAMST01ST01View(CType(parentRow, PFAMST01View.PFAMST01RowView), parentRelation)
            ElseIf TypeOf parentRow Is PFAMST01View.PFAMST01Table.PFAMST01Row Then
                Return New PFAMST01ST01View(CType(parentRow, PFAMST01View.PFAMST01Table.PFAMST01Row), parentRelation)
            ElseIf TypeOf parentRow Is PFAMST01ST01RowView Then
                Return New PFAMST01ST01View(CType(parentRow, PFAMST01ST01RowView), parentRelation)
            ElseIf TypeOf parentRow Is PFAMST01ST01Table.PFAMST01ST01Row Then
                Return New PFAMST01ST01View(CType(parentRow, PFAMST01ST01Table.PFAMST01ST01Row), parentRelation)
            End If

            Return MyBase.CreateView(parentRelation, parentRow)
        End Function 'CreateView

        Public Overrides Function NewRow() As ModelRowBase
            ' A new row owned by this table goes through InitRow before the caller sees it.
            Return Me.InitRow(New PFAMST01ST01Row(Me))
        End Function
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(PFAMST01ST01Row)
            End Get
        End Property 'Row Type


#Region " PFAMST01ST01Row "

        Public Class PFAMST01ST01Row
            Inherits BaseTypes.PI.PFAM.PFAMST01ST01View.PFAMST01ST01Table.PFAMST01ST01Row


#Region " PFAMST01ST01Row Constructors "

            Public Sub New(ByVal table As PFAMST01ST01Table)

                MyBase.New(table)

            End Sub

#End Region

        End Class

#End Region

    End Class

#End Region

#Region " PFAMST01ST01RowView "

    Public Class PFAMST01ST01RowView
        Inherits BaseTypes.PI.PFAM.PFAMST01ST01View.PFAMST01ST01RowView

#Region " PFAMST01ST01RowView Constructors "

        ''' <summary>
        ''' In this file only the view's NewRow calls this constructor, once for each inner row it
        ''' wraps.
        ''' </summary>
        Public Sub New(ByVal container As PFAMST01ST01View, ByVal innerRow As PFAMST01ST01Table.PFAMST01ST01Row)
            MyBase.New(container, innerRow)
        End Sub 'New

#End Region


    End Class 'PFAMST01ST01RowView

#End Region


End Class 'PFAMST01ST01View

End Namespace
