' Declares the K035 document, its top-level view, table and row types over the generated base
' classes, and marks the document and the view as usable by the GUI. The document supplies a
' GUIMetadataEnvironment and a dispatcher obtained once at construction. Its main row container is
' a K035View over a new K035Table. The table attaches two child tables when asked, always returns
' a root view of itself, and creates K035Row objects that the view wraps in K035RowView.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace P6.K035

    <ObroFen.ComponentModel.ModelDocument("P6.K035")>
    Public Class K035Document
        Inherits BaseTypes.P6.K035.K035Document
        Implements Global.ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

        ''' <summary>
        ''' GetDispatcher is called once, when the document is built, and Dispatcher returns this
        ''' same instance on every call.
        ''' </summary>
        Private ReadOnly _Dispatcher As System.Windows.Threading.Dispatcher = GetDispatcher()

        Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
            Return New GUIMetadataEnvironment(Me)
        End Function

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            ' This goes through the document constructor of K035View, so the main container gets a
            ' newly created K035Table bound to this document.
            Return New K035View(Me)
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

    Public Class K035View
        Inherits BaseTypes.P6.K035.K035View

        Public Sub New(ByVal document As K035Document)
            ' Each view built from a document gets its own new table rather than sharing an
            ' existing one.
            Me.New(New K035Table(document))
        End Sub

        Public Sub New(ByVal mt As K035Table)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As K035RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As K035Table.K035Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' CType requires the inner row to be a K035Row; other row types raise
            ' InvalidCastException.
            Return New K035RowView(Me, CType(innerRow, K035Table.K035Row))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(K035RowView)
            End Get
        End Property

        Public Class K035Table
            Inherits BaseTypes.P6.K035.K035View.K035Table

            ''' <summary>
            ''' Lets Clone start from an empty table that is not bound to a document.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(ByVal document As K035Document)
                MyBase.New(document)
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New K035Table())
            End Function

            Protected Overrides Sub CreateChildTables()
                ' Each child table receives this table through its constructor, which is the only
                ' link made here.
                Dim userDataEnTable As New K035View.USERDATAENIDBERTable(Me)
                Dim userDataZuTable As New K035View.USERDATZUIDBERTable(Me)
            End Sub

            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' Both arguments are ignored, so a request that carries a parent row or relation
                ' still yields a root view over the whole table.
                Return New K035View(Me)
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New K035Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(K035Row)
                End Get
            End Property

            Public Class K035Row
                Inherits BaseTypes.P6.K035.K035View.K035Table.K035Row
                Public Sub New(ByVal table As K035Table)
                    MyBase.New(table)
                End Sub
            End Class
        End Class

        Public Class K035RowView
            Inherits BaseTypes.P6.K035.K035View.K035RowView
            Public Sub New(ByVal container As K035View, ByVal innerRow As K035Table.K035Row)
                MyBase.New(container, innerRow)
            End Sub
        End Class
    End Class

End Namespace
