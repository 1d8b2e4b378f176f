' Concrete subclasses over the generated BV_ZHLABWBER view types, so the model hands out these
' types for views, tables, rows and row views. CreateView on the table picks the view constructor
' from the parent row's runtime type, and the view wraps each table row in a matching row view
' through NewRow. CreateChildTables builds five child tables, each given this table as parent.
Imports ObroFen
Namespace P6.TALA

''' <summary>
''' Represents a view using a virtual open sql col names in open sql case. Changes in open sql case, will break compatibility!
''' </summary>
Public Class BV_ZHLABWBERView
    Inherits BaseTypes.P6.TALA.BV_ZHLABWBERView

    Public Sub New(ByVal mt As BV_ZHLABWBERView.BV_ZHLABWBERTable)
        MyBase.New(mt)
    End Sub
    ''' <summary>
    ''' Child view constructors: the parent comes from TALAView, as a row view or a table row, or
    ''' from this view type itself, and is tied through the relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As TALAView.TALARowView, ByVal relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As TALAView.TALATable.TALARow, ByVal relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As BV_ZHLABWBERView.BV_ZHLABWBERRowView, ByVal relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As BV_ZHLABWBERView.BV_ZHLABWBERTable.BV_ZHLABWBERRow, ByVal relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Reported as GUI-compatible without any condition.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Turns an inner table row into this view's row view; a row of another type makes CType throw
    ''' InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
        Return New BV_ZHLABWBERView.BV_ZHLABWBERRowView(Me, CType(innerRow, BV_ZHLABWBERView.BV_ZHLABWBERTable.BV_ZHLABWBERRow))
    End Function

    ''' <summary>
    ''' Names the row view class that NewRow builds.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(BV_ZHLABWBERView.BV_ZHLABWBERRowView)
        End Get
    End Property

    Public Class BV_ZHLABWBERTable
        Inherits BaseTypes.P6.TALA.BV_ZHLABWBERView.BV_ZHLABWBERTable

        ''' <summary>
        ''' Protected, so outside code uses the parent-table constructor; Clone reaches this one
        ''' from inside the class.
        ''' </summary>
        Protected Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal parentTable As TALAView.TALATable)
            MyBase.New(parentTable)
        End Sub

        Public Overrides Function Clone() As Data.ModelTable
            Return MyBase.InitClone(New BV_ZHLABWBERTable)
        End Function


        ''' <summary>
        ''' Creates five child tables, passing this table as the parent of each.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim vonelTable As New P6.TALA.BV_ZHLABWBERView.VONELTable(Me)
            Dim biselTable As New P6.TALA.BV_ZHLABWBERView.BISELTable(Me)
            Dim zhlabwberTable As New P6.TALA.BV_ZHLABWBERView.ZHLABWBERTable(Me)
            Dim gebslelTable As New P6.TALA.BV_ZHLABWBERView.GEBSLELTable(Me)
            Dim gebzaelTable As New P6.TALA.BV_ZHLABWBERView.GEBZAELTable(Me)

        End Sub
        ''' <summary>
        ''' Nothing gives a root view over this table and parentRelation goes unused; otherwise the
        ''' first matching TypeOf test decides. A BV_ZHLABWBERRowView parent, for example, gives a
        ''' view nested under a row of this same view type; any other type goes to the base
        ''' CreateView.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As Data.ModelView
            If parentRow Is Nothing Then
                Return New BV_ZHLABWBERView(Me)
            ElseIf TypeOf parentRow Is TALAView.TALARowView Then
                Return New BV_ZHLABWBERView(CType(parentRow, TALAView.TALARowView), parentRelation)
            ElseIf TypeOf parentRow Is TALAView.TALATable.TALARow Then
                Return New BV_ZHLABWBERView(CType(parentRow, TALAView.TALATable.TALARow), parentRelation)
            ElseIf TypeOf parentRow Is BV_ZHLABWBERView.BV_ZHLABWBERRowView Then
                Return New BV_ZHLABWBERView(CType(parentRow, BV_ZHLABWBERView.BV_ZHLABWBERRowView), parentRelation)
            ElseIf TypeOf parentRow Is BV_ZHLABWBERView.BV_ZHLABWBERTable.BV_ZHLABWBERRow Then
                Return New BV_ZHLABWBERView(CType(parentRow, BV_ZHLABWBERView.BV_ZHLABWBERTable.BV_ZHLABWBERRow), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        ''' <summary>
        ''' The base InitRow prepares the new row; its result is cast back and throws
        ''' InvalidCastException if it is another row type.
        ''' </summary>
        Public Overrides Function NewRow() As Data.ModelRowBase
            Return CType(MyBase.InitRow(New BV_ZHLABWBERRow(Me)), BV_ZHLABWBERRow)
        End Function


        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(BV_ZHLABWBERRow)
            End Get
        End Property

        Public Class BV_ZHLABWBERRow
            Inherits BaseTypes.P6.TALA.BV_ZHLABWBERView.BV_ZHLABWBERTable.BV_ZHLABWBERRow
            Public Sub New(ByVal table As BV_ZHLABWBERView.BV_ZHLABWBERTable)
                MyBase.New(table)
            End Sub

        End Class
    End Class
    Public Class BV_ZHLABWBERRowView
        Inherits BaseTypes.P6.TALA.BV_ZHLABWBERView.BV_ZHLABWBERRowView
        ''' <summary>
        ''' Binds a table row to the view that contains it.
        ''' </summary>
        Public Sub New(ByVal container As BV_ZHLABWBERView, ByVal innerRow As BV_ZHLABWBERView.BV_ZHLABWBERTable.BV_ZHLABWBERRow)
            MyBase.New(container, innerRow)
        End Sub

    End Class
End Class
End Namespace
