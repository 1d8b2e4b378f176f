' Gives the BV_TAXFABASOPBER view, its table, rows and row views concrete subclasses over the
' generated base types. The table creates rows through the base InitRow and creates views in
' CreateView, which picks a view constructor from the runtime type of the parent row. The view
' then wraps each table row in a row view of its own type. A view can be a root over the table, a
' child of a TALA row, or nested under one of its own rows.
Imports ObroFen
Namespace P6.TALA

''' <summary>
''' Represents a view using a virtual open sql col names in open sql case. Changes in open sql case, will break compatibility!
''' </summary>
Public Class BV_TAXFABASOPBERView
    Inherits BaseTypes.P6.TALA.BV_TAXFABASOPBERView

    ''' <summary>
    ''' Root view over a table, with no parent row or relation.
    ''' </summary>
    Public Sub New(ByVal mt As BV_TAXFABASOPBERView.BV_TAXFABASOPBERTable)
        MyBase.New(mt)
    End Sub
    ''' <summary>
    ''' Child view tied to a TALAView row view through the given relation; the next constructor
    ''' takes the raw TALA table row instead.
    ''' </summary>
    Public Sub New(ByVal parentRow As TALAView.TALARowView, ByVal relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As TALAView.TALATable.TALARow, ByVal relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    ''' <summary>
    ''' Lets a view of this type nest under one of its own row views; the constructor after it takes
    ''' the raw row of this type.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_TAXFABASOPBERView.BV_TAXFABASOPBERRowView, ByVal relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As BV_TAXFABASOPBERView.BV_TAXFABASOPBERTable.BV_TAXFABASOPBERRow, ByVal relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' CType throws InvalidCastException when innerRow is another row type; Nothing passes through
    ''' to the row view constructor.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
        Return New BV_TAXFABASOPBERView.BV_TAXFABASOPBERRowView(Me, CType(innerRow, BV_TAXFABASOPBERView.BV_TAXFABASOPBERTable.BV_TAXFABASOPBERRow))
    End Function

    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(BV_TAXFABASOPBERView.BV_TAXFABASOPBERRowView)
        End Get
    End Property

    Public Class BV_TAXFABASOPBERTable
        Inherits BaseTypes.P6.TALA.BV_TAXFABASOPBERView.BV_TAXFABASOPBERTable

        Protected Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal parentTable As TALAView.TALATable)
            MyBase.New(parentTable)
        End Sub

        ''' <summary>
        ''' A new empty table goes to the base InitClone, so the clone keeps this concrete type
        ''' rather than the base one.
        ''' </summary>
        Public Overrides Function Clone() As Data.ModelTable
            Return MyBase.InitClone(New BV_TAXFABASOPBERTable)
        End Function


        ''' <summary>
        ''' Each child table is constructed with this table as its parent.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim opBerTable As New P6.TALA.BV_TAXFABASOPBERView.TAXFABASOPBERTable(Me)
            Dim dtBerTable As New P6.TALA.BV_TAXFABASOPBERView.TAXFABASDTBERTable(Me)

        End Sub
        ''' <summary>
        ''' The TypeOf tests run top to bottom and the first match wins; a parent of an unlisted
        ''' type falls to the base implementation. For example, a TALATable.TALARow parent reaches
        ''' the third branch and gives a view tied to that row through parentRelation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As Data.ModelView
            If parentRow Is Nothing Then
                Return New BV_TAXFABASOPBERView(Me)
            ElseIf TypeOf parentRow Is TALAView.TALARowView Then
                Return New BV_TAXFABASOPBERView(CType(parentRow, TALAView.TALARowView), parentRelation)
            ElseIf TypeOf parentRow Is TALAView.TALATable.TALARow Then
                Return New BV_TAXFABASOPBERView(CType(parentRow, TALAView.TALATable.TALARow), parentRelation)
            ElseIf TypeOf parentRow Is BV_TAXFABASOPBERView.BV_TAXFABASOPBERRowView Then
                Return New BV_TAXFABASOPBERView(CType(parentRow, BV_TAXFABASOPBERView.BV_TAXFABASOPBERRowView), parentRelation)
            ElseIf TypeOf parentRow Is BV_TAXFABASOPBERView.BV_TAXFABASOPBERTable.BV_TAXFABASOPBERRow Then
                Return New BV_TAXFABASOPBERView(CType(parentRow, BV_TAXFABASOPBERView.BV_TAXFABASOPBERTable.BV_TAXFABASOPBERRow), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        ''' <summary>
        ''' The cast throws InvalidCastException if the base InitRow returns another row type.
        ''' </summary>
        Public Overrides Function NewRow() As Data.ModelRowBase
            Return CType(MyBase.InitRow(New BV_TAXFABASOPBERRow(Me)), BV_TAXFABASOPBERRow)
        End Function


        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(BV_TAXFABASOPBERRow)
            End Get
        End Property

        Public Class BV_TAXFABASOPBERRow
            Inherits BaseTypes.P6.TALA.BV_TAXFABASOPBERView.BV_TAXFABASOPBERTable.BV_TAXFABASOPBERRow
            Public Sub New(ByVal table As BV_TAXFABASOPBERView.BV_TAXFABASOPBERTable)
                MyBase.New(table)
            End Sub

        End Class
    End Class
    Public Class BV_TAXFABASOPBERRowView
        Inherits BaseTypes.P6.TALA.BV_TAXFABASOPBERView.BV_TAXFABASOPBERRowView
        Public Sub New(ByVal container As BV_TAXFABASOPBERView, ByVal innerRow As BV_TAXFABASOPBERView.BV_TAXFABASOPBERTable.BV_TAXFABASOPBERRow)
            MyBase.New(container, innerRow)
        End Sub

    End Class
End Class
End Namespace
