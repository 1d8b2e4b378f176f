' Concrete view, table and row classes for the ST12 child data under USERPSWD, adding no logic
' beyond type wiring. The table creates USERPSWDST12Row instances through InitRow and clones
' itself through InitClone. CreateView chooses a view constructor from the parent row's runtime
' type. The view wraps each table row in a USERPSWDST12RowView, and both RowType properties name
' those same classes.
Namespace PS.USERPSWD
Public Class USERPSWDST12View : Inherits BaseTypes.PS.USERPSWD.USERPSWDST12View
    Public Sub New(ByVal mt As USERPSWDST12View.USERPSWDST12Table)
        MyBase.New(mt)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Parent constructors for a USERPSWD or ST12 parent, each as row view or raw table row.
    ''' </summary>
    Public Sub New(ByVal parentRow As USERPSWDView.USERPSWDRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As USERPSWDView.USERPSWDTable.USERPSWDRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As USERPSWDST12View.USERPSWDST12RowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As USERPSWDST12View.USERPSWDST12Table.USERPSWDST12Row, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        ' DirectCast throws InvalidCastException if the inner row is not a USERPSWDST12Row.
        Return New USERPSWDST12RowView(Me, DirectCast(innerRow, USERPSWDST12Table.USERPSWDST12Row))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
        Get
            ' Kept consistent with the class NewRow above returns.
            Return GetType(USERPSWDST12RowView)
        End Get
    End Property

    Public Class USERPSWDST12Table : Inherits BaseTypes.PS.USERPSWD.USERPSWDST12View.USERPSWDST12Table
        ''' <summary>
        ''' Blank instance used by Clone, handed to InitClone.
        ''' </summary>
        Protected Sub New()
        End Sub

        Public Sub New(ByVal parentTable As USERPSWDView.USERPSWDTable)
            MyBase.New(parentTable)
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New USERPSWDST12Table())
        End Function

        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            ' First matching type wins; Nothing yields a view over the whole table, and
            ' unrecognised parent types fall back to the base implementation.
            If parentRow Is Nothing Then Return New USERPSWDST12View(Me)
            If TypeOf parentRow Is USERPSWDView.USERPSWDRowView Then Return New USERPSWDST12View(DirectCast(parentRow, USERPSWDView.USERPSWDRowView), parentRelation)
            If TypeOf parentRow Is USERPSWDView.USERPSWDTable.USERPSWDRow Then Return New USERPSWDST12View(DirectCast(parentRow, USERPSWDView.USERPSWDTable.USERPSWDRow), parentRelation)
            If TypeOf parentRow Is USERPSWDST12View.USERPSWDST12RowView Then Return New USERPSWDST12View(DirectCast(parentRow, USERPSWDST12View.USERPSWDST12RowView), parentRelation)
            If TypeOf parentRow Is USERPSWDST12View.USERPSWDST12Table.USERPSWDST12Row Then Return New USERPSWDST12View(DirectCast(parentRow, USERPSWDST12View.USERPSWDST12Table.USERPSWDST12Row), parentRelation)
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            ' Each new row passes through InitRow before being returned.
            Return InitRow(New USERPSWDST12Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                ' Must match the row class created by NewRow.
                Return GetType(USERPSWDST12Row)
            End Get
        End Property

        Public Class USERPSWDST12Row : Inherits BaseTypes.PS.USERPSWD.USERPSWDST12View.USERPSWDST12Table.USERPSWDST12Row
            Public Sub New(ByVal table As USERPSWDST12Table)
                MyBase.New(table)
            End Sub
        End Class
    End Class

    Public Class USERPSWDST12RowView : Inherits BaseTypes.PS.USERPSWD.USERPSWDST12View.USERPSWDST12RowView
        Public Sub New(ByVal container As USERPSWDST12View, ByVal innerRow As PS.USERPSWD.USERPSWDST12View.USERPSWDST12Table.USERPSWDST12Row)
            MyBase.New(container, innerRow)
        End Sub
    End Class
End Class
End Namespace
