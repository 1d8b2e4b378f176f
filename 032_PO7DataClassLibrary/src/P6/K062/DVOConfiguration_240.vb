' Declares the K062 document, its top-level view, table and row types over the generated base
' classes, and marks the document and the view as usable by the GUI. The document supplies a
' GUIMetadataEnvironment and a dispatcher obtained once at construction. Its main row container is
' a K062View over a new K062Table. The table attaches two child tables when asked, always returns
' a root view of itself, and creates K062Row objects that the view wraps in K062RowView.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace P6.K062

    <ObroFen.ComponentModel.ModelDocument("P6.K062")>
    Public Class K062Document
        Inherits BaseTypes.P6.K062.K062Document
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
            ' This goes through the document constructor of K062View, so the main container gets a
            ' newly created K062Table bound to this document.
            Return New K062View(Me)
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

    Public Class K062View
        Inherits BaseTypes.P6.K062.K062View

        Public Sub New(ByVal document As K062Document)
            ' Each view built from a document gets its own new table rather than sharing an
            ' existing one.
            Me.New(New K062Table(document))
        End Sub

        Public Sub New(ByVal mt As K062Table)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As K062RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As K062Table.K062Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' CType requires the inner row to be a K062Row; other row types raise
            ' InvalidCastException.
            Return New K062RowView(Me, CType(innerRow, K062Table.K062Row))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(K062RowView)
            End Get
        End Property

        Public Class K062Table
            Inherits BaseTypes.P6.K062.K062View.K062Table

            ''' <summary>
            ''' Lets Clone start from an empty table that is not bound to a document.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(ByVal document As K062Document)
                MyBase.New(document)
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New K062Table())
            End Function

            Protected Overrides Sub CreateChildTables()
                ' Each child table receives this table through its constructor, which is the only
                ' link made here.
                Dim userDataEnTable As New K062View.USERDATAENIDBERTable(Me)
                Dim userDataZuTable As New K062View.USERDATZUIDBERTable(Me)
            End Sub

            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' Both arguments are ignored, so a request that carries a parent row or relation
                ' still yields a root view over the whole table.
                Return New K062View(Me)
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New K062Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(K062Row)
                End Get
            End Property

            Public Class K062Row
                Inherits BaseTypes.P6.K062.K062View.K062Table.K062Row
                Public Sub New(ByVal table As K062Table)
                    MyBase.New(table)
                End Sub
            End Class
        End Class

        Public Class K062RowView
            Inherits BaseTypes.P6.K062.K062View.K062RowView
            Public Sub New(ByVal container As K062View, ByVal innerRow As K062Table.K062Row)
                MyBase.New(container, innerRow)
            End Sub
        End Class
    End Class

End Namespace
