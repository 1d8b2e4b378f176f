' Layers the K183 view, table and row classes over their generated base types. A K183View made
' from a document wraps a newly created K183Table. That table's CreateChildTables builds the
' PARENTPKEY, USERDATAENIDBER and USERDATZUIDBER tables with itself as parent. Inner rows produced
' by the table's NewRow are wrapped as K183RowView objects by the view's own NewRow.
Imports ObroFen.Data

Namespace P6.K183

#Region "K183View Class"
    Public Class K183View
        Inherits BaseTypes.P6.K183.K183View
#Region "Constructors"
        ''' <summary>
        ''' Always constructs a new K183Table for the given document before chaining to the table
        ''' constructor.
        ''' </summary>
        Public Sub New(ByVal document As K183Document)
            Me.New(New K183Table(document))
        End Sub
        Public Sub New(ByVal mt As K183Table)
            MyBase.New(mt)
        End Sub
        Public Sub New(ByVal parentRow As K183RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As K183Table.K183Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
#End Region
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property
        ''' <summary>
        ''' DirectCast requires the inner row to be a K183Row, and anything else throws an
        ''' InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New K183RowView(Me, DirectCast(innerRow, K183Table.K183Row))
        End Function
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(K183RowView)
            End Get
        End Property
#Region "K183Table Class"
        Public Class K183Table
            Inherits BaseTypes.P6.K183.K183View.K183Table
#Region "Constructors"
            ''' <summary>
            ''' Empty protected constructor used by Clone, which passes the blank table to
            ''' InitClone, while external callers must go through the document constructor.
            ''' </summary>
            Protected Sub New()
            End Sub
            Public Sub New(ByVal document As K183Document)
                MyBase.New(document)
            End Sub
#End Region
            Public Overrides Function Clone() As ModelTable
                Return InitClone((New K183Table))
            End Function
            Protected Overrides Sub CreateChildTables()
                ' The three child tables are created in this order, each with this table as its
                ' parent argument.
                Dim ts As PARENTPKEYTable = New PARENTPKEYTable(Me)
                Dim tu As K183View.USERDATAENIDBERTable = _
                    New K183View.USERDATAENIDBERTable(Me)
                Dim tv As K183View.USERDATZUIDBERTable = New K183View.USERDATZUIDBERTable( _
                    Me)
            End Sub
            ''' <summary>
            ''' Ignores the relation and the parent row and returns a new view over this whole table
            ''' on every call.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                Return New K183View(Me)
            End Function
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow((New K183Row(Me)))
            End Function
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(K183Row)
                End Get
            End Property
#Region "K183Row Class"
            Public Class K183Row
                Inherits BaseTypes.P6.K183.K183View.K183Table.K183Row
#Region "Constructors"
                Public Sub New(ByVal table As K183Table)
                    MyBase.New(table)
                End Sub
#End Region
            End Class
#End Region
        End Class
#End Region
#Region "K183RowView Class"
        Public Class K183RowView
            Inherits BaseTypes.P6.K183.K183View.K183RowView
            Public Sub New(ByVal container As K183View, ByVal innerRow As K183View.K183Table.K183Row)
                MyBase.New(container, innerRow)
            End Sub
        End Class
#End Region
    End Class
#End Region
End Namespace
