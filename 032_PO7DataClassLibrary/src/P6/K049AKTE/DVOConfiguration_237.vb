' Declares the K049AKTE document, its top-level view, table and row types over the generated base
' classes, and marks the document and the view as usable by the GUI. The document supplies a
' GUIMetadataEnvironment and a dispatcher obtained once at construction. Its main row container is
' a K049AKTEView over a fresh K049AKTETable. The table attaches two child tables when asked,
' returns a root view of itself for any CreateView call, and creates K049AKTERow objects that the
' view wraps in K049AKTERowView.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace P6.K049AKTE

    <ObroFen.ComponentModel.ModelDocument("P6.K049AKTE")>
    Public Class K049AKTEDocument
        Inherits BaseTypes.P6.K049AKTE.K049AKTEDocument
        Implements Global.ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

        ''' <summary>
        ''' GetDispatcher is called once, during document construction, and the Dispatcher property
        ''' hands back this same instance every time.
        ''' </summary>
        Private ReadOnly _Dispatcher As System.Windows.Threading.Dispatcher = GetDispatcher()

        Public Overrides Function CreateMetadataEnvironment() As Global.ObroFen.Data.Specialized.Interfaces.IDataEnvironment
            Return New GUIMetadataEnvironment(Me)
        End Function

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            ' This uses the document constructor of K049AKTEView, so the main container sits on a
            ' newly created K049AKTETable bound to this document.
            Return New K049AKTEView(Me)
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

    Public Class K049AKTEView
        Inherits BaseTypes.P6.K049AKTE.K049AKTEView

        Public Sub New(ByVal document As K049AKTEDocument)
            ' Builds a new table for the document and delegates to the table constructor, so views
            ' made this way never share a table.
            Me.New(New K049AKTETable(document))
        End Sub

        Public Sub New(ByVal mt As K049AKTETable)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As K049AKTERowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As K049AKTETable.K049AKTERow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' CType requires the inner row to be a K049AKTERow; a row of another type raises
            ' InvalidCastException.
            Return New K049AKTERowView(Me, CType(innerRow, K049AKTETable.K049AKTERow))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(K049AKTERowView)
            End Get
        End Property

        Public Class K049AKTETable
            Inherits BaseTypes.P6.K049AKTE.K049AKTEView.K049AKTETable

            ''' <summary>
            ''' Gives Clone an empty table that is not tied to any document.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(ByVal document As K049AKTEDocument)
                MyBase.New(document)
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New K049AKTETable())
            End Function

            Protected Overrides Sub CreateChildTables()
                ' Each child table is handed this table as its parent in its constructor; the
                ' method stores neither of them itself.
                Dim userDataEnTable As New K049AKTEView.USERDATAENIDBERTable(Me)
                Dim userDataZuTable As New K049AKTEView.USERDATZUIDBERTable(Me)
            End Sub

            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' The relation and the parent row are both ignored, so every call yields a root
                ' view over this entire table.
                Return New K049AKTEView(Me)
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New K049AKTERow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(K049AKTERow)
                End Get
            End Property

            Public Class K049AKTERow
                Inherits BaseTypes.P6.K049AKTE.K049AKTEView.K049AKTETable.K049AKTERow
                Public Sub New(ByVal table As K049AKTETable)
                    MyBase.New(table)
                End Sub
            End Class
        End Class

        Public Class K049AKTERowView
            Inherits BaseTypes.P6.K049AKTE.K049AKTEView.K049AKTERowView
            Public Sub New(ByVal container As K049AKTEView, ByVal innerRow As K049AKTETable.K049AKTERow)
                MyBase.New(container, innerRow)
            End Sub
        End Class
    End Class

End Namespace
