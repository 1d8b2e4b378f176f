' Defines the ICON document and its typed view, table, row and row-view classes. On construction
' the document captures a dispatcher, and it supplies an ICONView as its main row container. That
' view creates a fresh ICONTable for the document, and the table produces ICONRow instances that
' the view wraps as ICONRowView. Unlike the sibling tables, ICONTable declares no child tables of
' its own.
Option Explicit On

Imports PO7DataClassLibrary.GS.ICON
Namespace GS.ICON
<ObroFen.ComponentModel.ModelDocumentAttribute("GS.ICON")> _
Public Class ICONDocument
    Inherits PO7DataClassLibrary.BaseTypes.GS.ICON.ICONDocument
    Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

    ' Konstruktor
    Public Sub New()
        MyBase.New()

        ' Set only after MyBase.New returns, so the Dispatcher property gives Nothing while the
        ' base constructor is still running.
        Me._Dispatcher = ObroFen.Data.Specialized.ModelDocument.GetDispatcher()
    End Sub

    Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
        Return New ObroFen.Data.Specialized.ModelDocument.GUIMetadataEnvironment(Me)
    End Function

    Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
        ' A new view is made on each call; its document constructor in turn builds a new
        ' ICONTable.
        Return New PO7DataClassLibrary.GS.ICON.ICONView(Me)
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
Public Class ICONView
    Inherits PO7DataClassLibrary.BaseTypes.GS.ICON.ICONView

#Region "Constructors auto-generated"
    Public Sub New(ByVal document As ICONDocument)
        ' Every view made from a document gets its own ICONTable, built here before the
        ' table-taking constructor runs.
        Me.New(New ICONTable(document))
    End Sub

    Public Sub New(ByVal mt As ICONTable)
        MyBase.New(mt)
    End Sub

    Public Sub New(ByVal parentRow As ICONRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As ICONView.ICONTable.ICONRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

    Protected Overloads Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        ' The inner row is cast with CType: Nothing passes, but a row that is not an ICONRow
        ' raises InvalidCastException.
        Return New ICONRowView(Me, CType(innerRow, ICONTable.ICONRow))
    End Function

    ''' <summary>
    ''' Must stay consistent with NewRow above, which always returns an ICONRowView.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(ICONRowView)
        End Get
    End Property
#End Region

#Region "ICONTable"
    ' Inner Table
    Public Class ICONTable
        Inherits PO7DataClassLibrary.BaseTypes.GS.ICON.ICONView.ICONTable

        Protected Sub New()
            MyBase.New()
        End Sub

#Region " Constructors auto generated "
        Public Sub New(ByVal document As ICONDocument)
            MyBase.New(document)
        End Sub

#End Region

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' Only Clone uses the protected parameterless constructor; the empty table is handed
            ' to InitClone and its result returned.
            Return Me.InitClone(New ICONTable)
        End Function

		Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            ' Both parameters are ignored, so a view requested under a parent row is still an
            ' unparented view over this table.
            Return New ICONView(Me)
        End Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return Me.InitRow(New ICONRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(ICONRow)
            End Get
        End Property

        Public Class ICONRow
            Inherits PO7DataClassLibrary.BaseTypes.GS.ICON.ICONView.ICONTable.ICONRow

            Public Sub New(ByVal table As ICONTable)
                MyBase.New(table)
            End Sub

        End Class    ' Class
    End Class



    Public Class ICONRowView
        Inherits PO7DataClassLibrary.BaseTypes.GS.ICON.ICONView.ICONRowView

        Public Sub New(ByVal container As ICONView, ByVal innerRow As ICONTable.ICONRow)
            MyBase.New(container, innerRow)
        End Sub

    End Class

#End Region ' ICONTable

End Class
End Namespace
