' Ties the ROOM structure to a document that exposes a Dispatcher for GUI use. ROOMDocument
' fetches a dispatcher when constructed, supplies a GUI metadata environment, and makes a ROOMView
' its main row container. That view's document constructor builds a fresh ROOMTable, whose
' CreateChildTables attaches the ST01, two user-data and ADRS tables. The table's CreateView
' always returns a new top-level view over itself, and each view wraps inner ROOMRows in
' ROOMRowViews.
Imports PO7DataClassLibrary.PO.ROOM
Imports ObroFen.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces
Imports System.ComponentModel
Imports System.Windows.Threading
Imports ObroFen

Namespace PO.ROOM
    ''' <summary>
    ''' Struktur von ROOM
    ''' - 2016-08-04 - GUI-fähig
    ''' </summary>
    <ModelDocument("PO.ROOM")>
    Public Class ROOMDocument
        Inherits BaseTypes.PO.ROOM.ROOMDocument
        Implements IGUIDataEnvironment

#Region "Constructor"
        ''' <summary>
        ''' The ModelDocument attribute above tags this class with the key "PO.ROOM".
        ''' </summary>
        Public Sub New()
            MyBase.New()
            ' The dispatcher is obtained once, after the base constructor, and stored; the
            ' Dispatcher property returns this value rather than asking again.
            mDispatcher = ModelDocument.GetDispatcher()
        End Sub

        Public Overrides Function CreateMetadataEnvironment() As IDataEnvironment
            ' Passes Me so the metadata environment is bound to this document.
            Return New ModelDocument.GUIMetadataEnvironment(Me)
        End Function

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            ' Each call creates a new view, and through ROOMView's document constructor also a new
            ' ROOMTable.
            Return New ROOMView(Me)
        End Function
#End Region

#Region "DispatcherCallback"

        ''' <summary>
        ''' Assigned only in the constructor.
        ''' </summary>
        Private mDispatcher As Dispatcher

        ''' <summary>
        ''' Satisfies IGUIDataEnvironment by returning whatever GetDispatcher produced when the
        ''' document was built.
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
                ' Constant, independent of document contents.
                Return True
            End Get
        End Property
#End Region

    End Class

    Public Class ROOMView
        Inherits BaseTypes.PO.ROOM.ROOMView


#Region "Constructors"
        Public Sub New(document As ROOMDocument)
            ' Chains to the table constructor, so the view never shares a table created elsewhere.
            Me.New(New ROOMTable(document))
        End Sub

        Public Sub New(mt As ROOMTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' The parent-row overloads pass the row and relation unchanged to the base view.
        ''' </summary>
        Public Sub New(parentRow As ROOMRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As ROOMTable.ROOMRow, relation As ModelRelation)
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
            ' DirectCast raises InvalidCastException if the inner row is not a ROOMRow.
            Return New ROOMRowView(Me, DirectCast(innerRow, ROOMTable.ROOMRow))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                ' Has to name the class NewRow above builds.
                Return GetType(ROOMRowView)
            End Get
        End Property
#End Region


        ''' <summary>
        ''' Struktur von ROOM
        ''' </summary>
        Public Class ROOMTable
            Inherits BaseTypes.PO.ROOM.ROOMView.ROOMTable


            ''' <summary>
            ''' Protected so that Clone can create a table with no document.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub

            ''' <summary>
            ''' Reached from ROOMView's document constructor.
            ''' </summary>
            Public Sub New(document As ROOMDocument)
                MyBase.New(document)
            End Sub

            ''' <summary>
            ''' Erstellt eine neue, unabhängige und leere Tabelle vom gleichen Typ
            ''' </summary>
            ''' <returns></returns>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' InitClone receives the unbound instance, and its result is returned.
                Return InitClone(New ROOMTable())
            End Function


            ''' <summary>
            ''' Children are created in this order with Me as parent: ST01, the two user-data tables
            ''' reached as nested types through ROOMView, and ADRS from the base types.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()

                ' create new tables
                Dim st01Table As New ROOMST01View.ROOMST01Table(Me)
                Dim enidberTable As New ROOMView.USERDATAENIDBERTable(Me)
                Dim zuidberTable As New ROOMView.USERDATZUIDBERTable(Me)
                Dim adrsTable As New BaseTypes.PO.ROOM.ROOMView.ADRSTable(Me)

            End Sub


            ''' <summary>
            ''' Erstellt eine neue und unabhängige dataview basierend auf dieser Tabelle
            ''' </summary>
            ''' <returns></returns>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' Parent relation and row are ignored, so every call yields an unparented view
                ' over this table.
                Return New ROOMView(Me)
            End Function

            ''' <summary>
            ''' Erstellt eine neue IModelDataRow für diesen Tabellentyp
            ''' </summary>
            ''' <returns></returns>
            Public Overrides Function NewRow() As ModelRowBase
                ' The row is bound to this table before InitRow handles it.
                Return InitRow(New ROOMRow(Me))
            End Function


            Public Overrides ReadOnly Property RowType() As Type
                Get
                    ' Matches the class created by NewRow.
                    Return GetType(ROOMRow)
                End Get
            End Property


            Public Class ROOMRow
                Inherits BaseTypes.PO.ROOM.ROOMView.ROOMTable.ROOMRow

                ''' <summary>
                ''' The typed owning table goes straight to the base row.
                ''' </summary>
                Public Sub New(table As ROOMTable)
                    MyBase.New(table)
                End Sub

            End Class
        End Class

#Region "RowView"

        Public Class ROOMRowView
            Inherits BaseTypes.PO.ROOM.ROOMView.ROOMRowView

            ''' <summary>
            ''' Created by ROOMView.NewRow with the view as container.
            ''' </summary>
            Public Sub New(container As ROOMView, innerRow As ROOMTable.ROOMRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class
#End Region

    End Class
End Namespace   ' PO7DataClassLibrary.PO.ROOM
