' Specializes the generated base view for the USERPSWDST07 child data set of USERPSWD with typed
' view, row-view, table and row classes whose constructors only forward to the base. The table's
' CreateView builds a root view when there is no parent row; otherwise it builds a view bound to
' the parent row and relation, picking the constructor by the row's runtime type. The view's
' NewRow wraps each inner USERPSWDST07Row in a USERPSWDST07RowView, and RowType on each side names
' the class it creates.
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.ModelMetaData.TypedMetaData

Namespace PS.USERPSWD


Public Class USERPSWDST07View
    Inherits BaseTypes.PS.USERPSWD.USERPSWDST07View

#Region "Construction"

    ''' <summary>
    ''' Root-view constructor with no parent row or relation.
    ''' </summary>
    Public Sub New(ByVal mt As USERPSWDST07Table)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' Each parent-row overload here matches one branch of CreateView, so keep them paired.
    ''' </summary>
    Public Sub New(ByVal parentRow As USERPSWDView.USERPSWDRowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As USERPSWDView.USERPSWDTable.USERPSWDRow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As USERPSWDST07RowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As USERPSWDST07Table.USERPSWDST07Row, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

#End Region

    ''' <summary>
    ''' Constant True, reported to the framework as GUI compatibility.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property


    ''' <summary>
    ''' Casts the inner row; anything other than a USERPSWDST07Row throws InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New USERPSWDST07RowView(Me, CType(innerRow, USERPSWDST07Table.USERPSWDST07Row))
    End Function

    ''' <summary>
    ''' Must name the same class that NewRow returns.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(USERPSWDST07RowView)
        End Get
    End Property

#Region "rowview"


    Public Class USERPSWDST07RowView
        Inherits BaseTypes.PS.USERPSWD.USERPSWDST07View.USERPSWDST07RowView

        Public Sub New(ByVal container As USERPSWDST07View, ByVal innerRow As USERPSWDST07View.USERPSWDST07Table.USERPSWDST07Row)
            MyBase.New(container, innerRow)
        End Sub


    End Class


#End Region


#Region "table"

    Public Class USERPSWDST07Table
        Inherits BaseTypes.PS.USERPSWD.USERPSWDST07View.USERPSWDST07Table

        ''' <summary>
        ''' Empty constructor reserved for Clone; InitClone fills the instance.
        ''' </summary>
        Protected Sub New()
        End Sub

        Public Sub New(ByVal parentTable As USERPSWDView.USERPSWDTable)
            MyBase.New(parentTable)
        End Sub

        Public Overrides Function Clone() As ModelTable
            Return InitClone(New USERPSWDST07Table())
        End Function

        ''' <summary>
        ''' The first matching type test wins; for example, a USERPSWDView.USERPSWDRowView parent
        ''' yields a view built from that row view and parentRelation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
            'create and initialize a new view
            If parentRow Is Nothing Then
                Return New USERPSWDST07View(Me) 'here view was root view
            End If
            If TypeOf parentRow Is USERPSWDView.USERPSWDRowView Then
                Return New USERPSWDST07View(CType(parentRow, USERPSWDView.USERPSWDRowView), parentRelation)
            End If

            If TypeOf parentRow Is USERPSWDView.USERPSWDTable.USERPSWDRow Then
                Return New USERPSWDST07View(CType(parentRow, USERPSWDView.USERPSWDTable.USERPSWDRow), parentRelation)
            End If

            If TypeOf parentRow Is USERPSWDST07RowView Then
                Return New USERPSWDST07View(CType(parentRow, USERPSWDST07RowView), parentRelation)
            End If

            If TypeOf parentRow Is USERPSWDST07Table.USERPSWDST07Row Then
                Return New USERPSWDST07View(CType(parentRow, USERPSWDST07Table.USERPSWDST07Row), parentRelation)
            End If

            ' Unmatched parent types are left to the base implementation.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        ''' <summary>
        ''' The new row is bound to this table before InitRow sees it.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New USERPSWDST07Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(USERPSWDST07Row)
            End Get
        End Property

        Public Class USERPSWDST07Row
            Inherits BaseTypes.PS.USERPSWD.USERPSWDST07View.USERPSWDST07Table.USERPSWDST07Row


            Public Sub New(ByVal table As USERPSWDST07Table)
                MyBase.New(table)
            End Sub

        End Class

    End Class

#End Region

End Class
End Namespace
