' Specializes the generated base view for the USERPSWDST08 child data set of USERPSWD and adds a
' trigger property whose value changes on every read, used to signal listeners. The view raises a
' change for that trigger when its Loaded event fires. It raises it again whenever a row view
' reports a change in the FAVFOLDER or FAVBEZEICHNUNG column while the view is loaded. The table's
' CreateView picks the view constructor by the parent row's runtime type, and NewRow wraps each
' inner USERPSWDST08Row in a USERPSWDST08RowView.
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.ModelMetaData.TypedMetaData

Namespace PS.USERPSWD


Public Class USERPSWDST08View
    Inherits BaseTypes.PS.USERPSWD.USERPSWDST08View

#Region "Construction"

    ''' <summary>
    ''' Root-view constructor, used by CreateView when parentRow is Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As USERPSWDST08Table)
        MyBase.New(mt)

    End Sub

    Public Sub New(ByVal parentRow As USERPSWDView.USERPSWDRowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)

    End Sub

    Public Sub New(ByVal parentRow As USERPSWDView.USERPSWDTable.USERPSWDRow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)

    End Sub

    Public Sub New(ByVal parentRow As USERPSWDST08RowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)

    End Sub

    Public Sub New(ByVal parentRow As USERPSWDST08Table.USERPSWDST08Row, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)

    End Sub

#End Region

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property


    ''' <summary>
    ''' CType throws InvalidCastException unless the inner row is a USERPSWDST08Row.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New USERPSWDST08RowView(Me, CType(innerRow, USERPSWDST08Table.USERPSWDST08Row))
    End Function

    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(USERPSWDST08RowView)
        End Get
    End Property

    ''' <summary>
    ''' Each read returns a new GUID as 32 hex digits without hyphens. Two reads never compare equal
    ''' in practice, so a binding that re-reads it always sees a new value.
    ''' </summary>
    Public ReadOnly Property USERPSWDST08_TRIGGER As String
        Get
            Return Guid.NewGuid.ToString("N")
        End Get
    End Property

    ''' <summary>
    ''' Raises the trigger once the base view reports Loaded.
    ''' </summary>
    Private Sub LoadedHandler(sender As Object, e As EventArgs) Handles MyBase.Loaded
        DoPropertyChanged()
    End Sub

    Friend Sub DoPropertyChanged()
        ' The old and new values are two separate fresh GUIDs, so the change always carries
        ' differing values.
        OnPropertyChanged("USERPSWDST08_TRIGGER", USERPSWDST08_TRIGGER, Guid.NewGuid.ToString("N"))
    End Sub

#Region "rowview"


    Public Class USERPSWDST08RowView
        Inherits BaseTypes.PS.USERPSWD.USERPSWDST08View.USERPSWDST08RowView

        Public Sub New(ByVal container As USERPSWDST08View, ByVal innerRow As USERPSWDST08View.USERPSWDST08Table.USERPSWDST08Row)
            MyBase.New(container, innerRow)

        End Sub

        ''' <summary>
        ''' Base handling runs first. The trigger is raised only while the view is loaded and only
        ''' for the two FAV columns, which are compared by reference. The CType throws if this row
        ''' view sits in a view of another type.
        ''' </summary>
        Protected Overrides Sub OnPropertyChanged(e As ObroFen.Data.ComponentModel.PropertyChangedEventArgs)
            MyBase.OnPropertyChanged(e)
            With CType(Me.View, USERPSWDST08View)
                If Me.View.IsLoaded Then
                    If (e.Column Is ._USERPSWDST08_FAVFOLDERColumn OrElse e.Column Is ._USERPSWDST08_FAVBEZEICHNUNGColumn) Then
                        .DoPropertyChanged()
                    End If
                End If
            End With
        End Sub

    End Class


#End Region


#Region "table"

    Public Class USERPSWDST08Table
        Inherits BaseTypes.PS.USERPSWD.USERPSWDST08View.USERPSWDST08Table

        ''' <summary>
        ''' Used only by Clone through InitClone.
        ''' </summary>
        Protected Sub New()
        End Sub

        Public Sub New(ByVal parentTable As USERPSWDView.USERPSWDTable)
            MyBase.New(parentTable)
        End Sub

        Public Overrides Function Clone() As ModelTable
            Return InitClone(New USERPSWDST08Table())
        End Function

        ''' <summary>
        ''' Type tests run in order and the first match wins.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
            'create and initialize a new view
            If parentRow Is Nothing Then
                Return New USERPSWDST08View(Me) 'here view was root view
            End If
            If TypeOf parentRow Is USERPSWDView.USERPSWDRowView Then
                Return New USERPSWDST08View(CType(parentRow, USERPSWDView.USERPSWDRowView), parentRelation)
            End If

            If TypeOf parentRow Is USERPSWDView.USERPSWDTable.USERPSWDRow Then
                Return New USERPSWDST08View(CType(parentRow, USERPSWDView.USERPSWDTable.USERPSWDRow), parentRelation)
            End If

            If TypeOf parentRow Is USERPSWDST08RowView Then
                Return New USERPSWDST08View(CType(parentRow, USERPSWDST08RowView), parentRelation)
            End If

            If TypeOf parentRow Is USERPSWDST08Table.USERPSWDST08Row Then
                Return New USERPSWDST08View(CType(parentRow, USERPSWDST08Table.USERPSWDST08Row), parentRelation)
            End If

            ' Other parent types go to the base implementation.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New USERPSWDST08Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(USERPSWDST08Row)
            End Get
        End Property

        Public Class USERPSWDST08Row
            Inherits BaseTypes.PS.USERPSWD.USERPSWDST08View.USERPSWDST08Table.USERPSWDST08Row


            Public Sub New(ByVal table As USERPSWDST08Table)
                MyBase.New(table)
            End Sub

        End Class

    End Class

#End Region

End Class
End Namespace
