' Concrete subclasses over the generated FEGRU view, table, row and row view types. The table
' makes rows through the base InitRow and views through CreateView, which chooses a view
' constructor by the runtime type of the parent row. The view then wraps each table row in a FEGRU
' row view, and both report the concrete types they produce.
Imports ObroFen
Namespace P6.TALA

''' <summary>
''' Represents a view using a virtual open sql col names in open sql case. Changes in open sql case, will break compatibility!
''' </summary>
Public Class FEGRUView
    Inherits BaseTypes.P6.TALA.FEGRUView

    ''' <summary>
    ''' Root view built straight on a table.
    ''' </summary>
    Public Sub New(ByVal mt As FEGRUView.FEGRUTable)
        MyBase.New(mt)
    End Sub
    Public Sub New(ByVal parentRow As TALAView.TALARowView, ByVal relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As TALAView.TALATable.TALARow, ByVal relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    ''' <summary>
    ''' Parent rows of this same view type let FEGRU views nest inside each other.
    ''' </summary>
    Public Sub New(ByVal parentRow As FEGRUView.FEGRURowView, ByVal relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As FEGRUView.FEGRUTable.FEGRURow, ByVal relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Casts innerRow to FEGRURow, so a row of any other type throws InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
        Return New FEGRUView.FEGRURowView(Me, CType(innerRow, FEGRUView.FEGRUTable.FEGRURow))
    End Function

    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(FEGRUView.FEGRURowView)
        End Get
    End Property

    Public Class FEGRUTable
        Inherits BaseTypes.P6.TALA.FEGRUView.FEGRUTable

        Protected Sub New()
            MyBase.New()
        End Sub
        ''' <summary>
        ''' Table created as a child of a TALA table.
        ''' </summary>
        Public Sub New(ByVal parentTable As TALAView.TALATable)
            MyBase.New(parentTable)
        End Sub

        ''' <summary>
        ''' Clone starts from an empty FEGRUTable so the base InitClone hands back this concrete
        ''' type.
        ''' </summary>
        Public Overrides Function Clone() As Data.ModelTable
            Return MyBase.InitClone(New FEGRUTable)
        End Function


        ''' <summary>
        ''' When parentRow is Nothing the relation is not used. Otherwise the tests run in order: a
        ''' TALAView.TALARowView parent, for example, hits the second branch and gives a child view
        ''' tied to that row; a type no test matches goes to the base.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As Data.ModelView
            If parentRow Is Nothing Then
                Return New FEGRUView(Me)
            ElseIf TypeOf parentRow Is TALAView.TALARowView Then
                Return New FEGRUView(CType(parentRow, TALAView.TALARowView), parentRelation)
            ElseIf TypeOf parentRow Is TALAView.TALATable.TALARow Then
                Return New FEGRUView(CType(parentRow, TALAView.TALATable.TALARow), parentRelation)
            ElseIf TypeOf parentRow Is FEGRUView.FEGRURowView Then
                Return New FEGRUView(CType(parentRow, FEGRUView.FEGRURowView), parentRelation)
            ElseIf TypeOf parentRow Is FEGRUView.FEGRUTable.FEGRURow Then
                Return New FEGRUView(CType(parentRow, FEGRUView.FEGRUTable.FEGRURow), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        ''' <summary>
        ''' The row is created against this table, prepared by InitRow, then cast back to FEGRURow;
        ''' a different returned type throws InvalidCastException.
        ''' </summary>
        Public Overrides Function NewRow() As Data.ModelRowBase
            Return CType(MyBase.InitRow(New FEGRURow(Me)), FEGRURow)
        End Function


        ''' <summary>
        ''' Matches the row type that NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(FEGRURow)
            End Get
        End Property

        Public Class FEGRURow
            Inherits BaseTypes.P6.TALA.FEGRUView.FEGRUTable.FEGRURow
            Public Sub New(ByVal table As FEGRUView.FEGRUTable)
                MyBase.New(table)
            End Sub

        End Class
    End Class
    Public Class FEGRURowView
        Inherits BaseTypes.P6.TALA.FEGRUView.FEGRURowView
        ''' <summary>
        ''' Row view holding its containing view and its inner row.
        ''' </summary>
        Public Sub New(ByVal container As FEGRUView, ByVal innerRow As FEGRUView.FEGRUTable.FEGRURow)
            MyBase.New(container, innerRow)
        End Sub

    End Class
End Class
End Namespace
