' Concrete view, table and row classes for the ST09 child data under USERPSWD, each a thin
' subclass of its generated base type. The table builds rows through NewRow and builds views
' through CreateView, which picks a view constructor by the runtime type of the parent row. The
' view then wraps each table row in a row view through its own NewRow override. When asked, the
' table also creates four child tables of its own.
Namespace PS.USERPSWD
Public Class USERPSWDST09View : Inherits BaseTypes.PS.USERPSWD.USERPSWDST09View
    Public Sub New(ByVal mt As USERPSWDST09View.USERPSWDST09Table)
        MyBase.New(mt)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            ' Unconditional True; every class in these files that overrides IsGUICompatible
            ' returns True.
            Return True
        End Get
    End Property

    ''' <summary>
    ''' The four parent constructors accept a USERPSWD or an ST09 parent, each as a row view or a
    ''' raw table row; CreateView chooses among them.
    ''' </summary>
    Public Sub New(ByVal parentRow As USERPSWDView.USERPSWDRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As USERPSWDView.USERPSWDTable.USERPSWDRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As USERPSWDST09View.USERPSWDST09RowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As USERPSWDST09View.USERPSWDST09Table.USERPSWDST09Row, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        ' Wraps a table row in a row view owned by this view; DirectCast throws
        ' InvalidCastException if the inner row is of another type.
        Return New USERPSWDST09RowView(Me, DirectCast(innerRow, USERPSWDST09Table.USERPSWDST09Row))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
        Get
            ' Must name the same class that NewRow above builds.
            Return GetType(USERPSWDST09RowView)
        End Get
    End Property

    Public Class USERPSWDST09Table : Inherits BaseTypes.PS.USERPSWD.USERPSWDST09View.USERPSWDST09Table
        ''' <summary>
        ''' Protected and parameterless, used by Clone, which hands the blank instance to InitClone.
        ''' </summary>
        Protected Sub New()
        End Sub

        Public Sub New(ByVal parentTable As USERPSWDView.USERPSWDTable)
            MyBase.New(parentTable)
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New USERPSWDST09Table())
        End Function

        Protected Overrides Sub CreateChildTables()
            ' t is reassigned for each child and never read; the four constructor calls, each
            ' given this table, are the only effect.
            Dim t As Object

            t = New BaseTypes.PS.USERPSWD.USERPSWDST09View.DOVEMASKINTable(Me)
            t = New BaseTypes.PS.USERPSWD.USERPSWDST09View.DOVEMASKOUTTable(Me)
            t = New BaseTypes.PS.USERPSWD.USERPSWDST09View.PROTOKOLLTable(Me)
            t = New BaseTypes.PS.USERPSWD.USERPSWDST09View.SENDERNAMETable(Me)
        End Sub

        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            ' Checks run top to bottom and the first type match wins; no parent row yields a view
            ' over the whole table, and an unrecognised parent type falls through to the base
            ' implementation.
            If parentRow Is Nothing Then Return New USERPSWDST09View(Me)
            If TypeOf parentRow Is USERPSWDView.USERPSWDRowView Then Return New USERPSWDST09View(DirectCast(parentRow, USERPSWDView.USERPSWDRowView), parentRelation)
            If TypeOf parentRow Is USERPSWDView.USERPSWDTable.USERPSWDRow Then Return New USERPSWDST09View(DirectCast(parentRow, USERPSWDView.USERPSWDTable.USERPSWDRow), parentRelation)
            If TypeOf parentRow Is USERPSWDST09View.USERPSWDST09RowView Then Return New USERPSWDST09View(DirectCast(parentRow, USERPSWDST09View.USERPSWDST09RowView), parentRelation)
            If TypeOf parentRow Is USERPSWDST09View.USERPSWDST09Table.USERPSWDST09Row Then Return New USERPSWDST09View(DirectCast(parentRow, USERPSWDST09View.USERPSWDST09Table.USERPSWDST09Row), parentRelation)
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            ' A fresh row goes through InitRow before it is returned.
            Return InitRow(New USERPSWDST09Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(USERPSWDST09Row)
            End Get
        End Property

        Public Class USERPSWDST09Row : Inherits BaseTypes.PS.USERPSWD.USERPSWDST09View.USERPSWDST09Table.USERPSWDST09Row
            Public Sub New(ByVal table As USERPSWDST09Table)
                MyBase.New(table)
            End Sub
        End Class
    End Class

    Public Class USERPSWDST09RowView : Inherits BaseTypes.PS.USERPSWD.USERPSWDST09View.USERPSWDST09RowView
        Public Sub New(ByVal container As USERPSWDST09View, ByVal innerRow As PS.USERPSWD.USERPSWDST09View.USERPSWDST09Table.USERPSWDST09Row)
            MyBase.New(container, innerRow)
        End Sub
    End Class
End Class
End Namespace
