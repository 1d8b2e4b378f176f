' Concrete subclasses over the generated VARFLDIDBER view, table, row and row view types. The
' table creates rows through the base InitRow and creates views in CreateView, where the runtime
' type of the parent row selects the view constructor. A view wraps each table row in a
' VARFLDIDBERRowView, and the view and table each report the type of row they produce.
Imports ObroFen
Namespace P6.TALA

''' <summary>
''' Represents a view using a virtual open sql col names in open sql case. Changes in open sql case, will break compatibility!
''' </summary>
Public Class VARFLDIDBERView
    Inherits BaseTypes.P6.TALA.VARFLDIDBERView

    ''' <summary>
    ''' Root view directly over a table.
    ''' </summary>
    Public Sub New(ByVal mt As VARFLDIDBERView.VARFLDIDBERTable)
        MyBase.New(mt)
    End Sub
    ''' <summary>
    ''' Child view whose parent is a TALAView row view, linked by the relation; the next constructor
    ''' takes the TALA table row form.
    ''' </summary>
    Public Sub New(ByVal parentRow As TALAView.TALARowView, ByVal relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As TALAView.TALATable.TALARow, ByVal relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    ''' <summary>
    ''' A parent row view or table row of this same type lets these views nest under one another.
    ''' </summary>
    Public Sub New(ByVal parentRow As VARFLDIDBERView.VARFLDIDBERRowView, ByVal relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow, ByVal relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' CType throws InvalidCastException unless innerRow is a VARFLDIDBERRow; Nothing is passed on
    ''' as it is.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
        Return New VARFLDIDBERView.VARFLDIDBERRowView(Me, CType(innerRow, VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow))
    End Function

    ''' <summary>
    ''' The same row view class that NewRow builds.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(VARFLDIDBERView.VARFLDIDBERRowView)
        End Get
    End Property

    Public Class VARFLDIDBERTable
        Inherits BaseTypes.P6.TALA.VARFLDIDBERView.VARFLDIDBERTable

        Protected Sub New()
            MyBase.New()
        End Sub
        ''' <summary>
        ''' Places the table under a TALA table as its parent.
        ''' </summary>
        Public Sub New(ByVal parentTable As TALAView.TALATable)
            MyBase.New(parentTable)
        End Sub

        ''' <summary>
        ''' InitClone receives a new empty VARFLDIDBERTable, so the clone has this concrete type.
        ''' </summary>
        Public Overrides Function Clone() As Data.ModelTable
            Return MyBase.InitClone(New VARFLDIDBERTable)
        End Function


        ''' <summary>
        ''' A Nothing parentRow gives a root view and leaves parentRelation unused. Otherwise the
        ''' TypeOf tests run in order and stop at the first match; a VARFLDIDBERRowView parent, for
        ''' example, hits the fourth branch. Anything unmatched falls through to the base
        ''' CreateView.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As Data.ModelView
            If parentRow Is Nothing Then
                Return New VARFLDIDBERView(Me)
            ElseIf TypeOf parentRow Is TALAView.TALARowView Then
                Return New VARFLDIDBERView(CType(parentRow, TALAView.TALARowView), parentRelation)
            ElseIf TypeOf parentRow Is TALAView.TALATable.TALARow Then
                Return New VARFLDIDBERView(CType(parentRow, TALAView.TALATable.TALARow), parentRelation)
            ElseIf TypeOf parentRow Is VARFLDIDBERView.VARFLDIDBERRowView Then
                Return New VARFLDIDBERView(CType(parentRow, VARFLDIDBERView.VARFLDIDBERRowView), parentRelation)
            ElseIf TypeOf parentRow Is VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow Then
                Return New VARFLDIDBERView(CType(parentRow, VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        ''' <summary>
        ''' The row is made for this table and prepared by InitRow; the cast back throws
        ''' InvalidCastException on any other row type.
        ''' </summary>
        Public Overrides Function NewRow() As Data.ModelRowBase
            Return CType(MyBase.InitRow(New VARFLDIDBERRow(Me)), VARFLDIDBERRow)
        End Function


        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(VARFLDIDBERRow)
            End Get
        End Property

        Public Class VARFLDIDBERRow
            Inherits BaseTypes.P6.TALA.VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow
            ''' <summary>
            ''' Row owned by the given table; its behaviour comes from the base row.
            ''' </summary>
            Public Sub New(ByVal table As VARFLDIDBERView.VARFLDIDBERTable)
                MyBase.New(table)
            End Sub

        End Class
    End Class
    Public Class VARFLDIDBERRowView
        Inherits BaseTypes.P6.TALA.VARFLDIDBERView.VARFLDIDBERRowView
        Public Sub New(ByVal container As VARFLDIDBERView, ByVal innerRow As VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow)
            MyBase.New(container, innerRow)
        End Sub

    End Class
End Class
End Namespace
