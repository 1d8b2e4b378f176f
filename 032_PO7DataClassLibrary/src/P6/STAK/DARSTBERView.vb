' Defines the DARSTBER child view, table, row and row-view classes, which sit beneath the STAK
' table. A view is built either over the whole table or under a parent row, which may be a STAK
' row or row view or a DARSTBER row or row view. The table's CreateView picks the constructor from
' the parent row's runtime type. Each DARSTBERRow the table creates is wrapped by the view in a
' DARSTBERRowView, and the view and row-view types are reported through RowType.
Namespace P6.STAK

Public Class DARSTBERView
    Inherits BaseTypes.P6.STAK.DARSTBERView


    ''' <summary>
    ''' Whole-table view; CreateView uses it when there is no parent row.
    ''' </summary>
    Public Sub New(mt As DARSTBERView.DARSTBERTable)
        MyBase.New(mt)
    End Sub


    Public Sub New(parentRow As STAKView.STAKRowView, relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As STAKView.STAKTable.STAKRow, relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As DARSTBERView.DARSTBERRowView, relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As DARSTBERView.DARSTBERTable.DARSTBERRow, relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub


    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property

    Protected Overrides Function NewRow(innerRow As Data.ModelRowBase) As Data.ModelRowBase
        ' Throws InvalidCastException through DirectCast if innerRow is not a DARSTBERRow; keep in
        ' step with RowType.
        Return New DARSTBERRowView(Me, DirectCast(innerRow, DARSTBERView.DARSTBERTable.DARSTBERRow))
    End Function


    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(DARSTBERRowView)
        End Get
    End Property

    ''' <summary>Represents the strongly named DataTable class.</summary>
    Public Class DARSTBERTable
        Inherits BaseTypes.P6.STAK.DARSTBERView.DARSTBERTable

        Protected Sub New()
        End Sub


        Public Sub New(parentTable As STAKView.STAKTable)
            ' Widens the STAK table to its base type for the base constructor.
            MyBase.New(CType(parentTable, BaseTypes.P6.STAK.STAKView.STAKTable))
        End Sub

        Public Overrides Function Clone() As Data.ModelTable
            ' The blank instance comes from the protected parameterless constructor.
            Return InitClone(New DARSTBERView.DARSTBERTable)
        End Function

        Public Overrides Function CreateView(parentRelation As Data.ModelRelation, parentRow As Data.ModelRowBase) As Data.ModelView
            ' Tested in order and the first matching type wins; a null parent gives a view over
            ' the whole table, and a parent of any unlisted type is left to the base
            ' implementation.
            If parentRow Is Nothing Then Return New DARSTBERView(Me)
            If TypeOf parentRow Is STAKView.STAKRowView Then Return New DARSTBERView(DirectCast(parentRow, STAKView.STAKRowView), parentRelation)
            If TypeOf parentRow Is STAKView.STAKTable.STAKRow Then Return New DARSTBERView(DirectCast(parentRow, STAKView.STAKTable.STAKRow), parentRelation)
            If TypeOf parentRow Is DARSTBERView.DARSTBERRowView Then Return New DARSTBERView(DirectCast(parentRow, DARSTBERView.DARSTBERRowView), parentRelation)
            If TypeOf parentRow Is DARSTBERView.DARSTBERTable.DARSTBERRow Then Return New DARSTBERView(DirectCast(parentRow, DARSTBERView.DARSTBERTable.DARSTBERRow), parentRelation)
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        Public Overrides Function NewRow() As Data.ModelRowBase
            Return InitRow(New DARSTBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(DARSTBERRow)
            End Get
        End Property

        ''' <summary>Represents strongly named DataRow class.</summary>
        Public Class DARSTBERRow
            Inherits BaseTypes.P6.STAK.DARSTBERView.DARSTBERTable.DARSTBERRow

            Public Sub New(table As DARSTBERTable)
                MyBase.New(table)
            End Sub

        End Class

    End Class

    Public Class DARSTBERRowView
        Inherits BaseTypes.P6.STAK.DARSTBERView.DARSTBERRowView

        Public Sub New(container As DARSTBERView, innerRow As DARSTBERView.DARSTBERTable.DARSTBERRow)
            MyBase.New(container, innerRow)
        End Sub

    End Class
End Class


End Namespace
