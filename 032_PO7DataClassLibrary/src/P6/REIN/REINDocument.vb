' Defines the document type registered under the key "P6.REIN", with its main view, table, row and
' row-view classes. The document's main row container is a REINView, whose constructor creates a
' new REINTable for that document. During child-table setup that table passes itself to each child
' table's constructor as the parent. Rows made by the table are REINRow objects, and the view
' wraps each in a REINRowView. A WPF Dispatcher is stored once per document, and both document and
' view answer True for GUI compatibility.
Imports ObroFen.Data.Specialized
Imports ObroFen.ComponentModel
Imports ObroFen.Data.Specialized.Interfaces
Imports System.Windows.Threading

Namespace P6.REIN
<ModelDocumentAttribute("P6.REIN")>
Public Class REINDocument
    Inherits BaseTypes.P6.REIN.REINDocument
    Implements IGUIDataEnvironment
    Public Sub New()
        MyBase.New

    End Sub

    ''' <summary>
    ''' Each call produces a fresh GUI metadata environment around this document.
    ''' </summary>
    Public Overrides Function CreateMetadataEnvironment() As Global.ObroFen.Data.Specialized.Interfaces.IDataEnvironment
        Return New ModelDocument.GUIMetadataEnvironment(Me)
    End Function

    Protected Overrides Function CreateMainRowContainer() As Data.ModelRowContainer
        Return New REINView(Me)
    End Function

    ''' <summary>
    ''' Set after the base constructor finishes, because VB runs field initializers then; the
    ''' Dispatcher property only returns this stored value.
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

Public Class REINView
    Inherits BaseTypes.P6.REIN.REINView


    ''' <summary>
    ''' Creating a view from a document always allocates a separate REINTable for it.
    ''' </summary>
    Public Sub New(document As REINDocument)
        Me.New(New REINTable(document))
    End Sub

    Public Sub New(mt As REINView.REINTable)
        MyBase.New(mt)
    End Sub

    Public Sub New(parentRow As REINRowView, relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As REINTable.REINRow, relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub


    Public overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property

    Protected Overrides Function NewRow(innerRow As Data.ModelRowBase) As Data.ModelRowBase
        ' innerRow must be a REINRow, or DirectCast raises InvalidCastException; RowType below
        ' must name the same wrapper type produced here.
        Return New REINRowView(Me, DirectCast(innerRow, REINTable.REINRow))
    End Function

    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(REINRowView)
        End Get
    End Property


    Public Class REINTable
        Inherits BaseTypes.P6.REIN.REINView.REINTable


        Protected Sub New()
            MyBase.New()
        End Sub

        Public Sub New(document As REINDocument)
            MyBase.New(document)
        End Sub

        ''' <summary>
        ''' The protected parameterless constructor supplies the blank instance, since the public
        ''' one requires a document.
        ''' </summary>
        Public Overrides Function Clone() As Data.ModelTable
            Return InitClone(New REINView.REINTable)
        End Function

        Protected Overrides Sub CreateChildTables()
            ' Both child tables are constructed with this table as parent, and the locals are
            ' discarded afterwards.
            Dim USERDATAENIDBER = New REINView.USERDATAENIDBERTable(Me)
            Dim USERDATZUIDBER = New REINView.USERDATZUIDBERTable(Me)

        End Sub

        ''' <summary>
        ''' parentRelation and parentRow are not consulted; the returned view always covers this
        ''' entire table.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            Return New REINView(Me)
        End Function

        Public Overrides Function NewRow() As Data.ModelRowBase
            Return InitRow(New REINRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(REINRow)
            End Get
        End Property

        Public Class REINRow
            Inherits BaseTypes.P6.REIN.REINView.REINTable.REINRow


            Public Sub New(table As REINTable)
                MyBase.New(table)
            End Sub

        End Class

    End Class

    Public Class REINRowView
        Inherits BaseTypes.P6.REIN.REINView.REINRowView

        Public Sub New(container As REINView, innerRow As REINTable.REINRow)
            MyBase.New(container, innerRow)
        End Sub

    End Class
End Class
End Namespace
