' Specializes the generated base view for the USERPSWDST06 child data set of USERPSWD and adds a
' confirmation-password value held on the row view. The table's CreateView picks the view
' constructor matching the parent row's runtime type. The view's NewRow wraps each inner
' USERPSWDST06Row in a USERPSWDST06RowView, and CreateChildTables builds a PROTOCOLTable given
' this table. The confirmation value is kept in a private field of the row view rather than in a
' column of the inner row. It lasts only as long as that row-view object and raises a
' property-change notification when it changes.
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.ModelMetaData.TypedMetaData

Namespace PS.USERPSWD


Public Class USERPSWDST06View
    Inherits BaseTypes.PS.USERPSWD.USERPSWDST06View

#Region "Construction"

    ''' <summary>
    ''' Root-view constructor, chosen by CreateView when parentRow is Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As USERPSWDST06Table)
        MyBase.New(mt)
    End Sub

    Public Sub New(ByVal parentRow As USERPSWDView.USERPSWDRowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As USERPSWDView.USERPSWDTable.USERPSWDRow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As USERPSWDST06RowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As USERPSWDST06Table.USERPSWDST06Row, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

#End Region

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property


    ''' <summary>
    ''' CType throws InvalidCastException if the inner row is not a USERPSWDST06Row.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New USERPSWDST06RowView(Me, CType(innerRow, USERPSWDST06Table.USERPSWDST06Row))
    End Function

    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(USERPSWDST06RowView)
        End Get
    End Property

#Region "rowview"


    Public Class USERPSWDST06RowView
        Inherits BaseTypes.PS.USERPSWD.USERPSWDST06View.USERPSWDST06RowView

        ''' <summary>
        ''' Backing field that starts as Nothing and is not a column of the inner row.
        ''' </summary>
        Private _USERPSWDST06_CONFIRMPASSWORD As String

        Public Sub New(ByVal container As USERPSWDST06View, ByVal innerRow As USERPSWDST06View.USERPSWDST06Table.USERPSWDST06Row)
            MyBase.New(container, innerRow)
        End Sub


        ''' <summary>
        ''' The setter raises a change only when the value differs. VB string comparison treats
        ''' Nothing and "" as equal, so setting "" on a fresh row view raises nothing and leaves the
        ''' field Nothing.
        ''' </summary>
        Public Property USERPSWDST06_CONFIRMPASSWORD As String
            Set(value As String)
                If value <> _USERPSWDST06_CONFIRMPASSWORD Then
                    Dim oldValue = _USERPSWDST06_CONFIRMPASSWORD
                    _USERPSWDST06_CONFIRMPASSWORD = value
                    ' The old value is captured before assignment so listeners receive both
                    ' values.
                    OnPropertyChanged("USERPSWDST06_CONFIRMPASSWORD", oldValue, value)
                End If
            End Set
            Get
                Return _USERPSWDST06_CONFIRMPASSWORD
            End Get
        End Property

    End Class


#End Region


#Region "table"

    Public Class USERPSWDST06Table
        Inherits BaseTypes.PS.USERPSWD.USERPSWDST06View.USERPSWDST06Table

        ''' <summary>
        ''' Used only by Clone, which passes the empty instance to InitClone.
        ''' </summary>
        Protected Sub New()
        End Sub

        Public Sub New(ByVal parentTable As USERPSWDView.USERPSWDTable)
            MyBase.New(parentTable)
        End Sub

        Public Overrides Function Clone() As ModelTable
            Return InitClone(New USERPSWDST06Table())
        End Function

        Protected Overrides Sub CreateChildTables()
            Dim protocolTable As New BaseTypes.PS.USERPSWD.USERPSWDST06View.PROTOCOLTable(Me)
        End Sub

        ''' <summary>
        ''' Tests run in order and the first match wins; a parent that is only a USERPSWDST06Row
        ''' reaches the fourth test.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
            'create and initialize a new view
            If parentRow Is Nothing Then
                Return New USERPSWDST06View(Me) 'here view was root view
            End If
            If TypeOf parentRow Is USERPSWDView.USERPSWDRowView Then
                Return New USERPSWDST06View(CType(parentRow, USERPSWDView.USERPSWDRowView), parentRelation)
            End If

            If TypeOf parentRow Is USERPSWDView.USERPSWDTable.USERPSWDRow Then
                Return New USERPSWDST06View(CType(parentRow, USERPSWDView.USERPSWDTable.USERPSWDRow), parentRelation)
            End If

            If TypeOf parentRow Is USERPSWDST06RowView Then
                Return New USERPSWDST06View(CType(parentRow, USERPSWDST06RowView), parentRelation)
            End If

            If TypeOf parentRow Is USERPSWDST06Table.USERPSWDST06Row Then
                Return New USERPSWDST06View(CType(parentRow, USERPSWDST06Table.USERPSWDST06Row), parentRelation)
            End If

            ' Other parent types fall through to the base implementation.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New USERPSWDST06Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(USERPSWDST06Row)
            End Get
        End Property

        Public Class USERPSWDST06Row
            Inherits BaseTypes.PS.USERPSWD.USERPSWDST06View.USERPSWDST06Table.USERPSWDST06Row


            Public Sub New(ByVal table As USERPSWDST06Table)
                MyBase.New(table)
            End Sub

        End Class

    End Class

#End Region

End Class
End Namespace
