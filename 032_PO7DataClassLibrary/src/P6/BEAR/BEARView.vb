' Defines the concrete BEAR view, table, row and row-view classes. BEARDocument builds a BEARView,
' which builds a BEARTable for that document. The table then constructs the USERDATAENIDBER and
' USERDATZUIDBER tables with itself as parent. Tables create BEARRow instances and the view wraps
' each one in a BEARRowView, so those types and both RowType properties must agree.
Imports ObroFen.Data.Specialized
Imports ObroFen.Data

Namespace P6.BEAR
    Public Class BEARView
        Inherits PO7DataClassLibrary.BaseTypes.P6.BEAR.BEARView


        Public Sub New(ByVal document As BEARDocument)
            ' A new BEARTable is created on each call; views built from the same document do not
            ' share one.
            Me.New(New BEARTable(document))
        End Sub

        Public Sub New(ByVal mt As BEARTable)
            MyBase.New(mt)

        End Sub
        Public Sub New(ByVal parentRow As BEARRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As BEARTable.BEARRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property
        ''' <summary>
        ''' The ModelRowBase argument is narrowed implicitly to BEARTable.BEARRow to fit
        ''' BEARRowView's constructor. A row of any other type throws InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New BEARRowView(Me, innerRow)
        End Function
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(BEARRowView)
            End Get
        End Property

        '_______________________________________________________ BEARTable ______________________________________________________
        '
        Public Class BEARTable

            Inherits PO7DataClassLibrary.BaseTypes.P6.BEAR.BEARView.BEARTable

            ''' <summary>
            ''' This parameterless form is used by Clone below, which has no document to hand over.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub

            Public Sub New(ByVal document As BEARDocument)
                MyBase.New(document)
            End Sub
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New BEARTable)
            End Function
            Protected Overrides Sub CreateChildTables()
                ' Both tables receive this BEARTable as their parent argument.
                Dim dummy_USERDATAENIDBERView_USERDATAENIDBERTable As New BEARView.USERDATAENIDBERTable(Me)
                Dim dummy_USERDATZUIDBERView_USERDATZUIDBERTable As New BEARView.USERDATZUIDBERTable(Me)
            End Sub
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, _
                                                    ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' Always returns a top-level view over this table; parentRelation and parentRow do
                ' not affect the result.
                Return New BEARView(Me)
            End Function
            '
            ' Overwridden to return specific table row
            '
            Public Overrides Function NewRow() As ModelRowBase
                ' Must match RowType below and the BEARRow that BEARView.NewRow narrows to.
                Return MyBase.InitRow(New BEARRow(Me))
            End Function
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(BEARRow)
                End Get
            End Property
            '_______________________________________________________ BEARTable ______________________________________________________
            '
            Public Class BEARRow

                Inherits PO7DataClassLibrary.BaseTypes.P6.BEAR.BEARView.BEARTable.BEARRow

                Public Sub New(ByVal table As BEARView.BEARTable) ' General constructor
                    MyBase.New(table)
                End Sub


            End Class
            '
        End Class

        '_____________________________________________________________ BEARRowView  __________________________________________________
        '
        Public Class BEARRowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.BEAR.BEARView.BEARRowView

            Public Sub New(ByVal container As BEARView, ByVal innerRow As BEARTable.BEARRow)
                MyBase.New(container, innerRow)
            End Sub


        End Class
    End Class
End Namespace
