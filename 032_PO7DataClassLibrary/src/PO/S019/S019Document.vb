' Binds the PO.S019 model document to a GUI-ready set of views, tables and rows. The document
' holds a dispatcher and a metadata environment, and builds its main row container as an S019View
' over a new S019Table. Each view wraps the raw rows of its table in row-view objects through
' NewRow, while each table creates its own rows, clones and views. S019Table.CreateChildTables
' builds the S019ST01 detail table and two more child tables with S019Table as parent.
' S019ST01Table.CreateView picks a view constructor from the runtime type of the parent row it
' receives.
Imports System.Windows.Threading

Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.ModelDocument
Imports ObroFen
Imports ObroFen.Data.Specialized.Interfaces

Namespace PO.S019

''' <summary>
''' The attribute registers this class under the key "PO.S019". The class adds the GUI members
''' (dispatcher, GUI metadata environment, GUI views) on top of the base document.
''' </summary>
<ObroFen.ComponentModel.ModelDocumentAttribute("PO.S019")> _
Public Class S019Document
    Inherits PO7DataClassLibrary.BaseTypes.PO.S019.S019Document
    Implements IGUIDataEnvironment

#Region "Constructor"

    ''' <summary>
    ''' Field initializers run inside every constructor before its body, so each document instance
    ''' keeps the dispatcher that GetDispatcher returned while it was being built. ReadOnly means it
    ''' cannot be replaced later.
    ''' </summary>
    Private ReadOnly _Dispatcher As Dispatcher = ObroFen.Data.Specialized.ModelDocument.GetDispatcher()

    Public Sub New()
    End Sub

#End Region ' Constructor

    ''' <summary>
    ''' Passes the document itself to the GUI metadata environment, so that environment works
    ''' against this document and not against a separate copy.
    ''' </summary>
    Public Overrides Function CreateMetadataEnvironment() As Global.ObroFen.Data.Specialized.Interfaces.IDataEnvironment
        Return New ObroFen.Data.Specialized.ModelDocument.GUIMetadataEnvironment(Me)
    End Function ' CreateMetadataEnvironment

#Region "GUI View"

    ''' <summary>
    ''' Every main row container built here is a new S019View. Through the document constructor of
    ''' S019View it also gets its own new S019Table.
    ''' </summary>
    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
        Return New S019View(Me)
    End Function

    ''' <summary>
    ''' Returns the dispatcher captured at construction. It does not fetch it again on each call.
    ''' </summary>
    Public ReadOnly Property Dispatcher() As Dispatcher Implements Global.ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
        Get
            Return Me._Dispatcher
        End Get
    End Property

    ''' <summary>
    ''' Always True, so callers that test for GUI support accept this document.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property
#End Region ' GUI View

End Class


''' <summary>
''' View over S019Table. It hands out S019RowView wrappers instead of raw S019Row objects.
''' </summary>
Public Class S019View
    Inherits PO7DataClassLibrary.BaseTypes.PO.S019.S019View

#Region "Constructor"
    ''' <summary>
    ''' MyClass.New chains to the table overload below. A view made from a document therefore always
    ''' sits on a table it created itself.
    ''' </summary>
    Public Sub New(ByVal document As S019Document)
        MyClass.New(New S019Table(document))
    End Sub

    Public Sub New(ByVal mt As S019Table)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' Builds a view tied to a parent row view and a relation. This overload and the next one
    ''' differ only in whether the parent is the wrapper or the raw row.
    ''' </summary>
    Public Sub New(ByVal parentRow As S019RowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As S019Table.S019Row, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
#End Region ' Constructor

#Region "GUI View"

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' DirectCast needs the inner row to be an S019Row; any other row type throws
    ''' InvalidCastException. Each row the view exposes therefore pairs this view with one table
    ''' row.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New S019RowView(Me, DirectCast(innerRow, S019Table.S019Row))
    End Function

    ''' <summary>
    ''' Must name the same type that NewRow creates, S019RowView.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(S019RowView)
        End Get
    End Property

#End Region 'GUI View

#Region "TableClass"

    Public Class S019Table
        Inherits PO7DataClassLibrary.BaseTypes.PO.S019.S019View.S019Table

#Region "Constructor"

        ''' <summary>
        ''' Used only by Clone, which needs an empty instance that is not bound to any document.
        ''' </summary>
        Protected Sub New()
        End Sub

        Public Sub New(ByVal document As S019Document)
            MyBase.new(document)
        End Sub
#End Region 'Constructor

