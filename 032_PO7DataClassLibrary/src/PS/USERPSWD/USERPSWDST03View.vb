' Specializes a generated view base for the USERPSWDST03 child data set of USERPSWD so the
' framework creates these typed view, row-view, table and row classes instead of the base ones.
' The table's CreateView chooses a view constructor by the runtime type of the parent row, and the
' view's NewRow wraps each inner table row in a USERPSWDST03RowView. CreateChildTables builds a
' CONTEXTTable and a QERYPKEYTable, each given this table. The view constructors, the type tests
' in CreateView and both RowType properties must stay in step, since each pairs with a class the
' other side creates.
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.ModelMetaData.TypedMetaData

Namespace PS.USERPSWD


Public Class USERPSWDST03View
    Inherits BaseTypes.PS.USERPSWD.USERPSWDST03View

#Region "Construction"

    ''' <summary>
    ''' Root-view constructor, reached from CreateView when there is no parent row.
    ''' </summary>
    Public Sub New(ByVal mt As USERPSWDST03Table)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' Each of the four parent-row overloads from here on matches one type test in CreateView, so
    ''' adding a parent type means adding both.
    ''' </summary>
    Public Sub New(ByVal parentRow As USERPSWDView.USERPSWDRowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As USERPSWDView.USERPSWDTable.USERPSWDRow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As USERPSWDST03RowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As USERPSWDST03Table.USERPSWDST03Row, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

#End Region

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property


    ''' <summary>
    ''' The framework hands in the inner row; CType throws InvalidCastException unless it is a
    ''' USERPSWDST03Row.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New USERPSWDST03RowView(Me, CType(innerRow, USERPSWDST03Table.USERPSWDST03Row))
    End Function

    ''' <summary>
    ''' Names the class NewRow returns, so both must change together.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(USERPSWDST03RowView)
        End Get
    End Property

#Region "rowview"

    Public Class USERPSWDST03RowView
        Inherits BaseTypes.PS.USERPSWD.USERPSWDST03View.USERPSWDST03RowView

        Public Sub New(ByVal container As USERPSWDST03View, ByVal innerRow As USERPSWDST03View.USERPSWDST03Table.USERPSWDST03Row)
            MyBase.New(container, innerRow)
        End Sub


    End Class

#End Region


#Region "table"

    Public Class USERPSWDST03Table
        Inherits BaseTypes.PS.USERPSWD.USERPSWDST03View.USERPSWDST03Table

        ''' <summary>
        ''' Parameterless constructor kept Protected for Clone, which passes the empty instance to
        ''' InitClone to be filled.
        ''' </summary>
        Protected Sub New()
        End Sub

        Public Sub New(ByVal parentTable As USERPSWDView.USERPSWDTable)
            MyBase.New(parentTable)
        End Sub

        Public Overrides Function Clone() As ModelTable
            Return InitClone(New USERPSWDST03Table())
        End Function

        ''' <summary>
        ''' Both child tables are constructed with Me as their argument; the locals are not read
        ''' afterward.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim contextTable As New BaseTypes.PS.USERPSWD.USERPSWDST03View.CONTEXTTable(Me)
            Dim queryKeyTable As New BaseTypes.PS.USERPSWD.USERPSWDST03View.QERYPKEYTable(Me)

        End Sub

        ''' <summary>
        ''' Tests run in order and the first match wins; for example, a parent that is only a
        ''' USERPSWDST03RowView passes the third test and gets the constructor taking that row view
        ''' with parentRelation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
            'create and initialize a new view
            If parentRow Is Nothing Then
                Return New USERPSWDST03View(Me) 'here view was root view
            End If
            If TypeOf parentRow Is USERPSWDView.USERPSWDRowView Then
                Return New USERPSWDST03View(CType(parentRow, USERPSWDView.USERPSWDRowView), parentRelation)
            End If

            If TypeOf parentRow Is USERPSWDView.USERPSWDTable.USERPSWDRow Then
                Return New USERPSWDST03View(CType(parentRow, USERPSWDView.USERPSWDTable.USERPSWDRow), parentRelation)
            End If

            If TypeOf parentRow Is USERPSWDST03RowView Then
                Return New USERPSWDST03View(CType(parentRow, USERPSWDST03RowView), parentRelation)
            End If

            If TypeOf parentRow Is USERPSWDST03Table.USERPSWDST03Row Then
                Return New USERPSWDST03View(CType(parentRow, USERPSWDST03Table.USERPSWDST03Row), parentRelation)
            End If

            ' Any other parent row type falls through to the base implementation.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New USERPSWDST03Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(USERPSWDST03Row)
            End Get
        End Property

        Public Class USERPSWDST03Row
            Inherits BaseTypes.PS.USERPSWD.USERPSWDST03View.USERPSWDST03Table.USERPSWDST03Row


            Public Sub New(ByVal table As USERPSWDST03Table)
                MyBase.New(table)
            End Sub

        End Class

    End Class

#End Region

End Class
End Namespace
