' Declares the K061 document, its top-level view, table and row types over the generated base
' classes, and marks the document and the view as usable by the GUI. The document supplies a
' GUIMetadataEnvironment and a dispatcher obtained once at construction. Its main row container is
' a K061View over a new K061Table. The table attaches two child tables when asked, always returns
' a root view of itself, and creates K061Row objects that the view wraps in K061RowView.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace P6.K061

    <ObroFen.ComponentModel.ModelDocument("P6.K061")>
    Public Class K061Document
        Inherits BaseTypes.P6.K061.K061Document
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
            ' This goes through the document constructor of K061View, so the main container gets a
            ' newly created K061Table bound to this document.
            Return New K061View(Me)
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

    Public Class K061View
        Inherits BaseTypes.P6.K061.K061View

        Public Sub New(ByVal document As K061Document)
            ' Each view built from a document gets its own new table rather than sharing an
            ' existing one.
            Me.New(New K061Table(document))
        End Sub

        Public Sub New(ByVal mt As K061Table)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As K061RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As K061Table.K061Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' CType requires the inner row to be a K061Row; other row types raise
            ' InvalidCastException.
            Return New K061RowView(Me, CType(innerRow, K061Table.K061Row))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(K061RowView)
            End Get
        End Property

        Public Class K061Table
            Inherits BaseTypes.P6.K061.K061View.K061Table

            ''' <summary>
            ''' Lets Clone start from an empty table that is not bound to a document.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(ByVal document As K061Document)
                MyBase.New(document)
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New K061Table())
            End Function

            Protected Overrides Sub CreateChildTables()
                ' Each child table receives this table through its constructor, which is the only
                ' link made here.
                Dim userDataEnTable As New K061View.USERDATAENIDBERTable(Me)
                Dim userDataZuTable As New K061View.USERDATZUIDBERTable(Me)
            End Sub

            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' Both arguments are ignored, so a request that carries a parent row or relation
                ' still yields a root view over the whole table.
                Return New K061View(Me)
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New K061Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(K061Row)
                End Get
            End Property

            Public Class K061Row
                Inherits BaseTypes.P6.K061.K061View.K061Table.K061Row
                Public Sub New(ByVal table As K061Table)
                    MyBase.New(table)
                End Sub
            End Class
        End Class

        Public Class K061RowView
            Inherits BaseTypes.P6.K061.K061View.K061RowView
            Public Sub New(ByVal container As K061View, ByVal innerRow As K061Table.K061Row)
                MyBase.New(container, innerRow)
            End Sub
        End Class
    End Class

End Namespace
