' Provides the typed view, table and row classes for a data set kept as a child of the K070 table,
' layered over the generated base types in BaseTypes.P6.K070. The table creates rows through
' NewRow and views through CreateView. Each view wraps the inner rows it receives as
' VARFLDIDBERRowView objects through its own NewRow. A view can cover the whole table or sit under
' a parent row, which may be a K070 row, a K070 row view, or a row or row view of this same type.
Imports ObroFen.Data

Namespace P6.K070

#Region "VARFLDIDBERView Class"
    Public Class VARFLDIDBERView
        Inherits BaseTypes.P6.K070.VARFLDIDBERView
#Region "Constructors"
        ''' <summary>
        ''' Builds a view over the whole table with no parent row, which is what CreateView returns
        ''' when it receives no parent row.
        ''' </summary>
        Public Sub New(ByVal mt As VARFLDIDBERTable)
            MyBase.New(mt)
        End Sub
        ''' <summary>
        ''' The four parent-row constructors differ only in the parent type they accept, and
        ''' CreateView picks one of them by the runtime type of the parent row.
        ''' </summary>
        Public Sub New(ByVal parentRow As K070View.K070RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As K070View.K070Table.K070Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As VARFLDIDBERRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As VARFLDIDBERTable.VARFLDIDBERRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
#End Region
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property
        ''' <summary>
        ''' Each inner row handed in must be a VARFLDIDBERRow, since the DirectCast throws for any
        ''' other type.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New VARFLDIDBERRowView(Me, DirectCast(innerRow, VARFLDIDBERTable.VARFLDIDBERRow))
        End Function
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(VARFLDIDBERRowView)
            End Get
        End Property
#Region "VARFLDIDBERTable Class"
        Public Class VARFLDIDBERTable
            Inherits BaseTypes.P6.K070.VARFLDIDBERView.VARFLDIDBERTable
#Region "Constructors"
            ''' <summary>
            ''' Empty and protected, so outside code must supply a parent K070 table, while Clone
            ''' uses it to get a blank instance for InitClone.
            ''' </summary>
            Protected Sub New()
            End Sub
            Public Sub New(ByVal parentTable As K070View.K070Table)
                MyBase.New(parentTable)
            End Sub
#End Region
            Public Overrides Function Clone() As ModelTable
                Return InitClone((New VARFLDIDBERTable))
            End Function
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                ' The type checks run in this order. With no parent row the relation argument is
                ' ignored and a whole-table view is returned, and a parent of any type not listed
                ' falls through to the base implementation.
                If parentRow Is Nothing Then
                    Return New VARFLDIDBERView(Me)
                ElseIf TypeOf parentRow Is K070View.K070RowView Then
                    Return New VARFLDIDBERView(DirectCast(parentRow, K070View.K070RowView), parentRelation)
                ElseIf TypeOf parentRow Is K070View.K070Table.K070Row Then
                    Return New VARFLDIDBERView(DirectCast(parentRow, K070View.K070Table.K070Row), parentRelation)
                ElseIf TypeOf parentRow Is VARFLDIDBERView.VARFLDIDBERRowView Then
                    Return New VARFLDIDBERView(DirectCast(parentRow, VARFLDIDBERView.VARFLDIDBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow Then
                    Return New VARFLDIDBERView(DirectCast(parentRow, VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow((New VARFLDIDBERRow(Me)))
            End Function
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(VARFLDIDBERRow)
                End Get
            End Property
#Region "VARFLDIDBERRow Class"
            Public Class VARFLDIDBERRow
                Inherits BaseTypes.P6.K070.VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow
#Region "Constructors"
                Public Sub New(ByVal table As VARFLDIDBERTable)
                    MyBase.New(table)
                End Sub
#End Region
            End Class
#End Region
        End Class
#End Region
#Region "VARFLDIDBERRowView Class"
        Public Class VARFLDIDBERRowView
            Inherits BaseTypes.P6.K070.VARFLDIDBERView.VARFLDIDBERRowView
            Public Sub New(ByVal container As VARFLDIDBERView, ByVal innerRow As VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow)
                MyBase.New(container, innerRow)
            End Sub
        End Class
#End Region
    End Class
#End Region
End Namespace
