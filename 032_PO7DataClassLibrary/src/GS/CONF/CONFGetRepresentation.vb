' Defines the CONF document together with its view, table, row and row-view types, layered on the
' base types. The document captures a dispatcher during construction, exposes it through
' IGUIDataEnvironment, supplies a GUI metadata environment and makes a CONFView its main row
' container. That view creates a new CONFTable from the document. The table builds three child
' tables, creates CONFRow objects and returns views over itself, while the view wraps each CONFRow
' in a CONFRowView.
Option Strict On
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces
Imports ObroFen.ComponentModel
Imports ObroFen.Query
Imports ObroFen.Constants

Namespace GS.CONF

    <ModelDocumentAttribute("GS.CONF")>
    Public Class CONFDocument
        Inherits PO7DataClassLibrary.BaseTypes.GS.CONF.CONFDocument
        Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

        ''' <summary>
        ''' Written once in the constructor; the Dispatcher property only reads it.
        ''' </summary>
        Dim _Dispatcher As System.Windows.Threading.Dispatcher

        Public Sub New()
            ' Base construction completes before GetDispatcher runs, so _Dispatcher is Nothing for
            ' the whole of MyBase.New.
            MyBase.New()
            _Dispatcher = GetDispatcher()
        End Sub

        ''' <summary>
        ''' A new GUIMetadataEnvironment over this document is returned on every call.
        ''' </summary>
        Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
            Return New GUIMetadataEnvironment(Me)
        End Function

        ''' <summary>
        ''' The document overload of CONFView is used, so the main container receives a freshly
        ''' built CONFTable.
        ''' </summary>
        Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
            Return New CONFView(Me)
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

    Public Class CONFView

        Inherits PO7DataClassLibrary.BaseTypes.GS.CONF.CONFView

        Public Sub New(ByVal document As CONFDocument)
            ' MyClass.New hands the new table to this class's own table overload, so each view
            ' made from a document has a table of its own.
            MyClass.New(New CONFView.CONFTable(document))
        End Sub

        Public Sub New(ByVal mt As CONFView.CONFTable)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As CONFView.CONFRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As CONFView.CONFTable.CONFRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Inner rows that are not CONFRow make the DirectCast throw InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New CONFView.CONFRowView(Me, DirectCast(innerRow, CONFView.CONFTable.CONFRow))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(CONFRowView)
            End Get
        End Property

        Public Class CONFTable

            Inherits PO7DataClassLibrary.BaseTypes.GS.CONF.CONFView.CONFTable

            Protected Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal document As CONFDocument)
                MyBase.New(document)
            End Sub

            ''' <summary>
            ''' InitClone is handed an empty CONFTable from the protected constructor, and its
            ''' result is returned unchanged.
            ''' </summary>
            Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New CONFTable())
            End Function

            ''' <summary>
            ''' Builds three child tables with this table as parent: the two user-data tables and a
            ''' CONFIDTable, which comes from CONFIDView rather than from CONFView. The locals are
            ''' not read again.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim userDataEnTable As New CONFView.USERDATAENIDBERTable(Me)
                Dim userDataZuTable As New CONFView.USERDATZUIDBERTable(Me)
                Dim confIdTable As New CONFIDView.CONFIDTable(Me)
            End Sub

            ''' <summary>
            ''' The parent row and relation play no part: every call wraps this same table in a new
            ''' CONFView.
            ''' </summary>
            Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Return New CONFView(Me)
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' CONFRow here must match what RowType below reports.
                Return InitRow(New CONFRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(CONFRow)
                End Get
            End Property

            Public Class CONFRow

                Inherits PO7DataClassLibrary.BaseTypes.GS.CONF.CONFView.CONFTable.CONFRow

                Public Sub New(ByVal table As CONFTable)
                    MyBase.New(table)
                End Sub

            End Class
        End Class

        Public Class CONFRowView

            Inherits PO7DataClassLibrary.BaseTypes.GS.CONF.CONFView.CONFRowView

            Public Sub New(ByVal container As CONFView, ByVal innerRow As CONFView.CONFTable.CONFRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

End Namespace
