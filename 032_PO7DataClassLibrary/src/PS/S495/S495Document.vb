' Binds the PS.S495 model document to GUI views, tables and rows. The document holds a dispatcher
' and a GUI metadata environment, and builds its main row container as an S495View over a new
' S495Table. The view wraps each raw S495Row in an S495RowView through NewRow. Unlike the other
' documents here, S495Table has no detail table; it builds only two child tables.
Imports System.Windows.Threading
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.ModelDocument
Imports ObroFen
Imports ObroFen.Data.Specialized.Interfaces

Namespace PS.S495


''' <summary>
''' Registered under the key "PS.S495". The class adds the GUI members to the base document.
''' </summary>
<ObroFen.ComponentModel.ModelDocumentAttribute("PS.S495")> _
Public Class S495Document
    Inherits PO7DataClassLibrary.BaseTypes.PS.S495.S495Document
    Implements IGUIDataEnvironment

#Region "Constructor"

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Although it is declared after the constructor, this initializer still runs inside the
    ''' constructor before its body, so every instance captures its dispatcher at construction.
    ''' </summary>
    Private ReadOnly _Dispatcher As Dispatcher = ObroFen.Data.Specialized.ModelDocument.GetDispatcher()

#End Region ' Constructor

    Public Overrides Function CreateMetadataEnvironment() As Global.ObroFen.Data.Specialized.Interfaces.IDataEnvironment
        Return New ObroFen.Data.Specialized.ModelDocument.GUIMetadataEnvironment(Me)
    End Function ' CreateMetadataEnvironment

#Region "GUI View"

    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
        ' A new S495View per call, which creates its own S495Table.
        Return New S495View(Me)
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


Public Class S495View
    Inherits PO7DataClassLibrary.BaseTypes.PS.S495.S495View

#Region "Constructor"
    Public Sub New(ByVal document As S495Document)
        ' Chains to the table overload with a new S495Table for this document.
        MyClass.New(New S495Table(document))
    End Sub

    Public Sub New(ByVal mt As S495Table)
        MyBase.New(mt)
    End Sub

    Public Sub New(ByVal parentRow As S495RowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As S495Table.S495Row, ByVal relation As ModelRelation)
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
        ' An inner row of any type other than S495Row throws InvalidCastException.
        Return New S495RowView(Me, DirectCast(innerRow, S495Table.S495Row))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(S495RowView)
        End Get
    End Property

#End Region 'GUI View

#Region "TableClass"

    Public Class S495Table
        Inherits PO7DataClassLibrary.BaseTypes.PS.S495.S495View.S495Table

#Region "Constructor"

        ''' <summary>
        ''' Empty, unbound instance for Clone only.
        ''' </summary>
        Protected Sub New()
        End Sub

        Public Sub New(ByVal document As S495Document)
            MyBase.new(document)
        End Sub
#End Region 'Constructor

#Region "Methods"

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' InitClone receives a table that is not tied to any document.
            Return MyBase.InitClone(New S495Table())
        End Function

        ''' <summary>
        ''' Only these two child tables are created, both with this table as parent.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim userdataenidberTable As New S495View.USERDATAENIDBERTable(Me)
            Dim userdatzuidberTable As New S495View.USERDATZUIDBERTable(Me)
        End Sub

        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            ' Ignores both arguments and always returns a view over this whole table.
            Return New S495View(Me)
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            ' Bound to this table and passed through InitRow before it is returned.
            Return MyBase.InitRow(New S495Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(S495Row)
            End Get
        End Property
#End Region 'Methods

#Region "RowClass"
        Public Class S495Row
            Inherits PO7DataClassLibrary.BaseTypes.PS.S495.S495View.S495Table.S495Row
#Region "Constructor"
            Public Sub New(ByVal table As S495Table)
                MyBase.new(table)
            End Sub
#End Region 'Constructor

        End Class
#End Region 'Rowclass

    End Class
#End Region 'TableClass

#Region "RowView"

    'wichtig: nicht von RowView ableiten
    Public Class S495RowView
        Inherits PO7DataClassLibrary.BaseTypes.PS.S495.S495View.S495RowView

#Region "Constructor"

        ''' <summary>
        ''' Receives the view and the raw row that S495View.NewRow pairs up.
        ''' </summary>
        Public Sub New(ByVal container As S495View, ByVal innerRow As S495View.S495Table.S495Row)
            MyBase.New(container, innerRow)
        End Sub

#End Region ' Constructor

#Region "Methods"


#End Region ' Methods

    End Class

#End Region ' RowView

End Class

End Namespace
