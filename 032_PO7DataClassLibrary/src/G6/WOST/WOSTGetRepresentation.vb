' Defines the WOST document and its view, table, row and row-view types over the base types. The
' document captures a dispatcher once while it is constructed, exposes it through
' IGUIDataEnvironment, hands out a GUI metadata environment and makes a WOSTView its main row
' container. That view builds a new WOSTTable from the document. The table builds two user-data
' child tables, creates WOSTRow objects and returns views over itself, while the view wraps each
' WOSTRow in a WOSTRowView.
Option Strict On
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces
Imports ObroFen.ComponentModel
Imports ObroFen.Query
Imports ObroFen.Constants

Namespace G6.WOST

    <ModelDocumentAttribute("G6.WOST")>
    Public Class WOSTDocument
        Inherits PO7DataClassLibrary.BaseTypes.G6.WOST.WOSTDocument
        Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

        ''' <summary>
        ''' Assigned only in the constructor, so Dispatcher keeps returning what GetDispatcher gave
        ''' at construction for the document's whole life.
        ''' </summary>
        Dim _Dispatcher As System.Windows.Threading.Dispatcher

        Public Sub New()
            ' The base constructor runs first, so any base-class code that reads Dispatcher during
            ' it still sees Nothing.
            MyBase.New()
            _Dispatcher = GetDispatcher()
        End Sub

        ''' <summary>
        ''' Each call returns a new GUIMetadataEnvironment bound to this document.
        ''' </summary>
        Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
            Return New GUIMetadataEnvironment(Me)
        End Function

        ''' <summary>
        ''' Goes through the document overload of WOSTView, so the main container always gets its
        ''' own new WOSTTable.
        ''' </summary>
        Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
            Return New WOSTView(Me)
        End Function

        ReadOnly Property Dispatcher As System.Windows.Threading.Dispatcher Implements IGUIDataEnvironment.Dispatcher
            Get
                Return _Dispatcher
            End Get
        End Property
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

    End Class

    Public Class WOSTView

        Inherits PO7DataClassLibrary.BaseTypes.G6.WOST.WOSTView

        Public Sub New(ByVal document As WOSTDocument)
            MyClass.New(New WOSTView.WOSTTable(document))
        End Sub

        Public Sub New(ByVal mt As WOSTView.WOSTTable)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As WOSTView.WOSTRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As WOSTView.WOSTTable.WOSTRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' DirectCast requires a WOSTRow; an inner row of any other type throws
        ''' InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New WOSTView.WOSTRowView(Me, DirectCast(innerRow, WOSTView.WOSTTable.WOSTRow))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(WOSTRowView)
            End Get
        End Property

        Public Class WOSTTable

            Inherits PO7DataClassLibrary.BaseTypes.G6.WOST.WOSTView.WOSTTable

            Protected Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal document As WOSTDocument)
                MyBase.New(document)
            End Sub

            ''' <summary>
            ''' The protected parameterless constructor supplies the empty instance that InitClone
            ''' receives.
            ''' </summary>
            Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New WOSTTable())
            End Function

            Protected Overrides Sub CreateChildTables()
                ' Only constructs the two user-data tables with Me as parent; neither local is
                ' read again.
                Dim userDataEnTable As New WOSTView.USERDATAENIDBERTable(Me)
                Dim userDataZuTable As New WOSTView.USERDATZUIDBERTable(Me)
            End Sub

            ''' <summary>
            ''' Ignores the relation and the parent row, and always wraps this same table in a new
            ''' WOSTView.
            ''' </summary>
            Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Return New WOSTView(Me)
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' RowType below must keep naming WOSTRow, the type created here.
                Return InitRow(New WOSTRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(WOSTRow)
                End Get
            End Property

            Public Class WOSTRow

                Inherits PO7DataClassLibrary.BaseTypes.G6.WOST.WOSTView.WOSTTable.WOSTRow

                Public Sub New(ByVal table As WOSTTable)
                    MyBase.New(table)
                End Sub

            End Class
        End Class

        Public Class WOSTRowView

            Inherits PO7DataClassLibrary.BaseTypes.G6.WOST.WOSTView.WOSTRowView

            Public Sub New(ByVal container As WOSTView, ByVal innerRow As WOSTView.WOSTTable.WOSTRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

End Namespace
