' Concrete subclasses over the generated TAXZHLÜBER view, table, row and row view types. Views
' come from CreateView on the table, which matches the parent row's runtime type to one of the
' view constructors, or to none for a root view. Each view wraps table rows in TAXZHLÜBERRowView
' instances, and new table rows pass through the base InitRow.
Imports ObroFen
Namespace P6.TALA

''' <summary>
''' Represents a view using a virtual open sql col names in open sql case. Changes in open sql case, will break compatibility!
''' </summary>
Public Class TAXZHLÜBERView
    Inherits BaseTypes.P6.TALA.TAXZHLÜBERView

    ''' <summary>
    ''' Root view over the given table, with no parent row.
    ''' </summary>
    Public Sub New(ByVal mt As TAXZHLÜBERView.TAXZHLÜBERTable)
        MyBase.New(mt)
    End Sub
    ''' <summary>
    ''' Child view under a TALAView row view, joined through the relation; the following constructor
    ''' accepts the raw TALA table row.
    ''' </summary>
    Public Sub New(ByVal parentRow As TALAView.TALARowView, ByVal relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As TALAView.TALATable.TALARow, ByVal relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    ''' <summary>
    ''' Nesting constructors: the parent is a row view or table row of this same view type.
    ''' </summary>
    Public Sub New(ByVal parentRow As TAXZHLÜBERView.TAXZHLÜBERRowView, ByVal relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As TAXZHLÜBERView.TAXZHLÜBERTable.TAXZHLÜBERRow, ByVal relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' innerRow must be a TAXZHLÜBERRow, or CType throws InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
        Return New TAXZHLÜBERView.TAXZHLÜBERRowView(Me, CType(innerRow, TAXZHLÜBERView.TAXZHLÜBERTable.TAXZHLÜBERRow))
    End Function

    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(TAXZHLÜBERView.TAXZHLÜBERRowView)
        End Get
    End Property

    Public Class TAXZHLÜBERTable
        Inherits BaseTypes.P6.TALA.TAXZHLÜBERView.TAXZHLÜBERTable

        ''' <summary>
        ''' Parameterless and protected; Clone uses it to obtain an empty instance.
        ''' </summary>
        Protected Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal parentTable As TALAView.TALATable)
            MyBase.New(parentTable)
        End Sub

        ''' <summary>
        ''' Passing a fresh empty table to InitClone keeps the clone's type TAXZHLÜBERTable.
        ''' </summary>
        Public Overrides Function Clone() As Data.ModelTable
            Return MyBase.InitClone(New TAXZHLÜBERTable)
        End Function


        ''' <summary>
        ''' The checks are ordered and the first match returns. A parentRow of Nothing yields a root
        ''' view and ignores parentRelation; a TAXZHLÜBERTable.TAXZHLÜBERRow parent, for example,
        ''' reaches the last branch and nests the view under that row. Unmatched types go to the
        ''' base method.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As Data.ModelView
            If parentRow Is Nothing Then
                Return New TAXZHLÜBERView(Me)
            ElseIf TypeOf parentRow Is TALAView.TALARowView Then
                Return New TAXZHLÜBERView(CType(parentRow, TALAView.TALARowView), parentRelation)
            ElseIf TypeOf parentRow Is TALAView.TALATable.TALARow Then
                Return New TAXZHLÜBERView(CType(parentRow, TALAView.TALATable.TALARow), parentRelation)
            ElseIf TypeOf parentRow Is TAXZHLÜBERView.TAXZHLÜBERRowView Then
                Return New TAXZHLÜBERView(CType(parentRow, TAXZHLÜBERView.TAXZHLÜBERRowView), parentRelation)
            ElseIf TypeOf parentRow Is TAXZHLÜBERView.TAXZHLÜBERTable.TAXZHLÜBERRow Then
                Return New TAXZHLÜBERView(CType(parentRow, TAXZHLÜBERView.TAXZHLÜBERTable.TAXZHLÜBERRow), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        ''' <summary>
        ''' InitRow on the base prepares the row, and the cast back throws InvalidCastException if a
        ''' different row type comes back.
        ''' </summary>
        Public Overrides Function NewRow() As Data.ModelRowBase
            Return CType(MyBase.InitRow(New TAXZHLÜBERRow(Me)), TAXZHLÜBERRow)
        End Function


        ''' <summary>
        ''' Reports the row class that NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(TAXZHLÜBERRow)
            End Get
        End Property

        Public Class TAXZHLÜBERRow
            Inherits BaseTypes.P6.TALA.TAXZHLÜBERView.TAXZHLÜBERTable.TAXZHLÜBERRow
            Public Sub New(ByVal table As TAXZHLÜBERView.TAXZHLÜBERTable)
                MyBase.New(table)
            End Sub

        End Class
    End Class
    Public Class TAXZHLÜBERRowView
        Inherits BaseTypes.P6.TALA.TAXZHLÜBERView.TAXZHLÜBERRowView
        ''' <summary>
        ''' Ties an inner table row to the view that contains it.
        ''' </summary>
        Public Sub New(ByVal container As TAXZHLÜBERView, ByVal innerRow As TAXZHLÜBERView.TAXZHLÜBERTable.TAXZHLÜBERRow)
            MyBase.New(container, innerRow)
        End Sub

    End Class
End Class
End Namespace
