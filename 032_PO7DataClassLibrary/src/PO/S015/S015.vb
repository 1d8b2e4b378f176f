' Defines the PO.S015 document and two levels of tables and views beneath it. When the document
' creates its main row container it builds an S015View, whose document constructor first builds
' the root S015Table. That table constructs the S015ST01 child table and five other child tables,
' and the S015ST01 table constructs one further child. At each level a table makes rows through
' NewRow, and the matching view wraps those rows in its row view class through its own NewRow. The
' document reads a dispatcher once, when it is constructed, and exposes it through
' IGUIDataEnvironment.
#Region "Imports"

Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces
Imports ObroFen.PatConstants
Imports ObroFen.ComponentModel

#End Region

Namespace PO.S015


    ''' <summary>
    ''' Document class registered under the key PO.S015 through the ModelDocument attribute; on top
    ''' of its base document it adds a dispatcher and a GUI metadata environment.
    ''' </summary>
    <ModelDocument("PO.S015")> Public Class S015Document
    Inherits PO7DataClassLibrary.BaseTypes.PO.S015.S015Document
    Implements IGUIDataEnvironment

        ''' <summary>
        ''' Read from ModelDocument.GetDispatcher once, during construction. The Dispatcher property
        ''' returns this captured value rather than asking again, and no code here assigns it later.
        ''' </summary>
        Private _Dispatcher As System.Windows.Threading.Dispatcher = ModelDocument.GetDispatcher

#Region "Document Creation"

        Public Overrides Function CreateMetadataEnvironment() As IDataEnvironment
            ' Passes this document to a GUIMetadataEnvironment, which replaces the environment the
            ' base document would otherwise create.
            Return New ModelDocument.GUIMetadataEnvironment(Me)
        End Function
        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            ' Building the root container also builds the root table, because the S015View
            ' document constructor calls New S015Table(document).
            Return New S015View(Me)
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

    Public Class S015View
        Inherits PO7DataClassLibrary.BaseTypes.PO.S015.S015View

#Region "Constructor"

        Public Sub New(ByVal document As S015Document)
            ' Creates the root table first and then chains to the table constructor, so one
            ' document yields both the view and its table.
            Me.New(New S015Table(document))
        End Sub

        Public Sub New(ByVal mt As S015Table)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As S015RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As S015Table.S015Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

#End Region

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

#Region "Row Factory"

        ''' <summary>
        ''' DirectCast throws InvalidCastException for any inner row that is not an S015Row;
        ''' S015Table.NewRow only produces that class.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New S015RowView(Me, DirectCast(innerRow, S015Table.S015Row))
        End Function

        ''' <summary>
        ''' Must match the class NewRow above returns, since both describe the rows this view hands
        ''' out.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(S015RowView)
            End Get
        End Property

        Public Class S015Table
            Inherits PO7DataClassLibrary.BaseTypes.PO.S015.S015View.S015Table

#Region "Constructor"

            ''' <summary>
            ''' Parameterless constructor kept for Clone; being protected, outside code must supply
            ''' a document.
            ''' </summary>
            Protected Sub New()
            End Sub


            Public Sub New(ByVal document As S015Document)
                MyBase.New(document)
            End Sub

#End Region

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Creating the instance here keeps the clone an S015Table before InitClone copies
                ' state into it.
                Return InitClone(New S015Table())
            End Function

            Protected Overrides Sub CreateChildTables()
                ' Six child tables are built, each given this table as its parent. The first is
                ' the S015ST01 table defined later in this file, the next two are reached through
                ' S015View, and the last three use base-type classes directly.
                Dim st01Child As New S015ST01View.S015ST01Table(Me)
                Dim userDataEnIdBerChild As New S015View.USERDATAENIDBERTable(Me)
                Dim userDatZuIdBerChild As New S015View.USERDATZUIDBERTable(Me)
                Dim adrsMaskChild As New PO7DataClassLibrary.BaseTypes.PO.S015.S015View.ADRSMASKTable(Me)
                Dim cas02RelapKeyChild As New PO7DataClassLibrary.BaseTypes.PO.S015.S015View.CAS02RELAPKEYTable(Me)
                Dim ngenqModeChild As New PO7DataClassLibrary.BaseTypes.PO.S015.S015View.NGENQMODETable(Me)
            End Sub

            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' The root table ignores both arguments and always returns a fresh view over
                ' itself, unlike the child table's CreateView further down.
                Return New S015View(Me)
            End Function