#Region "Methods"

        ''' <summary>
        ''' InitClone receives a new, unbound table, so the clone never runs the document
        ''' constructor.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New S019Table())
        End Function

        ''' <summary>
        ''' Each child table gets this table as its constructor argument. To add or remove a child
        ''' table of the document, change this list.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim s019st01Table As New S019ST01View.S019ST01Table(Me)
            Dim userdatzuidberTable As New S019View.USERDATZUIDBERTable(Me)
            Dim userdataenidberTable As New S019View.USERDATAENIDBERTable(Me)
        End Sub

        ''' <summary>
        ''' Ignores both arguments: whatever the relation or parent row, the result is a view over
        ''' this whole table.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            Return New S019View(Me)
        End Function

        ''' <summary>
        ''' The row is built against this table and then handed to InitRow before it is returned.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return MyBase.InitRow(New S019Row(Me))
        End Function

        ''' <summary>
        ''' Must match the row class that NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(S019Row)
            End Get
        End Property


#End Region 'Methods

#Region "RowClass"
        Public Class S019Row
            Inherits PO7DataClassLibrary.BaseTypes.PO.S019.S019View.S019Table.S019Row
#Region "Constructor"

            Public Sub New(ByVal table As S019Table)
                MyBase.new(table)
            End Sub

#End Region 'Constructor

        End Class
#End Region 'Rowclass

    End Class
#End Region 'TableClass

#Region "RowView"

    'wichtig: nicht von RowView ableiten
    Public Class S019RowView
        Inherits PO7DataClassLibrary.BaseTypes.PO.S019.S019View.S019RowView

#Region "Constructor"

        ''' <summary>
        ''' The container and the inner row must be the view and table row that S019View.NewRow
        ''' pairs up.
        ''' </summary>
        Public Sub New(ByVal container As S019View, ByVal innerRow As S019View.S019Table.S019Row)
            MyBase.New(container, innerRow)
        End Sub

#End Region ' Constructor

#Region "Methods"


#End Region ' Methods

    End Class

#End Region ' RowView

End Class

''' <summary>
''' View over the S019ST01 detail table. It can be opened on the whole table or under a parent row
''' and a relation.
''' </summary>
Public Class S019ST01View
    Inherits PO7DataClassLibrary.BaseTypes.PO.S019.S019ST01View

#Region "Constructor"

    ''' <summary>
    ''' Create a new DataView on the specified table.
    ''' </summary>
    ''' <param name="mt"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal mt As S019ST01Table)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' Create a new DataView on the table related to the specified parentRow.
    ''' </summary>
    ''' <param name="parentRow"></param>
    ''' <param name="relation"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal parentRow As S019View.S019RowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Create a new DataView on the table related to the specified parentRow.
    ''' </summary>
    ''' <param name="parentRow"></param>
    ''' <param name="relation"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal parentRow As S019View.S019Table.S019Row, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Create a new DataView on the table related to the specified parentRow.
    ''' </summary>
    ''' <param name="parentRow"></param>
    ''' <param name="relation"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal parentRow As S019ST01RowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Accepts a raw S019ST01Row as parent, so a relation can also lead from one S019ST01 row to
    ''' rows of the same table.
    ''' </summary>
    Public Sub New(ByVal parentRow As S019ST01View.S019ST01Table.S019ST01Row, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

#End Region ' Constructor

#Region "GUI View"

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Like S019View.NewRow: an inner row of any type other than S019ST01Row throws
    ''' InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New S019ST01RowView(Me, DirectCast(innerRow, S019ST01Table.S019ST01Row))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(S019ST01RowView)
        End Get
    End Property

#End Region 'GUI View

#Region "TableClass"

    Public Class S019ST01Table
        Inherits PO7DataClassLibrary.BaseTypes.PO.S019.S019ST01View.S019ST01Table
#Region "Constructor"

        ''' <summary>
        ''' Empty instance for Clone only.
        ''' </summary>
        Protected Sub New()
        End Sub

        ''' <summary>
        ''' The parent is the main S019Table, which builds this table in its CreateChildTables.
        ''' </summary>
        Public Sub New(ByVal parentTable As S019View.S019Table)
            MyBase.new(parentTable)
        End Sub
#End Region 'Constructor

#Region "Methods"

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New S019ST01Table())
        End Function

        ''' <summary>
        ''' With no parent row the view covers the whole table. Otherwise the runtime type picks the
        ''' constructor. For example, an S019RowView taken from the main view leads to the overload
        ''' that takes an S019View.S019RowView and the given relation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New S019ST01View(Me)
            End If

            If TypeOf parentRow Is S019View.S019RowView Then
                Return New S019ST01View(CType(parentRow, S019View.S019RowView), parentRelation)
            End If
            If TypeOf parentRow Is S019View.S019Table.S019Row Then
                Return New S019ST01View(CType(parentRow, S019View.S019Table.S019Row), parentRelation)
            End If

            ' These two checks handle parents from this same table, the relation from an S019ST01
            ' row to S019ST01 rows.
            If TypeOf parentRow Is S019ST01RowView Then
                Return New S019ST01View(CType(parentRow, S019ST01RowView), parentRelation)
            End If
            If TypeOf parentRow Is S019ST01Table.S019ST01Row Then
                Return New S019ST01View(CType(parentRow, S019ST01Table.S019ST01Row), parentRelation)
            End If

            ' Any parent type not matched above goes to the base implementation unchanged.
            Return MyBase.CreateView(parentRelation, parentRow)

        End Function

        Public Overrides Function NewRow() As ModelRowBase
            ' Built against this table, then passed through InitRow.
            Return MyBase.InitRow(New S019ST01Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(S019ST01Row)
            End Get
        End Property
#End Region 'Methods

#Region "RowClass"
        Public Class S019ST01Row
            Inherits PO7DataClassLibrary.BaseTypes.PO.S019.S019ST01View.S019ST01Table.S019ST01Row
#Region "Constructor"
            Public Sub New(ByVal table As S019ST01Table)
                MyBase.new(table)
            End Sub
#End Region 'Constructor

        End Class
#End Region 'Rowclass
    End Class
#End Region 'TableClass

#Region "RowView"

    Public Class S019ST01RowView
        Inherits PO7DataClassLibrary.BaseTypes.PO.S019.S019ST01View.S019ST01RowView

#Region "Constructor"

        Public Sub New(ByVal container As S019ST01View, ByVal innerRow As S019ST01View.S019ST01Table.S019ST01Row)
            MyBase.New(container, innerRow)
        End Sub

#End Region ' Constructor

    End Class

#End Region ' RowView

End Class

End Namespace
