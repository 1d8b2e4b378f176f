' Defines the FRMN document and the typed view, table, row and row-view classes it uses, plus a
' DOMAINSCHEMEBER child set of the same shape. The document hands out an FRMNView as its main row
' container, and that view builds its own FRMNTable from the document. When that table creates its
' children, it attaches a DOMAINSCHEMEBERTable and two user-data tables to itself. Views over the
' child table depend on the kind of parent row supplied, while views over the main table are
' always top-level. Each view overrides NewRow and RowType together so that the row views it
' produces match the type it reports.
Option Explicit On

Imports PO7DataClassLibrary.GS.FRMN
Namespace GS.FRMN
<ObroFen.ComponentModel.ModelDocumentAttribute("GS.FRMN")> _
Public Class FRMNDocument
    Inherits PO7DataClassLibrary.BaseTypes.GS.FRMN.FRMNDocument
    Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

    ' Konstruktor
    Public Sub New()
        ' The base constructor runs before the dispatcher is fetched, so anything that reads
        ' Dispatcher during MyBase.New sees Nothing.
        MyBase.New()

        ' Captured once and never reassigned, so the property keeps returning the dispatcher
        ' obtained when this document was constructed.
        Me._Dispatcher = ObroFen.Data.Specialized.ModelDocument.GetDispatcher()
    End Sub

    Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
        ' Each call builds a new metadata environment and gives it this document.
        Return New ObroFen.Data.Specialized.ModelDocument.GUIMetadataEnvironment(Me)
    End Function

    Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
        ' Passing Me selects the view's document constructor, which creates a new FRMNTable tied
        ' to this document.
        Return New PO7DataClassLibrary.GS.FRMN.FRMNView(Me)
    End Function

    Private _Dispatcher As System.Windows.Threading.Dispatcher
    Public ReadOnly Property Dispatcher() As System.Windows.Threading.Dispatcher Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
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
Public Class FRMNView
    Inherits PO7DataClassLibrary.BaseTypes.GS.FRMN.FRMNView

