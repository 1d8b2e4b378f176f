' Defines the PO.S018 document with a root table and view, plus the S018ST01 child table and view,
' each with its own row and row view classes. When the document creates its main row container it
' builds an S018View, whose document constructor builds the root S018Table. That table constructs
' ten child tables, among them S018ST01, S018ST02 and S018ST03, and S018ST01 constructs one more.
' Tables make rows through NewRow, and each view wraps them in its row view class through its own
' NewRow. The document captures a dispatcher once at construction and exposes it through
' IGUIDataEnvironment.
#Region "Imports"

Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces
Imports ObroFen.PatConstants
Imports ObroFen.ComponentModel


#End Region

Namespace PO.S018

    ''' <summary>
    ''' Document class registered under the key PO.S018 through the ModelDocument attribute; it adds
    ''' a dispatcher and a GUI metadata environment to its base document.
    ''' </summary>
    <ModelDocument("PO.S018")> Public Class S018Document
    Inherits PO7DataClassLibrary.BaseTypes.PO.S018.S018Document
        Implements IGUIDataEnvironment

        ''' <summary>
        ''' Read from ModelDocument.GetDispatcher once, when the document is constructed. The
        ''' Dispatcher property returns this stored value, and no code here reassigns it.
        ''' </summary>
        Private _Dispatcher As System.Windows.Threading.Dispatcher = ModelDocument.GetDispatcher

#Region "Document Creation"

        Public Overrides Function CreateMetadataEnvironment() As IDataEnvironment
            ' Hands this document to a GUIMetadataEnvironment in place of the base document's
            ' environment.
            Return New ModelDocument.GUIMetadataEnvironment(Me)
        End Function
        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            ' Building this view also builds the root S018Table, through the view's document
            ' constructor.
            Return New S018View(Me)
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

    Public Class S018View
        Inherits PO7DataClassLibrary.BaseTypes.PO.S018.S018View

#Region "Constructor"

        Public Sub New(ByVal document As S018Document)
            ' Builds the root table first and chains to the table constructor, so the view and its
            ' table come from the same document.
            Me.New(New S018Table(document))
        End Sub

        Public Sub New(ByVal mt As S018Table)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As S018RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As S018Table.S018Row, ByVal relation As ModelRelation)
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
            ' DirectCast throws InvalidCastException unless the inner row is an S018Row, which is
            ' what S018Table.NewRow creates.
            Return New S018RowView(Me, DirectCast(innerRow, S018Table.S018Row))
        End Function

        ''' <summary>
        ''' Must match the class NewRow above returns.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(S018RowView)
            End Get
        End Property

        Public Class S018Table
            Inherits PO7DataClassLibrary.BaseTypes.PO.S018.S018View.S018Table

#Region "Constructor"

            ''' <summary>
            ''' Parameterless constructor kept for Clone; being protected, outside code must supply
            ''' a document.
            ''' </summary>
            Protected Sub New()
            End Sub


            Public Sub New(ByVal document As S018Document)
                MyBase.New(document)
            End Sub

#End Region

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Creating the instance here keeps the clone an S018Table before InitClone copies
                ' into it.
                Return InitClone(New S018Table())
            End Function

            Protected Overrides Sub CreateChildTables()
                ' Ten child tables are built, each with this table as parent. The three S018ST
                ' tables come first, the two user-data tables follow through S018View, and the
                ' last five use base-type classes directly.
                Dim st01Child As New S018ST01View.S018ST01Table(Me)
                Dim st02Child As New S018ST02View.S018ST02Table(Me)
                Dim st03Child As New S018ST03View.S018ST03Table(Me)
                Dim userDataEnIdBerChild As New S018View.USERDATAENIDBERTable(Me)
                Dim userDatZuIdBerChild As New S018View.USERDATZUIDBERTable(Me)
                Dim currencyIdChild As New PO7DataClassLibrary.BaseTypes.PO.S018.S018View.CURRENCYIDTable(Me)
                Dim insteadOfNullChild As New PO7DataClassLibrary.BaseTypes.PO.S018.S018View.INSTEADOFNULLTable(Me)
                Dim unitIdChild As New PO7DataClassLibrary.BaseTypes.PO.S018.S018View.UNITIDTable(Me)
                Dim varFieldContextChild As New PO7DataClassLibrary.BaseTypes.PO.S018.S018View.VARFIELDCONTEXTTable(Me)
                Dim vzdfIdChild As New PO7DataClassLibrary.BaseTypes.PO.S018.S018View.VZDFIDTable(Me)
            End Sub

            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' The root table ignores both arguments and always returns a fresh view over
                ' itself, whereas S018ST01Table.CreateView below chooses by parent row type.
                Return New S018View(Me)
            End Function

