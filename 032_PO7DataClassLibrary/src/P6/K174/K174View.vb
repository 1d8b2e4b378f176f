' Supplies the typed view, table and row classes for the K174 data set on top of the generated
' base types. Building the view from a document creates a new K174Table for that document and
' wraps it. The table's CreateChildTables then sets up three dependent tables, each given this
' table as its parent. Rows come from the table's NewRow and reach the view wrapped as K174RowView
' objects.
Imports ObroFen.Data

Namespace P6.K174

#Region "K174View Class"
    Public Class K174View
        Inherits BaseTypes.P6.K174.K174View
#Region "Constructors"
        ''' <summary>
        ''' Chains to the table constructor, so each call creates a fresh K174Table rather than
        ''' reusing one.
        ''' </summary>
        Public Sub New(ByVal document As K174Document)
            Me.New(New K174Table(document))
        End Sub
        Public Sub New(ByVal mt As K174Table)
            MyBase.New(mt)
        End Sub
        Public Sub New(ByVal parentRow As K174RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As K174Table.K174Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
#End Region
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' The inner row must be a K174Row, or the DirectCast throws.
            Return New K174RowView(Me, DirectCast(innerRow, K174Table.K174Row))
        End Function
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(K174RowView)
            End Get
        End Property
#Region "K174Table Class"
        Public Class K174Table
            Inherits BaseTypes.P6.K174.K174View.K174Table
#Region "Constructors"
            ''' <summary>
            ''' Protected and empty, so the only public way to build a table is from a document,
            ''' while Clone relies on it for the blank copy it passes to InitClone.
            ''' </summary>
            Protected Sub New()
            End Sub
            Public Sub New(ByVal document As K174Document)
                MyBase.New(document)
            End Sub
#End Region
            Public Overrides Function Clone() As ModelTable
                Return InitClone((New K174Table))
            End Function
            Protected Overrides Sub CreateChildTables()
                Dim ts As EWSTAFFELTable = New EWSTAFFELTable(Me)
                Dim tu As K174View.USERDATZUIDBERTable = New K174View.USERDATZUIDBERTable( _
                    Me)
                Dim tv As K174View.USERDATAENIDBERTable = _
                    New K174View.USERDATAENIDBERTable(Me)
            End Sub
            ''' <summary>
            ''' Unlike the child tables' CreateView, both arguments are ignored here, and each call
            ''' returns a new view over this whole table.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                Return New K174View(Me)
            End Function
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow((New K174Row(Me)))
            End Function
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(K174Row)
                End Get
            End Property
#Region "K174Row Class"
            Public Class K174Row
                Inherits BaseTypes.P6.K174.K174View.K174Table.K174Row
#Region "Constructors"
                Public Sub New(ByVal table As K174Table)
                    MyBase.New(table)
                End Sub
#End Region
            End Class
#End Region
        End Class
#End Region
#Region "K174RowView Class"
        Public Class K174RowView
            Inherits BaseTypes.P6.K174.K174View.K174RowView
            Public Sub New(ByVal container As K174View, ByVal innerRow As K174View.K174Table.K174Row)
                MyBase.New(container, innerRow)
            End Sub
        End Class
#End Region
    End Class
#End Region
End Namespace
