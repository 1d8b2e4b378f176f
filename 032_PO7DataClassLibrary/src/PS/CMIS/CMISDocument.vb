' Binds the PS.CMIS model document to GUI views, tables and rows. The document holds a dispatcher
' and a GUI metadata environment, and builds its main row container as a CMISView over a new
' CMISTable. The view wraps each raw CMISRow in a CMISRowView through NewRow.
' CMISTable.CreateChildTables builds the CMISST01 detail table, two more derived child tables and
' two child tables taken straight from the base-type library.
Imports System.Windows.Threading
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.ModelDocument
Imports ObroFen
Imports ObroFen.Data.Specialized.Interfaces

Namespace PS.CMIS

''' <summary>
''' Registered under the key "PS.CMIS". The class adds the GUI members to the base document.
''' </summary>
<ObroFen.ComponentModel.ModelDocumentAttribute("PS.CMIS")> _
Public Class CMISDocument
    Inherits PO7DataClassLibrary.BaseTypes.PS.CMIS.CMISDocument
    Implements IGUIDataEnvironment

#Region "Constructor"

    ''' <summary>
    ''' Captured once per instance while the constructor runs. ReadOnly keeps it fixed afterwards.
    ''' </summary>
    Private ReadOnly _Dispatcher As Dispatcher = ObroFen.Data.Specialized.ModelDocument.GetDispatcher()

    Public Sub New()
    End Sub

#End Region ' Constructor

    Public Overrides Function CreateMetadataEnvironment() As Global.ObroFen.Data.Specialized.Interfaces.IDataEnvironment
        Return New ObroFen.Data.Specialized.ModelDocument.GUIMetadataEnvironment(Me)
    End Function ' CreateMetadataEnvironment

#Region "GUI View"

    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
        ' A new CMISView per call, which also creates its own CMISTable.
        Return New CMISView(Me)
    End Function

    Public ReadOnly Property Dispatcher() As Dispatcher Implements Global.ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
        Get
            Return Me._Dispatcher
        End Get
    End Property

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            ' Always True, so the document counts as GUI-capable.
            Return True
        End Get
    End Property


#End Region ' GUI View

End Class


Public Class CMISView
    Inherits PO7DataClassLibrary.BaseTypes.PS.CMIS.CMISView

#Region "Constructor"
    Public Sub New(ByVal document As CMISDocument)
        ' Chains to the table overload with a new CMISTable for this document.
        MyClass.New(New CMISTable(document))
    End Sub

    Public Sub New(ByVal mt As CMISTable)
        MyBase.New(mt)
    End Sub

    Public Sub New(ByVal parentRow As CMISRowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As CMISTable.CMISRow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub


#End Region ' Constructor

#Region "GUI View"

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        ' The inner row must be a CMISRow, otherwise DirectCast throws InvalidCastException.
        Return New CMISRowView(Me, DirectCast(innerRow, CMISTable.CMISRow))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(CMISRowView)
        End Get
    End Property

#End Region 'GUI View

#Region "TableClass"

    Public Class CMISTable
        Inherits PO7DataClassLibrary.BaseTypes.PS.CMIS.CMISView.CMISTable

#Region "Constructor"

        ''' <summary>
        ''' Empty, unbound instance used only by Clone.
        ''' </summary>
        Protected Sub New()
        End Sub

        Public Sub New(ByVal document As CMISDocument)
            MyBase.new(document)
        End Sub
#End Region 'Constructor

#Region "Methods"

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' InitClone receives a table that is not tied to any document.
            Return MyBase.InitClone(New CMISTable())
        End Function

        ''' <summary>
        ''' Each child table is built with this table as parent. The last two come straight from the
        ''' base-type library.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim cmisst01Table As New CMISST01View.CMISST01Table(Me)
            Dim userdataenidberTable As New CMISView.USERDATAENIDBERTable(Me)
            Dim userdatzuidberTable As New CMISView.USERDATZUIDBERTable(Me)
            Dim contextTable As New PO7DataClassLibrary.BaseTypes.PS.CMIS.CMISView.CONTEXTTable(Me)
            Dim EXTERNALTYPEIDSELECTOR As New PO7DataClassLibrary.BaseTypes.PS.CMIS.CMISView.EXTERNALTYPEIDSELECTORTable(Me)
        End Sub

        ''' <summary>
        ''' Both arguments are ignored. The view always covers this whole table.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            Return New CMISView(Me)
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            ' The row is bound to this table and passed through InitRow.
            Return MyBase.InitRow(New CMISRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(CMISRow)
            End Get
        End Property
#End Region 'Methods

#Region "RowClass"
        Public Class CMISRow
            Inherits PO7DataClassLibrary.BaseTypes.PS.CMIS.CMISView.CMISTable.CMISRow
#Region "Constructor"
            Public Sub New(ByVal table As CMISTable)
                MyBase.new(table)
            End Sub
#End Region 'Constructor
        End Class
#End Region 'Rowclass

    End Class
#End Region 'TableClass

#Region "RowView"

    'wichtig: nicht von RowView ableiten
    Public Class CMISRowView
        Inherits PO7DataClassLibrary.BaseTypes.PS.CMIS.CMISView.CMISRowView

#Region "Constructor"

        ''' <summary>
        ''' Receives the view and the raw row that CMISView.NewRow pairs up.
        ''' </summary>
        Public Sub New(ByVal container As CMISView, ByVal innerRow As CMISView.CMISTable.CMISRow)
            MyBase.New(container, innerRow)
        End Sub

#End Region ' Constructor

#Region "Methods"


#End Region ' Methods

    End Class

#End Region ' RowView

End Class

End Namespace