#Region "Row Factory"

            Public Overrides Function NewRow() As ModelRowBase
                ' InitRow receives the new row before it is returned to the caller.
                Return InitRow(New S018Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(S018Row)
                End Get
            End Property

            Public Class S018Row
                Inherits PO7DataClassLibrary.BaseTypes.PO.S018.S018View.S018Table.S018Row

#Region "Constructor"

                Public Sub New(ByVal table As S018Table)
                    MyBase.New(table)
                End Sub

#End Region

            End Class

#End Region

        End Class

        Public Class S018RowView
            Inherits PO7DataClassLibrary.BaseTypes.PO.S018.S018View.S018RowView

            Public Sub New(ByVal container As S018View, ByVal innerRow As S018Table.S018Row)
                MyBase.New(container, innerRow)
            End Sub

        End Class

#End Region

    End Class

    Public Class S018ST01View
        Inherits PO7DataClassLibrary.BaseTypes.PO.S018.S018ST01View

#Region "Constructor"

        ''' <summary>
        ''' View over the whole table with no parent row; CreateView uses it when parentRow is
        ''' Nothing.
        ''' </summary>
        Public Sub New(ByVal mt As S018ST01Table)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' The parent may be a root S018 row or row view, or a row or row view of this same table;
        ''' all four overloads forward unchanged to the base constructor.
        ''' </summary>
        Public Sub New(ByVal parentRow As S018View.S018RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As S018View.S018Table.S018Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As S018ST01RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As S018ST01Table.S018ST01Row, ByVal relation As ModelRelation)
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
            ' The cast fails with InvalidCastException unless the inner row is an S018ST01Row, the
            ' class S018ST01Table.NewRow creates.
            Return New S018ST01RowView(Me, DirectCast(innerRow, S018ST01Table.S018ST01Row))
        End Function

        ''' <summary>
        ''' Kept equal to the class NewRow returns.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(S018ST01RowView)
            End Get
        End Property

        Public Class S018ST01Table
            Inherits PO7DataClassLibrary.BaseTypes.PO.S018.S018ST01View.S018ST01Table

#Region "Constructor"

            ''' <summary>
            ''' Parameterless constructor used by Clone; outside code must pass the parent
            ''' S018Table.
            ''' </summary>
            Protected Sub New()
            End Sub


            ''' <summary>
            ''' Links this table to its root parent; the root table builds it in CreateChildTables.
            ''' </summary>
            Public Sub New(ByVal parentTable As S018View.S018Table)
                MyBase.New(parentTable)
            End Sub

#End Region

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Uses the protected constructor so the copy is an S018ST01Table.
                Return InitClone(New S018ST01Table())
            End Function

            Protected Overrides Sub CreateChildTables()
                ' Builds one child table, with this table as parent.
                Dim fegruidChild As New BaseTypes.PO.S018.S018ST01View.FEGRUIDTable(Me)
            End Sub

            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' A Nothing parent gives a view over the whole table. Otherwise the first matching
                ' type test picks the constructor, and a parent of any other type is passed to the
                ' base CreateView.
                If parentRow Is Nothing Then
                    Return New S018ST01View(Me)
                ElseIf TypeOf parentRow Is S018View.S018RowView Then
                    Return New S018ST01View(DirectCast(parentRow, S018View.S018RowView), parentRelation)
                ElseIf TypeOf parentRow Is S018View.S018Table.S018Row Then
                    Return New S018ST01View(DirectCast(parentRow, S018View.S018Table.S018Row), parentRelation)
                ElseIf TypeOf parentRow Is S018ST01View.S018ST01RowView Then
                    Return New S018ST01View(DirectCast(parentRow, S018ST01View.S018ST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is S018ST01View.S018ST01Table.S018ST01Row Then
                    Return New S018ST01View(DirectCast(parentRow, S018ST01View.S018ST01Table.S018ST01Row), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

#Region "Row Factory"

            Public Overrides Function NewRow() As ModelRowBase
                ' The row goes through InitRow before it is returned.
                Return InitRow(New S018ST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(S018ST01Row)
                End Get
            End Property

            Public Class S018ST01Row
                Inherits PO7DataClassLibrary.BaseTypes.PO.S018.S018ST01View.S018ST01Table.S018ST01Row

#Region "Constructor"

                Public Sub New(ByVal table As S018ST01Table)
                    MyBase.New(table)
                End Sub

#End Region

            End Class

#End Region

        End Class

        Public Class S018ST01RowView
            Inherits PO7DataClassLibrary.BaseTypes.PO.S018.S018ST01View.S018ST01RowView

            ''' <summary>
            ''' Ties a row view to its S018ST01View container and the S018ST01Row it wraps;
            ''' S018ST01View.NewRow calls this for each inner row.
            ''' </summary>
            Public Sub New(ByVal container As S018ST01View, ByVal innerRow As S018ST01Table.S018ST01Row)
                MyBase.New(container, innerRow)
            End Sub

        End Class

#End Region

    End Class


End Namespace
