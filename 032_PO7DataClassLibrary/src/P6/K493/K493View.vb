' Builds the view for the K493 model: the view sits on a K493Table, the table creates K493Row
' objects, and the view wraps each of them in a K493RowView. A view made from a document gets a
' fresh table of its own, and the table's CreateView builds a new view over itself. On both the
' view and the table, RowType names exactly the class that NewRow creates, so the two have to
' change together.
Namespace P6.K493

    Partial Public Class K493View
        Inherits PO7DataClassLibrary.BaseTypes.P6.K493.K493View

        ''' <summary>
        ''' Chains to the table constructor with a new K493Table made for this document, so every
        ''' view built this way owns its own table rather than sharing one.
        ''' </summary>
        Public Sub New(ByVal document As PO7DataClassLibrary.P6.K493.K493Document)
            Me.New(New K493Table(document))
        End Sub

#Region "Modeldef-abhängige Attribute"


#End Region

#Region "Manuelle Attribute"

#End Region

#Region "Behaviors"

#End Region

#Region "Konstruktor"

        Public Sub New(ByVal mt As PO7DataClassLibrary.P6.K493.K493View.K493Table)
            MyBase.New(mt)
        End Sub

        Public Sub New(parentRow As K493RowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As K493Table.K493Row, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

#End Region

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property


#Region "Row"
        Protected Overrides Function NewRow(ByVal innerRow As Global.ObroFen.Data.ModelRowBase) As Global.ObroFen.Data.ModelRowBase
            ' innerRow goes to a constructor whose parameter is a K493Row, so it has to be one;
            ' any other row type fails the implicit conversion at run time.
            Return New PO7DataClassLibrary.P6.K493.K493View.K493RowView(Me, innerRow)
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(PO7DataClassLibrary.P6.K493.K493View.K493RowView)
            End Get
        End Property
#End Region

#Region "Modeldef-generiertes Table"
        Partial Public Class K493Table
            Inherits PO7DataClassLibrary.BaseTypes.P6.K493.K493View.K493Table

            Protected Sub New()
                MyBase.New()
            End Sub

            Public Sub New(document As PO7DataClassLibrary.P6.K493.K493Document)
                MyBase.New(document)
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Starts from the protected parameterless constructor, which takes no document,
                ' and returns whatever InitClone makes of that empty instance.
                Return InitClone(New PO7DataClassLibrary.P6.K493.K493View.K493Table())
            End Function


            Protected Overrides Sub CreateChildTables()
                ' Each child table gets this table in its constructor and neither local is read
                ' again, so any link back to this table comes from those constructors;
                ' USERDATAENIDBERTable is created first here.
                Dim userdataenidberTable As New PO7DataClassLibrary.P6.K493.K493View.USERDATAENIDBERTable(Me)
                Dim userdatzuidberTable As New PO7DataClassLibrary.P6.K493.K493View.USERDATZUIDBERTable(Me)
            End Sub

            Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                ' Neither argument is passed on, so the result is the same view over this table
                ' whatever relation or parent row the caller gives.
                Return New K493View(Me)
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New K493Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(K493Row)
                End Get
            End Property

            Public Class K493Row
                Inherits PO7DataClassLibrary.BaseTypes.P6.K493.K493View.K493Table.K493Row

                Public Sub New(table As K493View.K493Table)
                    MyBase.New(table)
                End Sub

            End Class
        End Class
#End Region

#Region "Modeldef-generiertes RowView"
        Partial Public Class K493RowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.K493.K493View.K493RowView

            Public Sub New(container As K493View, innerRow As PO7DataClassLibrary.P6.K493.K493View.K493Table.K493Row)
                MyBase.New(container, innerRow)
            End Sub

        End Class
#End Region
    End Class

End Namespace
