' Binds the GEBOVGARTSTRView base classes to concrete view, table, row and row-view types. A view
' is made either over the whole table or under a parent row, and the table's CreateView chooses
' the constructor. Rows start in the table's NewRow and go through InitRow. The view's own NewRow
' later wraps them as GEBOVGARTSTRRowView, and it expects exactly GEBOVGARTSTRRow as input.
Namespace P6.GEBO

Public Class GEBOVGARTSTRView
    Inherits PO7DataClassLibrary.BaseTypes.P6.GEBO.GEBOVGARTSTRView

    ''' <summary>
    ''' View with no parent, covering every row in the given table.
    ''' </summary>
    Public Sub New(ByVal mt As GEBOVGARTSTRView.GEBOVGARTSTRTable)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' The GEBO row view and the relation together select the child rows shown.
    ''' </summary>
    Public Sub New(ByVal parentRow As GEBOView.GEBORowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As GEBOView.GEBOTable.GEBORow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Lets a GEBOVGARTSTR row parent another GEBOVGARTSTR view through a relation on the same
    ''' type.
    ''' </summary>
    Public Sub New(ByVal parentRow As GEBOVGARTSTRView.GEBOVGARTSTRRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As GEBOVGARTSTRView.GEBOVGARTSTRTable.GEBOVGARTSTRRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' CType fails with InvalidCastException unless the inner row is a GEBOVGARTSTRRow.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New GEBOVGARTSTRView.GEBOVGARTSTRRowView(Me, CType(innerRow, GEBOVGARTSTRView.GEBOVGARTSTRTable.GEBOVGARTSTRRow))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(GEBOVGARTSTRView.GEBOVGARTSTRRowView)
        End Get
    End Property

    Public Class GEBOVGARTSTRTable
        Inherits PO7DataClassLibrary.BaseTypes.P6.GEBO.GEBOVGARTSTRView.GEBOVGARTSTRTable

        ''' <summary>
        ''' Protected and without a parent so that only Clone and subclasses create bare tables.
        ''' </summary>
        Protected Sub New()
        End Sub

        Public Sub New(ByVal parentTable As GEBOView.GEBOTable)
            MyBase.New(parentTable)
        End Sub

        ''' <summary>
        ''' InitClone receives a fresh empty table and completes the copy from this instance.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return Me.InitClone(New GEBOVGARTSTRView.GEBOVGARTSTRTable)
        End Function

        ''' <summary>
        ''' The order of tests decides the constructor. For example, Nothing yields the root view,
        ''' and a GEBOVGARTSTRRowView skips the two GEBO tests and reaches the fourth branch.
        ''' Unmatched types go to the base class.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView

            If (parentRow Is Nothing) Then

                Return New GEBOVGARTSTRView(Me)

            ElseIf TypeOf (parentRow) Is GEBOView.GEBORowView Then

                Return New GEBOVGARTSTRView(CType(parentRow, P6.GEBO.GEBOView.GEBORowView), parentRelation)

            ElseIf TypeOf (parentRow) Is GEBOView.GEBOTable.GEBORow Then

                Return New GEBOVGARTSTRView(CType(parentRow, P6.GEBO.GEBOView.GEBOTable.GEBORow), parentRelation)

            ElseIf TypeOf (parentRow) Is GEBOVGARTSTRView.GEBOVGARTSTRRowView Then

                Return New GEBOVGARTSTRView(CType(parentRow, GEBOVGARTSTRView.GEBOVGARTSTRRowView), parentRelation)

            ElseIf TypeOf (parentRow) Is GEBOVGARTSTRView.GEBOVGARTSTRTable.GEBOVGARTSTRRow Then

                Return New GEBOVGARTSTRView(CType(parentRow, GEBOVGARTSTRView.GEBOVGARTSTRTable.GEBOVGARTSTRRow), parentRelation)

            Else

                Return MyBase.CreateView(parentRelation, parentRow)

            End If

        End Function

        ''' <summary>
        ''' Rows are always created for this table and finished by InitRow.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase

            Return Me.InitRow(New GEBOVGARTSTRView.GEBOVGARTSTRTable.GEBOVGARTSTRRow(Me))

        End Function

        ''' <summary>
        ''' Kept in step with NewRow so callers see the type actually produced.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(GEBOVGARTSTRView.GEBOVGARTSTRTable.GEBOVGARTSTRRow)
            End Get
        End Property

        Public Class GEBOVGARTSTRRow
            Inherits PO7DataClassLibrary.BaseTypes.P6.GEBO.GEBOVGARTSTRView.GEBOVGARTSTRTable.GEBOVGARTSTRRow

            Public Sub New(ByVal table As GEBOVGARTSTRView.GEBOVGARTSTRTable)
                MyBase.New(table)
            End Sub

        End Class

    End Class

    ''' <summary>
    ''' Row view that pairs a GEBOVGARTSTRView container with one of its table rows.
    ''' </summary>
    Public Class GEBOVGARTSTRRowView
        Inherits PO7DataClassLibrary.BaseTypes.P6.GEBO.GEBOVGARTSTRView.GEBOVGARTSTRRowView

        Public Sub New(ByVal container As GEBOVGARTSTRView, ByVal innerRow As GEBOVGARTSTRView.GEBOVGARTSTRTable.GEBOVGARTSTRRow)
            MyBase.New(container, innerRow)
        End Sub
    End Class

End Class

End Namespace
