' Specializes the K421 model types for GUI use. K421Document supplies a GUI metadata environment
' and a dispatcher, and makes a K421View its main row container. That view sits over a new
' K421Table tied to the document. NewRow wraps each K421Row in a K421RowView, and the RowType of
' view and table name exactly the types their NewRow methods produce. The table adds its two
' user-data child tables when the base calls CreateChildTables.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace P6.K421
    <ObroFen.ComponentModel.ModelDocument("P6.K421")>
    Public Class K421Document
        Inherits BaseTypes.P6.K421.K421Document
        Implements Global.ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

        Public Overrides Function CreateMetadataEnvironment() As Global.ObroFen.Data.Specialized.Interfaces.IDataEnvironment
            ' Replaces the base choice with a GUIMetadataEnvironment constructed around this
            ' document.
            Return New ModelDocument.GUIMetadataEnvironment(Me)
        End Function
        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            ' Goes through the document constructor of K421View, which first creates a K421Table
            ' for this document.
            Return New K421View(Me)
        End Function

        ''' <summary>
        ''' Initialized once during construction and ReadOnly afterwards, so Dispatcher hands back
        ''' the same value for the document's whole life.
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

    Public Class K421View
        Inherits BaseTypes.P6.K421.K421View

        Sub New(ByVal document As K421Document)
            Me.New(New K421Table(document))
        End Sub
        Public Sub New(ByVal mt As K421Table)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As K421RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As K421Table.K421Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            ' A row that is not a K421Row makes CType throw InvalidCastException.
            Return New K421RowView(Me, CType(innerRow, K421Table.K421Row))
        End Function
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(K421RowView)
            End Get
        End Property

        Public Class K421Table
            Inherits BaseTypes.P6.K421.K421View.K421Table

            Protected Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal document As K421Document)
                MyBase.New(document)
            End Sub
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The protected parameterless constructor is used only here, so the clone starts
                ' without a document and InitClone decides what it receives.
                Return InitClone(New K421Table())
            End Function

            Protected Overrides Sub CreateChildTables()
                ' Each child table gets this table as parent through its constructor. The
                ' instances are not kept here, so any linking happens inside those constructors.
                Dim userdataenidberTable As New K421View.USERDATAENIDBERTable(Me)
                Dim userdatzuidberTable As New K421View.USERDATZUIDBERTable(Me)
            End Sub
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' Both arguments are ignored: every call returns an unparented view over this
                ' table.
                Return New K421View(Me)
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New K421Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(K421Row)
                End Get
            End Property

            Public Class K421Row
                Inherits BaseTypes.P6.K421.K421View.K421Table.K421Row

                Public Sub New(ByVal table As K421Table)
                    MyBase.New(table)
                End Sub

            End Class

        End Class
        Public Class K421RowView
            Inherits BaseTypes.P6.K421.K421View.K421RowView

            Public Sub New(ByVal container As K421View, ByVal innerRow As K421Table.K421Row)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

End Namespace
