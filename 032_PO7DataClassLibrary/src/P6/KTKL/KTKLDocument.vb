' Defines the document type registered under the key "P6.KTKL", with its main view, table, row and
' row-view classes. The document builds its main row container as a KTKLView, and that view's
' constructor creates a new KTKLTable bound to the document. When the table sets up its child
' tables, it passes itself to each constructor as the parent. Rows come from the table as KTKLRow
' objects, and the view wraps each one in a KTKLRowView. The document holds a WPF Dispatcher taken
' once at construction, and both the document and the view report that they are GUI-compatible.
Imports ObroFen.Data.Specialized
Imports ObroFen.ComponentModel
Imports ObroFen.Data.Specialized.Interfaces
Imports System.Windows.Threading

Namespace P6.KTKL
<ModelDocumentAttribute("P6.KTKL")>
Public Class KTKLDocument
    Inherits BaseTypes.P6.KTKL.KTKLDocument
    Implements IGUIDataEnvironment
    Public Sub New()
        MyBase.New

    End Sub

    ''' <summary>
    ''' A new GUI metadata environment is built around this document on every call; nothing is
    ''' cached here.
    ''' </summary>
    Public Overrides Function CreateMetadataEnvironment() As Global.ObroFen.Data.Specialized.Interfaces.IDataEnvironment
        Return New ModelDocument.GUIMetadataEnvironment(Me)
    End Function

    Protected Overrides Function CreateMainRowContainer() As Data.ModelRowContainer
        Return New KTKLView(Me)
    End Function

    ''' <summary>
    ''' VB runs field initializers after the base constructor returns, so the dispatcher is fetched
    ''' once per document at that point and never refreshed.
    ''' </summary>
    Private _Dispatcher As Global.System.Windows.Threading.Dispatcher = GetDispatcher()

    Public ReadOnly Property Dispatcher As Global.System.Windows.Threading.Dispatcher Implements Global.ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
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

Public Class KTKLView
    Inherits BaseTypes.P6.KTKL.KTKLView


    ''' <summary>
    ''' Each view built from a document gets its own new table rather than a shared one.
    ''' </summary>
    Public Sub New(document As KTKLDocument)
        Me.New(New KTKLTable(document))
    End Sub

    Public Sub New(mt As KTKLView.KTKLTable)
        MyBase.New(mt)
    End Sub

    Public Sub New(parentRow As KTKLRowView, relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As KTKLTable.KTKLRow, relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub


    Public overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property

    Protected Overrides Function NewRow(innerRow As Data.ModelRowBase) As Data.ModelRowBase
        ' DirectCast throws InvalidCastException unless innerRow is a KTKLRow, so only this
        ' table's rows can be wrapped; keep this in step with RowType below.
        Return New KTKLRowView(Me, DirectCast(innerRow, KTKLTable.KTKLRow))
    End Function

    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(KTKLRowView)
        End Get
    End Property


    Public Class KTKLTable
        Inherits BaseTypes.P6.KTKL.KTKLView.KTKLTable


        Protected Sub New()
            MyBase.New()
        End Sub

        Public Sub New(document As KTKLDocument)
            MyBase.New(document)
        End Sub

        ''' <summary>
        ''' The empty instance comes from the protected parameterless constructor, the only one that
        ''' needs no document.
        ''' </summary>
        Public Overrides Function Clone() As Data.ModelTable
            Return InitClone(New KTKLView.KTKLTable)
        End Function

        ''' <summary>
        ''' The locals are never read again, so only the constructors' effects matter; each child
        ''' table receives this table as its parent.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim USERDATZUIDBER = New KTKLView.USERDATZUIDBERTable(Me)
            Dim USERDATAENIDBER = New KTKLView.USERDATAENIDBERTable(Me)

        End Sub

        ''' <summary>
        ''' Both arguments are ignored: whatever parent row or relation is given, the result is a
        ''' view over this whole table.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            Return New KTKLView(Me)
        End Function

        Public Overrides Function NewRow() As Data.ModelRowBase
            Return InitRow(New KTKLRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(KTKLRow)
            End Get
        End Property

        Public Class KTKLRow
            Inherits BaseTypes.P6.KTKL.KTKLView.KTKLTable.KTKLRow


            Public Sub New(table As KTKLTable)
                MyBase.New(table)
            End Sub

        End Class

    End Class

    Public Class KTKLRowView
        Inherits BaseTypes.P6.KTKL.KTKLView.KTKLRowView

        Public Sub New(container As KTKLView, innerRow As KTKLTable.KTKLRow)
            MyBase.New(container, innerRow)
        End Sub

    End Class
End Class
End Namespace
