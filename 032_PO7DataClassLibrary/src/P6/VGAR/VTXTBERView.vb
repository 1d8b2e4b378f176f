' Specialises the VTXTBERView base types for GUI use by supplying concrete view, table, row and
' row-view classes that create one another. The table's CreateView picks a view constructor from
' the runtime type of the parent row. The view's NewRow wraps each table row in a VTXTBERRowView,
' and the table's NewRow builds VTXTBERRow objects. Each RowType property names the type its
' matching factory produces, so a change to one must be mirrored in the other.
Imports PO7DataClassLibrary.BaseTypes.P6.VGAR.VTXTBERView
Imports ObroFen.Data

Namespace P6.VGAR
    Public Class VTXTBERView
        Inherits PO7DataClassLibrary.BaseTypes.P6.VGAR.VTXTBERView

#Region " Constructors "
        ''' <summary>
        ''' Builds a view over the whole table with no parent row; CreateView takes this path when
        ''' it receives no parent row.
        ''' </summary>
        Public Sub New(mt As VTXTBERTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' The four parent-row constructors accept a VGAR row or row view, or a VTXTBER row or row
        ''' view, so the view can sit under a VGAR record or under another record of its own kind.
        ''' All four pass straight to the base, and CreateView chooses among them.
        ''' </summary>
        Public Sub New(parentRow As VGARView.VGARRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As VGARView.VGARTable.VGARRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As VTXTBERRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As VTXTBERTable.VTXTBERRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

#End Region

#Region " Protected Overrides "
        ''' <summary>
        ''' innerRow must be a VTXTBERTable.VTXTBERRow, because any other type makes CType throw
        ''' InvalidCastException, so rows reaching this view have to come from the matching table.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New VTXTBERRowView(Me, CType(innerRow, VTXTBERTable.VTXTBERRow))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(VTXTBERRowView)
            End Get
        End Property
#End Region

#Region " InnerTable "
        Public Class VTXTBERTable
            Inherits PO7DataClassLibrary.BaseTypes.P6.VGAR.VTXTBERView.VTXTBERTable

#Region " Constructors "
            ''' <summary>
            ''' Lets Clone create a table without a parent table, and that table is then handed to
            ''' InitClone.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub

            Public Sub New(parentTable As VGARView.VGARTable)
                MyBase.New(parentTable)
            End Sub
#End Region

#Region " Overrides "
            Public Overrides Function Clone() As ModelTable
                Return InitClone(New VTXTBERTable)
            End Function
#End Region

#Region " CreateView "
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                ' Tests run in order and stop at the first match. For example, a VGARRowView
                ' parent fails the Nothing test, takes the second branch and yields a view bound
                ' to that row and parentRelation, while a row of any unlisted type falls through
                ' to the base CreateView.
                If parentRow Is Nothing Then
                    Return New VTXTBERView(Me)
                ElseIf TypeOf (parentRow) Is VGARView.VGARRowView Then
                    Return New VTXTBERView(DirectCast(parentRow, VGARView.VGARRowView), parentRelation)
                ElseIf TypeOf (parentRow) Is VGARView.VGARTable.VGARRow Then
                    Return New VTXTBERView(DirectCast(parentRow, VGARView.VGARTable.VGARRow), parentRelation)
                ElseIf TypeOf (parentRow) Is VTXTBERRowView Then
                    Return New VTXTBERView(DirectCast(parentRow, VTXTBERRowView), parentRelation)
                ElseIf TypeOf (parentRow) Is VTXTBERTable.VTXTBERRow Then
                    Return New VTXTBERView(DirectCast(parentRow, VTXTBERTable.VTXTBERRow), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function
#End Region

#Region " NewRow "
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New VTXTBERRow(Me))
            End Function
#End Region

#Region " innerRowType "
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(VTXTBERRow)
                End Get
            End Property
#End Region

#Region " InnerRow "
            Public Class VTXTBERRow
                Inherits PO7DataClassLibrary.BaseTypes.P6.VGAR.VTXTBERView.VTXTBERTable.VTXTBERRow

#Region " Constructors "
                Public Sub New(table As VTXTBERTable)
                    MyBase.New(table)
                End Sub
#End Region

            End Class
#End Region

        End Class
#End Region

#Region " RowView "
        Public Class VTXTBERRowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.VGAR.VTXTBERView.VTXTBERRowView

#Region " Constructors "
            Public Sub New(container As VTXTBERView, innerRow As VTXTBERTable.VTXTBERRow)
                MyBase.New(container, innerRow)
            End Sub
#End Region

        End Class
#End Region

    End Class
End Namespace
