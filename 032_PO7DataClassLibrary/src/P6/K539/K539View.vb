' Builds the view for the K539 model: the view sits on a K539Table, the table creates K539Row
' objects, and the view wraps each of them in a K539RowView. A view made from a document gets a
' fresh table of its own, and the table's CreateView builds a new view over itself. On both the
' view and the table, RowType names exactly the class that NewRow creates, so the two have to
' change together.
Namespace P6.K539

    Partial Public Class K539View
        Inherits PO7DataClassLibrary.BaseTypes.P6.K539.K539View

        ''' <summary>
        ''' Chains to the table constructor with a new K539Table made for this document, so every
        ''' view built this way owns its own table rather than sharing one.
        ''' </summary>
        Public Sub New(ByVal document As PO7DataClassLibrary.P6.K539.K539Document)
            Me.New(New K539Table(document))
        End Sub

#Region "Modeldef-abhängige Attribute"


#End Region

#Region "Manuelle Attribute"

#End Region

#Region "Behaviors"

#End Region

#Region "Konstruktor"

        Public Sub New(ByVal mt As PO7DataClassLibrary.P6.K539.K539View.K539Table)
            MyBase.New(mt)
        End Sub

        Public Sub New(parentRow As K539RowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As K539Table.K539Row, ByVal relation As ObroFen.Data.ModelRelation)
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
            ' innerRow goes to a constructor whose parameter is a K539Row, so it has to be one;
            ' any other row type fails the implicit conversion at run time.
            Return New PO7DataClassLibrary.P6.K539.K539View.K539RowView(Me, innerRow)
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(PO7DataClassLibrary.P6.K539.K539View.K539RowView)
            End Get
        End Property
#End Region

#Region "Modeldef-generiertes Table"
        Partial Public Class K539Table
            Inherits PO7DataClassLibrary.BaseTypes.P6.K539.K539View.K539Table

            Protected Sub New()
                MyBase.New()
            End Sub

            Public Sub New(document As PO7DataClassLibrary.P6.K539.K539Document)
                MyBase.New(document)
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Starts from the protected parameterless constructor, which takes no document,
                ' and returns whatever InitClone makes of that empty instance.
                Return InitClone(New PO7DataClassLibrary.P6.K539.K539View.K539Table())
            End Function


            Protected Overrides Sub CreateChildTables()
                ' Each child table gets this table in its constructor and neither local is read
                ' again, so any link back to this table comes from those constructors;
                ' USERDATZUIDBERTable is created first.
                Dim userdatzuidberTable As New PO7DataClassLibrary.P6.K539.K539View.USERDATZUIDBERTable(Me)
                Dim userdataenidberTable As New PO7DataClassLibrary.P6.K539.K539View.USERDATAENIDBERTable(Me)
            End Sub

            Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                ' Neither argument is passed on, so the result is the same view over this table
                ' whatever relation or parent row the caller gives.
                Return New K539View(Me)
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New K539Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(K539Row)
                End Get
            End Property

            Public Class K539Row
                Inherits PO7DataClassLibrary.BaseTypes.P6.K539.K539View.K539Table.K539Row

                Public Sub New(table As K539View.K539Table)
                    MyBase.New(table)
                End Sub

            End Class
        End Class
#End Region

#Region "Modeldef-generiertes RowView"
        Partial Public Class K539RowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.K539.K539View.K539RowView

            Public Sub New(container As K539View, innerRow As PO7DataClassLibrary.P6.K539.K539View.K539Table.K539Row)
                MyBase.New(container, innerRow)
            End Sub

        End Class
#End Region
    End Class

End Namespace