#Region "Constructors auto-generated"
    Public Sub New(ByVal document As FRMNDocument)
        ' Builds a fresh FRMNTable for the document, then continues through the table constructor
        ' below.
        Me.New(New FRMNTable(document))
    End Sub

    Public Sub New(ByVal mt As FRMNTable)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' The two parented constructors accept the parent as either a row view or the underlying row,
    ''' and both forward the relation unchanged.
    ''' </summary>
    Public Sub New(ByVal parentRow As FRMNRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As FRMNView.FRMNTable.FRMNRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

    Protected Overloads Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        ' CType lets Nothing through but throws InvalidCastException if the inner row is not an
        ' FRMNRow; RowType below must name the same wrapper type.
        Return New FRMNRowView(Me, CType(innerRow, FRMNTable.FRMNRow))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(FRMNRowView)
        End Get
    End Property
#End Region

#Region "FRMNTable"
    ' Inner Table
    Public Class FRMNTable
        Inherits PO7DataClassLibrary.BaseTypes.GS.FRMN.FRMNView.FRMNTable

        ''' <summary>
        ''' Clone is the only caller shown; keeping it protected makes outside code supply a
        ''' document.
        ''' </summary>
        Protected Sub New()
            MyBase.New()
        End Sub

#Region " Constructors auto generated "
        Public Sub New(ByVal document As FRMNDocument)
            MyBase.New(document)
        End Sub

#End Region

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return Me.InitClone(New FRMNTable)
        End Function

        ''' <summary>
        ''' Three child tables are attached. The DOMAINSCHEMEBER one is a sibling class outside
        ''' FRMNView, and its only public constructor takes an FRMNTable, which is why Me is passed
        ''' to all three.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            ' The Child-Tables are created automaticly. It suffices to create them once.
            ' The new-operator may look unused but is not.
            Dim selfTable4 As DOMAINSCHEMEBERView.DOMAINSCHEMEBERTable = New DOMAINSCHEMEBERView.DOMAINSCHEMEBERTable(Me)
            Dim selfTable As FRMNView.USERDATAENIDBERTable = New FRMNView.USERDATAENIDBERTable(Me)
            Dim selfTable2 As FRMNView.USERDATZUIDBERTable = New FRMNView.USERDATZUIDBERTable(Me)
        End Sub

		''' <summary>
		''' Parent relation and parent row are ignored, so the result is always a top-level view
		''' over this table.
		''' </summary>
		Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            Return New FRMNView(Me)
        End Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return Me.InitRow(New FRMNRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(FRMNRow)
            End Get
        End Property

        Public Class FRMNRow
            Inherits PO7DataClassLibrary.BaseTypes.GS.FRMN.FRMNView.FRMNTable.FRMNRow

            Public Sub New(ByVal table As FRMNTable)
                MyBase.New(table)
            End Sub

        End Class    ' Class
    End Class



    Public Class FRMNRowView
        Inherits PO7DataClassLibrary.BaseTypes.GS.FRMN.FRMNView.FRMNRowView

        Public Sub New(ByVal container As FRMNView, ByVal innerRow As FRMNTable.FRMNRow)
            MyBase.New(container, innerRow)
        End Sub

    End Class

#End Region ' FRMNTable

End Class
''' <summary>
''' A typed view over the child table. Its four parented constructors cover a parent given as an
''' FRMN row view, an FRMN row, or a row view or row of its own table, which matches the branches of
''' DOMAINSCHEMEBERTable.CreateView.
''' </summary>
Public Class DOMAINSCHEMEBERView
    Inherits PO7DataClassLibrary.BaseTypes.GS.FRMN.DOMAINSCHEMEBERView

#Region "Constructors auto-generated"
    Public Sub New(ByVal mt As DOMAINSCHEMEBERTable)
        MyBase.New(mt)
    End Sub

    Public Sub New(ByVal parentRow As FRMNView.FRMNRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As FRMNView.FRMNTable.FRMNRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As DOMAINSCHEMEBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As DOMAINSCHEMEBERTable.DOMAINSCHEMEBERRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

    Protected Overloads Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        ' The inner row must be a DOMAINSCHEMEBERRow or Nothing; any other type makes CType throw.
        Return New DOMAINSCHEMEBERRowView(Me, CType(innerRow, DOMAINSCHEMEBERTable.DOMAINSCHEMEBERRow))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(DOMAINSCHEMEBERRowView)
        End Get
    End Property
#End Region

#Region "DOMAINSCHEMEBERTable"
    ' Inner Table
    Public Class DOMAINSCHEMEBERTable
        Inherits PO7DataClassLibrary.BaseTypes.GS.FRMN.DOMAINSCHEMEBERView.DOMAINSCHEMEBERTable

        Protected Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Requires the parent FRMNTable; FRMNTable.CreateChildTables calls this with itself.
        ''' </summary>
        Public Sub New(ByVal parentTable As FRMNView.FRMNTable)
            MyBase.New(parentTable)
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' Uses the protected parameterless constructor, so the clone starts without a parent
            ' table before InitClone processes it.
            Return Me.InitClone(New DOMAINSCHEMEBERTable)
        End Function

		Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            ' Nothing is tested first because TypeOf Nothing Is any type is False; a null parent
            ' would otherwise fall through to the base. Here it gives an unparented view over this
            ' table.
            If parentRow Is Nothing Then
                Return New DOMAINSCHEMEBERView(Me)
            ElseIf TypeOf parentRow Is FRMNView.FRMNRowView Then
                Return New DOMAINSCHEMEBERView(CType(parentRow, FRMNView.FRMNRowView), parentRelation)
            ElseIf TypeOf parentRow Is FRMNView.FRMNTable.FRMNRow Then
                Return New DOMAINSCHEMEBERView(CType(parentRow, FRMNView.FRMNTable.FRMNRow), parentRelation)
            ElseIf TypeOf parentRow Is DOMAINSCHEMEBERView.DOMAINSCHEMEBERRowView Then
                Return New DOMAINSCHEMEBERView(CType(parentRow, DOMAINSCHEMEBERView.DOMAINSCHEMEBERRowView), parentRelation)
            ElseIf TypeOf parentRow Is DOMAINSCHEMEBERView.DOMAINSCHEMEBERTable.DOMAINSCHEMEBERRow Then
                Return New DOMAINSCHEMEBERView(CType(parentRow, DOMAINSCHEMEBERView.DOMAINSCHEMEBERTable.DOMAINSCHEMEBERRow), parentRelation)
            Else
                ' Any parent of a type not listed above is left to the base implementation.
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return Me.InitRow(New DOMAINSCHEMEBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(DOMAINSCHEMEBERRow)
            End Get
        End Property

        Public Class DOMAINSCHEMEBERRow
            Inherits PO7DataClassLibrary.BaseTypes.GS.FRMN.DOMAINSCHEMEBERView.DOMAINSCHEMEBERTable.DOMAINSCHEMEBERRow

            Public Sub New(ByVal table As DOMAINSCHEMEBERTable)
                MyBase.New(table)
            End Sub

        End Class    ' Class
    End Class



    Public Class DOMAINSCHEMEBERRowView
        Inherits PO7DataClassLibrary.BaseTypes.GS.FRMN.DOMAINSCHEMEBERView.DOMAINSCHEMEBERRowView

        Public Sub New(ByVal container As DOMAINSCHEMEBERView, ByVal innerRow As DOMAINSCHEMEBERTable.DOMAINSCHEMEBERRow)
            MyBase.New(container, innerRow)
        End Sub

    End Class

#End Region ' DOMAINSCHEMEBERTable

End Class

End Namespace