#Region "Row Factory"

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New S015Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(S015Row)
                End Get
            End Property

            Public Class S015Row
                Inherits PO7DataClassLibrary.BaseTypes.PO.S015.S015View.S015Table.S015Row

#Region "Constructor"

                Public Sub New(ByVal table As S015Table)
                    MyBase.New(table)
                End Sub

#End Region

            End Class

#End Region

        End Class

        Public Class S015RowView
            Inherits PO7DataClassLibrary.BaseTypes.PO.S015.S015View.S015RowView

            Public Sub New(ByVal container As S015View, ByVal innerRow As S015Table.S015Row)
                MyBase.New(container, innerRow)
            End Sub

        End Class

#End Region

    End Class

    Public Class S015ST01View
        Inherits PO7DataClassLibrary.BaseTypes.PO.S015.S015ST01View

#Region "Constructor"

        ''' <summary>
        ''' Whole-table view with no parent row, used by CreateView when parentRow is Nothing.
        ''' </summary>
        Public Sub New(ByVal mt As S015ST01Table)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' The parent may be a root S015 row or row view, or a row or row view of this same table;
        ''' all four overloads forward unchanged to the base constructor.
        ''' </summary>
        Public Sub New(ByVal parentRow As S015View.S015RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As S015View.S015Table.S015Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As S015ST01RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As S015ST01Table.S015ST01Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

#End Region

#Region "Row Factory"

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' The cast fails with InvalidCastException unless the inner row is an S015ST01Row,
            ' which is what S015ST01Table.NewRow creates.
            Return New S015ST01RowView(Me, DirectCast(innerRow, S015ST01Table.S015ST01Row))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(S015ST01RowView)
            End Get
        End Property

        Public Class S015ST01Table
            Inherits PO7DataClassLibrary.BaseTypes.PO.S015.S015ST01View.S015ST01Table

#Region "Constructor"

            Protected Sub New()
            End Sub


            ''' <summary>
            ''' Public constructor that ties this table to its root S015Table parent; the root
            ''' builds it in CreateChildTables.
            ''' </summary>
            Public Sub New(ByVal parentTable As S015View.S015Table)
                MyBase.New(parentTable)
            End Sub

#End Region

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Uses the protected constructor so the copy is an S015ST01Table.
                Return InitClone(New S015ST01Table())
            End Function

            Protected Overrides Sub CreateChildTables()
                ' Builds one child table, with this table as its parent.
                Dim relapKeyChild As New BaseTypes.PO.S015.S015ST01View.RELAPKEYTable(Me)
            End Sub

            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' A Nothing parent gives a view over the whole table. Otherwise the four type
                ' tests choose the matching constructor, and any other parent type goes to the
                ' base CreateView.
                If parentRow Is Nothing Then
                    Return New S015ST01View(Me)
                ElseIf TypeOf parentRow Is S015View.S015RowView Then
                    Return New S015ST01View(DirectCast(parentRow, S015View.S015RowView), parentRelation)
                ElseIf TypeOf parentRow Is S015View.S015Table.S015Row Then
                    Return New S015ST01View(DirectCast(parentRow, S015View.S015Table.S015Row), parentRelation)
                ElseIf TypeOf parentRow Is S015ST01View.S015ST01RowView Then
                    Return New S015ST01View(DirectCast(parentRow, S015ST01View.S015ST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is S015ST01View.S015ST01Table.S015ST01Row Then
                    Return New S015ST01View(DirectCast(parentRow, S015ST01View.S015ST01Table.S015ST01Row), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

#Region "Row Factory"

            Public Overrides Function NewRow() As ModelRowBase
                ' InitRow receives the new row before it is returned, so callers get a row already
                ' prepared by the base table.
                Return InitRow(New S015ST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(S015ST01Row)
                End Get
            End Property

            Public Class S015ST01Row
                Inherits PO7DataClassLibrary.BaseTypes.PO.S015.S015ST01View.S015ST01Table.S015ST01Row

#Region "Constructor"

                Public Sub New(ByVal table As S015ST01Table)
                    MyBase.New(table)
                End Sub

#End Region

            End Class

#End Region

        End Class

        Public Class S015ST01RowView
            Inherits PO7DataClassLibrary.BaseTypes.PO.S015.S015ST01View.S015ST01RowView

            Public Sub New(ByVal container As S015ST01View, ByVal innerRow As S015ST01Table.S015ST01Row)
                MyBase.New(container, innerRow)
            End Sub

        End Class

#End Region

    End Class

End Namespace
