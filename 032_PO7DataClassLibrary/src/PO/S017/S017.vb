' Defines the PO.S017 document with a single level of table, row, view and row view classes. The
' document's main row container is an S017View, whose document constructor builds the root
' S017Table, and that table constructs three child tables. The table's NewRow produces S017Row
' instances, and the view's NewRow wraps them in S017RowView. A dispatcher is read once when the
' document is constructed and is returned by the Dispatcher property.
#Region "Imports"

Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces
Imports ObroFen.PatConstants
Imports ObroFen.ComponentModel



#End Region

Namespace PO.S017


    <ModelDocument("PO.S017")> Public Class S017Document
    Inherits PO7DataClassLibrary.BaseTypes.PO.S017.S017Document
    Implements IGUIDataEnvironment

        ''' <summary>
        ''' Captured once at construction; the Dispatcher property returns this value unchanged and
        ''' no code here reassigns it.
        ''' </summary>
        Private _Dispatcher As System.Windows.Threading.Dispatcher = ModelDocument.GetDispatcher

#Region "Document Creation"

        Public Overrides Function CreateMetadataEnvironment() As IDataEnvironment
            ' Wraps this document in a GUIMetadataEnvironment, which replaces the base document's
            ' own environment.
            Return New ModelDocument.GUIMetadataEnvironment(Me)
        End Function
        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            ' Creating the main container also creates the root table through the view's document
            ' constructor.
            Return New S017View(Me)
        End Function

        Public ReadOnly Property Dispatcher() As System.Windows.Threading.Dispatcher Implements IGUIDataEnvironment.Dispatcher
            Get
                Return Me._Dispatcher
            End Get
        End Property

#End Region

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

    End Class

    Public Class S017View
        Inherits PO7DataClassLibrary.BaseTypes.PO.S017.S017View

#Region "Constructor"

        Public Sub New(ByVal document As S017Document)
            ' Builds the table before the view and passes it on to the table constructor.
            Me.New(New S017Table(document))
        End Sub

        Public Sub New(ByVal mt As S017Table)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As S017RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As S017Table.S017Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

#End Region

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

#Region "Row Factory"

        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' DirectCast throws InvalidCastException unless the inner row is an S017Row, the class
            ' S017Table.NewRow creates.
            Return New S017RowView(Me, DirectCast(innerRow, S017Table.S017Row))
        End Function

        ''' <summary>
        ''' Kept equal to the class NewRow returns.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(S017RowView)
            End Get
        End Property

        Public Class S017Table
            Inherits PO7DataClassLibrary.BaseTypes.PO.S017.S017View.S017Table

#Region "Constructor"

            ''' <summary>
            ''' Parameterless constructor used only by Clone; being protected, outside code must
            ''' pass a document.
            ''' </summary>
            Protected Sub New()
            End Sub


            Public Sub New(ByVal document As S017Document)
                MyBase.New(document)
            End Sub

#End Region

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Creating the instance here keeps the copy an S017Table before InitClone fills
                ' it.
                Return InitClone(New S017Table())
            End Function

            Protected Overrides Sub CreateChildTables()
                ' Three child tables are built, each with this table as parent; two come through
                ' S017View and one from the base-type class.
                Dim userDatZuIdBerChild As New S017View.USERDATZUIDBERTable(Me)
                Dim userDataEnIdBerChild As New S017View.USERDATAENIDBERTable(Me)
                Dim aEquivalentToChild As New PO7DataClassLibrary.BaseTypes.PO.S017.S017View.AEQUIVALENTTOTable(Me)
            End Sub

            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' Both arguments are ignored, and each call returns a new view over this table.
                Return New S017View(Me)
            End Function

#Region "Row Factory"

            Public Overrides Function NewRow() As ModelRowBase
                ' The row goes through InitRow before it is returned.
                Return InitRow(New S017Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(S017Row)
                End Get
            End Property

            Public Class S017Row
                Inherits PO7DataClassLibrary.BaseTypes.PO.S017.S017View.S017Table.S017Row

#Region "Constructor"

                Public Sub New(ByVal table As S017Table)
                    MyBase.New(table)
                End Sub

#End Region

            End Class

#End Region

        End Class

        Public Class S017RowView
            Inherits PO7DataClassLibrary.BaseTypes.PO.S017.S017View.S017RowView

            Public Sub New(ByVal container As S017View, ByVal innerRow As S017Table.S017Row)
                MyBase.New(container, innerRow)
            End Sub

        End Class

#End Region

    End Class

End Namespace
