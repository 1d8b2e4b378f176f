' Connects the P6.K018 model document to GUI-facing subclasses of its generated document, view,
' table, row and row view, and each of them reports GUI compatibility. The document creates a
' K018View as its main row container. That view builds a K018Table for the document, the table
' produces K018Row objects, and the view wraps each one in a K018RowView. A WPF Dispatcher is
' captured when the document is constructed and handed out through IGUIDataEnvironment.
Imports System.ComponentModel
Imports PatConstants
Imports System.Windows.Threading

Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces

Imports StringHlp

Namespace P6.K018
<ObroFen.ComponentModel.ModelDocumentAttribute("P6.K018")>
Public Class K018Document : Inherits PO7DataClassLibrary.BaseTypes.P6.K018.K018Document
                                 Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

    ''' <summary>
    ''' The dispatcher is taken once here and never replaced, so all callers of Dispatcher share the
    ''' instance obtained at construction.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        _Dispatcher = ObroFen.Data.Specialized.ModelDocument.GetDispatcher()
    End Sub

    Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
        Return New ObroFen.Data.Specialized.ModelDocument.GUIMetadataEnvironment(Me)
    End Function

    ''' <summary>
    ''' A new K018View is made on each call, and through its document constructor a new K018Table
    ''' tied to this document.
    ''' </summary>
    Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
        Return New K018View(Me)
    End Function

    Private _Dispatcher As Dispatcher
    Public ReadOnly Property Dispatcher As System.Windows.Threading.Dispatcher Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
        Get
            Return _Dispatcher
        End Get
    End Property


    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property
End Class

Public Class K018View : Inherits PO7DataClassLibrary.BaseTypes.P6.K018.K018View


    Public Sub New(ByVal document As K018Document)
        Me.New(New K018Table(document))
    End Sub

    Public Sub New(ByVal mt As K018Table)
        MyBase.New(mt)
    End Sub


    Public Sub New(ByVal parentRow As K018RowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As K018Table.K018Row, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property

#Region "K018RowView"

    ''' <summary>
    ''' DirectCast throws InvalidCastException unless the inner row is a K018Table.K018Row. RowType
    ''' below reports the K018RowView type produced here.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New K018RowView(Me, DirectCast(innerRow, K018Table.K018Row))
    End Function

    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(K018RowView)
        End Get
    End Property

#End Region

#Region ".GServiceClasses.K018Table"

    Public Class K018Table : Inherits PO7DataClassLibrary.BaseTypes.P6.K018.K018View.K018Table

        ''' <summary>
        ''' Clone depends on this parameterless constructor for the empty instance it passes to
        ''' InitClone.
        ''' </summary>
        Protected Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal document As K018Document)
            MyBase.New(document)
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New K018Table)
        End Function

#Region "Table Relations"

        ''' <summary>
        ''' Each child table is handed this table as its constructor argument, and any wiring to
        ''' this table happens inside those constructors.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim zuiTable As New K018View.USERDATZUIDBERTable(Me)
            Dim aenTable As New K018View.USERDATAENIDBERTable(Me)
        End Sub


#End Region


        ''' <summary>
        ''' Only this table determines the result, because the new view is built over it through the
        ''' K018View(K018Table) constructor.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            Return New K018View(Me)
        End Function

        ''' <summary>
        ''' InitRow processes the new row before it is returned, and the type created here matches
        ''' what RowType reports.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New K018Row(Me))
        End Function


        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(K018Row)
            End Get
        End Property


        Public Class K018Row : Inherits PO7DataClassLibrary.BaseTypes.P6.K018.K018View.K018Table.K018Row
            Public Sub New(ByVal table As K018Table)
                MyBase.New(table)
            End Sub

        End Class

    End Class

#End Region

#Region "UI Logic"

    Public Class K018RowView : Inherits PO7DataClassLibrary.BaseTypes.P6.K018.K018View.K018RowView

        Public Sub New(ByVal container As K018View, ByVal innerRow As K018Table.K018Row)
            MyBase.New(container, innerRow)
        End Sub

    End Class

#End Region
End Class

End Namespace
