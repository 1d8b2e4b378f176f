' Gives the FEGRUView base types concrete subclasses. The table's CreateView maps each kind of
' parent row to a view constructor. The table's NewRow creates FEGRURow instances that InitRow
' prepares, and the view's NewRow wraps them in FEGRURowView. Unlike BV_SECIDELView, no child
' tables are declared here.
Namespace P6.GEBO

Public Class FEGRUView
    Inherits PO7DataClassLibrary.BaseTypes.P6.GEBO.FEGRUView

    ''' <summary>
    ''' Unparented view over the table's rows; CreateView returns it when parentRow is Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As FEGRUView.FEGRUTable)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' Accepts both GEBO parent forms, the row view and the bare table row, together with the
    ''' relation that filters the children.
    ''' </summary>
    Public Sub New(ByVal parentRow As GEBOView.GEBORowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As GEBOView.GEBOTable.GEBORow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' FEGRU rows can parent FEGRU views, so a relation can point back at this same type.
    ''' </summary>
    Public Sub New(ByVal parentRow As FEGRUView.FEGRURowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As FEGRUView.FEGRUTable.FEGRURow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' A row that is not a FEGRURow causes InvalidCastException in the CType.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New FEGRUView.FEGRURowView(Me, CType(innerRow, FEGRUView.FEGRUTable.FEGRURow))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(FEGRUView.FEGRURowView)
        End Get
    End Property

    Public Class FEGRUTable
        Inherits PO7DataClassLibrary.BaseTypes.P6.GEBO.FEGRUView.FEGRUTable

        ''' <summary>
        ''' Used by Clone, which needs a table that has no parent yet.
        ''' </summary>
        Protected Sub New()
        End Sub

        Public Sub New(ByVal parentTable As GEBOView.GEBOTable)
            MyBase.New(parentTable)
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return Me.InitClone(New FEGRUView.FEGRUTable)
        End Function

        ''' <summary>
        ''' A parent that matches none of the four type tests, such as a row from an unrelated view,
        ''' is passed unchanged to MyBase.CreateView.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView

            If (parentRow Is Nothing) Then

                Return New FEGRUView(Me)

            ElseIf TypeOf (parentRow) Is GEBOView.GEBORowView Then

                Return New FEGRUView(CType(parentRow, P6.GEBO.GEBOView.GEBORowView), parentRelation)

            ElseIf TypeOf (parentRow) Is GEBOView.GEBOTable.GEBORow Then

                Return New FEGRUView(CType(parentRow, P6.GEBO.GEBOView.GEBOTable.GEBORow), parentRelation)

            ElseIf TypeOf (parentRow) Is FEGRUView.FEGRURowView Then

                Return New FEGRUView(CType(parentRow, FEGRUView.FEGRURowView), parentRelation)

            ElseIf TypeOf (parentRow) Is FEGRUView.FEGRUTable.FEGRURow Then

                Return New FEGRUView(CType(parentRow, FEGRUView.FEGRUTable.FEGRURow), parentRelation)

            Else

                Return MyBase.CreateView(parentRelation, parentRow)

            End If

        End Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase

            Return Me.InitRow(New FEGRUView.FEGRUTable.FEGRURow(Me))

        End Function

        ''' <summary>
        ''' Must stay equal to the type that NewRow builds.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(FEGRUView.FEGRUTable.FEGRURow)
            End Get
        End Property

        Public Class FEGRURow
            Inherits PO7DataClassLibrary.BaseTypes.P6.GEBO.FEGRUView.FEGRUTable.FEGRURow

            Public Sub New(ByVal table As FEGRUView.FEGRUTable)
                MyBase.New(table)
            End Sub

        End Class

    End Class

    Public Class FEGRURowView
        Inherits PO7DataClassLibrary.BaseTypes.P6.GEBO.FEGRUView.FEGRURowView

        Public Sub New(ByVal container As FEGRUView, ByVal innerRow As FEGRUView.FEGRUTable.FEGRURow)
            MyBase.New(container, innerRow)
        End Sub
    End Class

End Class

End Namespace
