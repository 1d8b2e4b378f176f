' Declares the K060 document, its top-level view, table and row types over the generated base
' classes, and marks the document and the view as usable by the GUI. The document supplies a
' GUIMetadataEnvironment and a dispatcher obtained once at construction. Its main row container is
' a K060View over a new K060Table. The table attaches two child tables when asked, always returns
' a root view of itself, and creates K060Row objects that the view wraps in K060RowView.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace P6.K060

    <ObroFen.ComponentModel.ModelDocument("P6.K060")>
    Public Class K060Document
        Inherits BaseTypes.P6.K060.K060Document
        Implements Global.ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

        ''' <summary>
        ''' GetDispatcher runs once, when the document is built, and Dispatcher returns this same
        ''' instance on every call.
        ''' </summary>
        Private ReadOnly _Dispatcher As System.Windows.Threading.Dispatcher = GetDispatcher()

        Public Overrides Function CreateMetadataEnvironment() As Global.ObroFen.Data.Specialized.Interfaces.IDataEnvironment
            Return New GUIMetadataEnvironment(Me)
        End Function

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            ' This goes through the document constructor of K060View, so the main container gets a
            ' newly created K060Table bound to this document.
            Return New K060View(Me)
        End Function

        Public ReadOnly Property Dispatcher As System.Windows.Threading.Dispatcher Implements Global.ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
            Get
                Return _Dispatcher
            End Get
        End Property

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property
    End Class

    Public Class K060View
        Inherits BaseTypes.P6.K060.K060View

        Public Sub New(ByVal document As K060Document)
            ' Each view built from a document gets its own new table rather than sharing an
            ' existing one.
            Me.New(New K060Table(document))
        End Sub

        Public Sub New(ByVal mt As K060Table)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As K060RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As K060Table.K060Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' CType requires the inner row to be a K060Row; other row types raise
            ' InvalidCastException.
            Return New K060RowView(Me, CType(innerRow, K060Table.K060Row))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(K060RowView)
            End Get
        End Property

        Public Class K060Table
            Inherits BaseTypes.P6.K060.K060View.K060Table

            ''' <summary>
            ''' Lets Clone start from an empty table that is not bound to a document.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(ByVal document As K060Document)
                MyBase.New(document)
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New K060Table())
            End Function

            Protected Overrides Sub CreateChildTables()
                ' Each child table receives this table through its constructor, which is the only
                ' link made here.
                Dim userDataEnTable As New K060View.USERDATAENIDBERTable(Me)
                Dim userDataZuTable As New K060View.USERDATZUIDBERTable(Me)
            End Sub

            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' Both arguments are ignored, so a request that carries a parent row or relation
                ' still yields a root view over the whole table.
                Return New K060View(Me)
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New K060Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(K060Row)
                End Get
            End Property

            Public Class K060Row
                Inherits BaseTypes.P6.K060.K060View.K060Table.K060Row
                Public Sub New(ByVal table As K060Table)
                    MyBase.New(table)
                End Sub
            End Class
        End Class

        Public Class K060RowView
            Inherits BaseTypes.P6.K060.K060View.K060RowView
            Public Sub New(ByVal container As K060View, ByVal innerRow As K060Table.K060Row)
                MyBase.New(container, innerRow)
            End Sub
        End Class
    End Class

End Namespace
