' Specializes the generated base view for the USERPSWDST04 child data set of USERPSWD, supplying
' typed view, row-view, table and row classes that only forward their constructors. The table's
' CreateView builds a root view when there is no parent row; otherwise it picks the view
' constructor matching the parent row's runtime type. The view's NewRow wraps each inner
' USERPSWDST04Row in a USERPSWDST04RowView. The table has no CreateChildTables override, so its
' child tables are whatever the base table creates.
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.ModelMetaData.TypedMetaData

Namespace PS.USERPSWD


Public Class USERPSWDST04View
    Inherits BaseTypes.PS.USERPSWD.USERPSWDST04View

#Region "Construction"

    ''' <summary>
    ''' Root-view constructor; CreateView uses it when parentRow is Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As USERPSWDST04Table)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' The four overloads from here on pair one-to-one with the type tests in CreateView.
    ''' </summary>
    Public Sub New(ByVal parentRow As USERPSWDView.USERPSWDRowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As USERPSWDView.USERPSWDTable.USERPSWDRow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As USERPSWDST04RowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As USERPSWDST04Table.USERPSWDST04Row, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

#End Region

    ''' <summary>
    ''' Constant True, so this view always reports itself as usable by the GUI layer.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property


    ''' <summary>
    ''' CType throws InvalidCastException if the inner row is not a USERPSWDST04Row.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New USERPSWDST04RowView(Me, CType(innerRow, USERPSWDST04Table.USERPSWDST04Row))
    End Function

    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(USERPSWDST04RowView)
        End Get
    End Property

#Region "rowview"


    Public Class USERPSWDST04RowView
        Inherits BaseTypes.PS.USERPSWD.USERPSWDST04View.USERPSWDST04RowView

        Public Sub New(ByVal container As USERPSWDST04View, ByVal innerRow As USERPSWDST04View.USERPSWDST04Table.USERPSWDST04Row)
            MyBase.New(container, innerRow)
        End Sub


    End Class


#End Region


#Region "table"

    Public Class USERPSWDST04Table
        Inherits BaseTypes.PS.USERPSWD.USERPSWDST04View.USERPSWDST04Table

        ''' <summary>
        ''' Used only by Clone, which gives this empty instance to InitClone.
        ''' </summary>
        Protected Sub New()
        End Sub

        Public Sub New(ByVal parentTable As USERPSWDView.USERPSWDTable)
            MyBase.New(parentTable)
        End Sub

        ''' <summary>
        ''' Creating this derived type keeps the overrides on the clone.
        ''' </summary>
        Public Overrides Function Clone() As ModelTable
            Return InitClone(New USERPSWDST04Table())
        End Function

        ''' <summary>
        ''' Type tests run in order and the first match wins: parent USERPSWD row view, parent
        ''' USERPSWD row, own row view, own row.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
            'create and initialize a new view
            If parentRow Is Nothing Then
                Return New USERPSWDST04View(Me) 'here view was root view
            End If
            If TypeOf parentRow Is USERPSWDView.USERPSWDRowView Then
                Return New USERPSWDST04View(CType(parentRow, USERPSWDView.USERPSWDRowView), parentRelation)
            End If

            If TypeOf parentRow Is USERPSWDView.USERPSWDTable.USERPSWDRow Then
                Return New USERPSWDST04View(CType(parentRow, USERPSWDView.USERPSWDTable.USERPSWDRow), parentRelation)
            End If

            If TypeOf parentRow Is USERPSWDST04RowView Then
                Return New USERPSWDST04View(CType(parentRow, USERPSWDST04RowView), parentRelation)
            End If

            If TypeOf parentRow Is USERPSWDST04Table.USERPSWDST04Row Then
                Return New USERPSWDST04View(CType(parentRow, USERPSWDST04Table.USERPSWDST04Row), parentRelation)
            End If

            ' Parent rows of any other type fall through to the base implementation.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        ''' <summary>
        ''' InitRow receives a fresh row already bound to this table.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New USERPSWDST04Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(USERPSWDST04Row)
            End Get
        End Property

        Public Class USERPSWDST04Row
            Inherits BaseTypes.PS.USERPSWD.USERPSWDST04View.USERPSWDST04Table.USERPSWDST04Row


            Public Sub New(ByVal table As USERPSWDST04Table)
                MyBase.New(table)
            End Sub

        End Class

    End Class

#End Region

End Class
End Namespace
