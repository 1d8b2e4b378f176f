' Gives S004 a GUI-capable document plus its typed view, table, row and row view. S004Document
' fetches a dispatcher at construction, exposes it through IGUIDataEnvironment, and uses a new
' S004View as its main row container. Constructing that view from the document creates a new
' S004Table, and the table's CreateChildTables attaches the ST02 table and two user-data tables.
' The table's CreateView returns a fresh top-level view whatever arguments it gets, and the view's
' NewRow wraps each inner S004Row in an S004RowView.
Imports PO7DataClassLibrary.PO.S004
Imports ObroFen.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces
Imports System.ComponentModel
Imports System.Windows.Threading
Imports ObroFen

Namespace PO.S004
    ''' <summary>
    ''' Struktur von S004
    ''' - 2016-08-04 - GUI-fähig
    ''' </summary>
    <ModelDocument("PO.S004")>
    Public Class S004Document
        Inherits BaseTypes.PO.S004.S004Document
        Implements IGUIDataEnvironment

#Region "Constructor"
        ''' <summary>
        ''' The ModelDocument attribute above tags this class with the key "PO.S004".
        ''' </summary>
        Public Sub New()
            MyBase.New()
            ' Fetched once, after base construction, and stored for the Dispatcher property; later
            ' calls do not query GetDispatcher again.
            mDispatcher = ModelDocument.GetDispatcher()
        End Sub

        Public Overrides Function CreateMetadataEnvironment() As IDataEnvironment
            ' Binds the GUI metadata environment to this document via Me.
            Return New ModelDocument.GUIMetadataEnvironment(Me)
        End Function

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            ' Each call builds a new view, and through S004View's document constructor a new
            ' S004Table as well.
            Return New S004View(Me)
        End Function
#End Region

#Region "DispatcherCallback"

        ''' <summary>
        ''' Written only by the constructor.
        ''' </summary>
        Private mDispatcher As Dispatcher

        ''' <summary>
        ''' Implements IGUIDataEnvironment.Dispatcher with the value captured at construction.
        ''' </summary>
        Public ReadOnly Property Dispatcher As Dispatcher Implements IGUIDataEnvironment.Dispatcher
            Get
                Return mDispatcher
            End Get
        End Property
#End Region

#Region "GUI compatibility"
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                ' Fixed True, not derived from the data.
                Return True
            End Get
        End Property
#End Region

    End Class

    Public Class S004View
        Inherits BaseTypes.PO.S004.S004View


#Region "Constructors"
        Public Sub New(document As S004Document)
            ' Chains to the table constructor, so each document-built view owns a new S004Table.
            Me.New(New S004Table(document))
        End Sub

        Public Sub New(mt As S004Table)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Parent-row overloads pass the row and relation unchanged to the base view.
        ''' </summary>
        Public Sub New(parentRow As S004RowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As S004Table.S004Row, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


#End Region

#Region "GUI compatibility"
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property
#End Region

#Region "Row indexer"
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            ' DirectCast raises InvalidCastException when the inner row is not an S004Row.
            Return New S004RowView(Me, DirectCast(innerRow, S004Table.S004Row))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                ' Must name the same class NewRow builds.
                Return GetType(S004RowView)
            End Get
        End Property
#End Region


        ''' <summary>
        ''' Struktur von S004
        ''' </summary>
        Public Class S004Table
            Inherits BaseTypes.PO.S004.S004View.S004Table


#Region "Constructors"

            ''' <summary>
            ''' Protected so that a document-less table is created only for Clone or by subclasses.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub

            ''' <summary>
            ''' The view's document constructor calls this.
            ''' </summary>
            Public Sub New(document As S004Document)
                MyBase.New(document)
            End Sub

            ''' <summary>
            ''' Erstellt eine neue, unabhängige und leere Tabelle vom gleichen Typ
            ''' </summary>
            ''' <returns></returns>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' InitClone receives the unbound instance, and its result is the clone.
                Return InitClone(New S004Table())
            End Function
#End Region

#Region "CreateChildTables"
            ''' <summary>
            ''' Creates, in order and each with Me as parent, the ST02 table and the two user-data
            ''' tables reached as nested types through S004View.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()

                ' create new tables
                Dim st02Table As New S004ST02View.S004ST02Table(Me)
                Dim enidberTable As New S004View.USERDATAENIDBERTable(Me)
                Dim zuidberTable As New S004View.USERDATZUIDBERTable(Me)

            End Sub
#End Region

#Region "CreateView"

            ''' <summary>
            ''' Erstellt eine neue und unabhängige dataview basierend auf dieser Tabelle
            ''' </summary>
            ''' <returns></returns>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' Ignores both arguments, so no parent row or relation is ever applied to the
                ' returned view.
                Return New S004View(Me)
            End Function

            ''' <summary>
            ''' Erstellt eine neue IModelDataRow für diesen Tabellentyp
            ''' </summary>
            ''' <returns></returns>
            Public Overrides Function NewRow() As ModelRowBase
                ' The row is constructed against this table and then handed to InitRow.
                Return InitRow(New S004Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    ' Kept in step with the row class created by NewRow.
                    Return GetType(S004Row)
                End Get
            End Property
#End Region


            Public Class S004Row
                Inherits BaseTypes.PO.S004.S004View.S004Table.S004Row

                ''' <summary>
                ''' Passes the typed owning table to the base row.
                ''' </summary>
                Public Sub New(table As S004Table)
                    MyBase.New(table)
                End Sub

            End Class

        End Class

#Region "RowView"

        Public Class S004RowView
            Inherits BaseTypes.PO.S004.S004View.S004RowView

            ''' <summary>
            ''' S004View.NewRow calls this with itself as container.
            ''' </summary>
            Public Sub New(container As S004View, _
                            innerRow As S004Table.S004Row)
                MyBase.New(container, innerRow)
            End Sub

        End Class
#End Region

    End Class
End Namespace
