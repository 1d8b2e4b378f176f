' Specializes the K260 model types for GUI use. K260Document supplies a GUI metadata environment
' and a dispatcher, and makes a K260View its main row container. That view is built over a new
' K260Table tied to the document. Its NewRow wraps each K260Row in a K260RowView, and the RowType
' properties of view and table name exactly the types their NewRow methods create. The table adds
' its two user-data child tables when the base asks for them.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace P6.K260
    <ObroFen.ComponentModel.ModelDocument("P6.K260")>
    Public Class K260Document
        Inherits BaseTypes.P6.K260.K260Document
        Implements Global.ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

        Public Overrides Function CreateMetadataEnvironment() As Global.ObroFen.Data.Specialized.Interfaces.IDataEnvironment
            ' Replaces the base choice with a GUIMetadataEnvironment constructed around this
            ' document.
            Return New ModelDocument.GUIMetadataEnvironment(Me)
        End Function
        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            ' Goes through the document constructor of K260View, which first creates a K260Table
            ' for this document and then wraps it.
            Return New K260View(Me)
        End Function

        ''' <summary>
        ''' Initialized once while the document is constructed and ReadOnly afterwards. Dispatcher
        ''' therefore returns the same value for the whole life of the document, whichever caller
        ''' asks.
        ''' </summary>
        Private ReadOnly _Dispatcher As Windows.Threading.Dispatcher = GetDispatcher()

        Public ReadOnly Property Dispatcher As Windows.Threading.Dispatcher Implements Global.ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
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

    Public Class K260View
        Inherits BaseTypes.P6.K260.K260View

        Sub New(ByVal document As K260Document)
            Me.New(New K260Table(document))
        End Sub
        Public Sub New(ByVal mt As K260Table)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As K260RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As K260Table.K260Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            ' CType throws InvalidCastException if the base passes a row that is not a K260Row.
            Return New K260RowView(Me, CType(innerRow, K260Table.K260Row))
        End Function
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(K260RowView)
            End Get
        End Property

        Public Class K260Table
            Inherits BaseTypes.P6.K260.K260View.K260Table

            Protected Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal document As K260Document)
                MyBase.New(document)
            End Sub
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The protected parameterless constructor is used only here, so the clone starts
                ' without a document; InitClone decides what it takes over from this table.
                Return InitClone(New K260Table())
            End Function

            Protected Overrides Sub CreateChildTables()
                ' Both child tables receive this table as parent through their constructors. The
                ' instances are not kept here, so whatever ties them to this table is done by
                ' those constructors.
                Dim userdataenidberTable As New K260View.USERDATAENIDBERTable(Me)
                Dim userdatzuidberTable As New K260View.USERDATZUIDBERTable(Me)
            End Sub
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' Both arguments are ignored: every call returns an unparented view over this
                ' table.
                Return New K260View(Me)
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New K260Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(K260Row)
                End Get
            End Property

            Public Class K260Row
                Inherits BaseTypes.P6.K260.K260View.K260Table.K260Row

                Public Sub New(ByVal table As K260Table)
                    MyBase.New(table)
                End Sub

            End Class

        End Class
        Public Class K260RowView
            Inherits BaseTypes.P6.K260.K260View.K260RowView

            Public Sub New(ByVal container As K260View, ByVal innerRow As K260Table.K260Row)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

End Namespace
