' Specializes the base VIELZWIDBER view, table, row and row view so that every factory method
' returns these derived types. A VIELZWIDBERTable hangs under a PRDKTable, and its CreateView
' picks a view constructor from the runtime type of the parent row. The view's NewRow wraps each
' table row in a VIELZWIDBERRowView. On both the view and the table, RowType reports the type that
' NewRow creates.
Imports ObroFen.Data


Namespace P6.PRDK
Public Class VIELZWIDBERView
    Inherits PO7DataClassLibrary.BaseTypes.P6.PRDK.VIELZWIDBERView

    Public Sub New(ByVal mt As VIELZWIDBERTable)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' Parent-row constructors: a view can be scoped under a PRDK row, given either as a row view
    ''' or as a plain table row, or under a row of this same table; each one passes the relation
    ''' straight to the base.
    ''' </summary>
    Public Sub New(ByVal parentRow As PRDKView.PRDKRowView, _
                   ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As PRDKView.PRDKTable.PRDKRow, _
                   ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As VIELZWIDBERRowView, _
                   ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As VIELZWIDBERTable.VIELZWIDBERRow, _
                   ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property

    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        ' DirectCast throws InvalidCastException if the base hands in any row that is not a
        ' VIELZWIDBERRow, so rows reaching this view must be of the type VIELZWIDBERTable.NewRow
        ' creates.
        Return New VIELZWIDBERRowView(Me, DirectCast(innerRow, VIELZWIDBERTable.VIELZWIDBERRow))
    End Function

    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(VIELZWIDBERRowView)
        End Get
    End Property

    Public Class VIELZWIDBERTable
        Inherits PO7DataClassLibrary.BaseTypes.P6.PRDK.VIELZWIDBERView.VIELZWIDBERTable

        Protected Sub New()
            MyBase.new()
        End Sub

        Public Sub New(ByVal parentTable As PRDKView.PRDKTable)
            MyBase.New(parentTable)
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The protected parameterless constructor supplies a fresh instance of this derived
            ' type to the base InitClone, whose result is returned.
            Return MyBase.InitClone(New VIELZWIDBERTable)
        End Function

        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
            ' With no parent row the view covers the whole table. Otherwise the first matching
            ' runtime type picks the constructor, and any other row type falls through to the base
            ' implementation.
            If parentRow Is Nothing Then
                Return New VIELZWIDBERView(Me)
            ElseIf TypeOf parentRow Is PRDKView.PRDKRowView Then
                Return New VIELZWIDBERView(DirectCast(parentRow, PRDKView.PRDKRowView), parentRelation)
            ElseIf TypeOf parentRow Is PRDKView.PRDKTable.PRDKRow Then
                Return New VIELZWIDBERView(DirectCast(parentRow, PRDKView.PRDKTable.PRDKRow), parentRelation)
            ElseIf TypeOf parentRow Is VIELZWIDBERRowView Then
                Return New VIELZWIDBERView(DirectCast(parentRow, VIELZWIDBERRowView), parentRelation)
            ElseIf TypeOf parentRow Is VIELZWIDBERTable.VIELZWIDBERRow Then
                Return New VIELZWIDBERView(DirectCast(parentRow, VIELZWIDBERTable.VIELZWIDBERRow), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return MyBase.InitRow(New VIELZWIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(VIELZWIDBERRow)
            End Get
        End Property

        Public Class VIELZWIDBERRow
            Inherits PO7DataClassLibrary.BaseTypes.P6.PRDK.VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow

            Public Sub New(ByVal table As VIELZWIDBERTable)
                MyBase.New(table)
            End Sub
        End Class

    End Class

    Public Class VIELZWIDBERRowView
        Inherits PO7DataClassLibrary.BaseTypes.P6.PRDK.VIELZWIDBERView.VIELZWIDBERRowView
        Public Sub New(ByVal container As VIELZWIDBERView, ByVal innerRow As VIELZWIDBERTable.VIELZWIDBERRow)
            MyBase.new(container, innerRow)
        End Sub

    End Class

End Class
End Namespace
