' Specializes the K300 model types for GUI use. K300Document provides a GUI metadata environment
' and a dispatcher, and makes a K300View its main row container. The view is built over a new
' K300Table tied to that document. Its NewRow wraps each K300Row in a K300RowView, and the RowType
' properties of view and table name the types their NewRow methods create, so both sides must
' change together. The table adds two user-data child tables when the base asks for them.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace P6.K300
    <ObroFen.ComponentModel.ModelDocument("P6.K300")>
    Public Class K300Document
        Inherits BaseTypes.P6.K300.K300Document
        Implements Global.ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

        Public Overrides Function CreateMetadataEnvironment() As Global.ObroFen.Data.Specialized.Interfaces.IDataEnvironment
            ' Replaces the base choice with a GUIMetadataEnvironment constructed around this
            ' document.
            Return New ModelDocument.GUIMetadataEnvironment(Me)
        End Function
        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            ' Uses the document constructor of K300View, which creates a K300Table for this
            ' document before the view wraps it.
            Return New K300View(Me)
        End Function

        ''' <summary>
        ''' Captured once while the document is constructed and ReadOnly afterwards, so Dispatcher
        ''' keeps returning that same value.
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

    Public Class K300View
        Inherits BaseTypes.P6.K300.K300View

        Sub New(ByVal document As K300Document)
            Me.New(New K300Table(document))
        End Sub
        Public Sub New(ByVal mt As K300Table)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As K300RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As K300Table.K300Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            ' CType throws InvalidCastException if the base passes a row that is not a K300Row.
            Return New K300RowView(Me, CType(innerRow, K300Table.K300Row))
        End Function
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(K300RowView)
            End Get
        End Property

        Public Class K300Table
            Inherits BaseTypes.P6.K300.K300View.K300Table

            Protected Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal document As K300Document)
                MyBase.New(document)
            End Sub
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The clone is started through the protected parameterless constructor and so has
                ' no document; InitClone decides what it takes from this table.
                Return InitClone(New K300Table())
            End Function

            Protected Overrides Sub CreateChildTables()
                ' Creates the same two user-data tables as the other tables in this document, here
                ' with the ZUID table first. Each gets this table as parent through its
                ' constructor, and the instances are not kept.
                Dim userdatzuidberTable As New K300View.USERDATZUIDBERTable(Me)
                Dim userdataenidberTable As New K300View.USERDATAENIDBERTable(Me)
            End Sub
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' Both arguments are ignored; every call returns an unparented view over this
                ' table.
                Return New K300View(Me)
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New K300Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(K300Row)
                End Get
            End Property

            Public Class K300Row
                Inherits BaseTypes.P6.K300.K300View.K300Table.K300Row

                Public Sub New(ByVal table As K300Table)
                    MyBase.New(table)
                End Sub

            End Class

        End Class
        Public Class K300RowView
            Inherits BaseTypes.P6.K300.K300View.K300RowView

            Public Sub New(ByVal container As K300View, ByVal innerRow As K300Table.K300Row)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

End Namespace
