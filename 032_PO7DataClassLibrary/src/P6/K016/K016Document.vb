' Plugs the P6.K016 model document into the GUI layer by subclassing each generated base type and
' having each one report that it is GUI compatible. The document's main row container is a
' K016View. Its document constructor creates a K016Table for that document, the table creates
' K016Row instances, and the view wraps each of those in a K016RowView. The document also takes a
' WPF Dispatcher when it is constructed and exposes it through IGUIDataEnvironment. The row view
' adds a fixed integer list for binding.
Imports System.ComponentModel
Imports PatConstants
Imports System.Windows.Threading

Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces

Imports StringHlp

Namespace P6.K016
<ObroFen.ComponentModel.ModelDocumentAttribute("P6.K016")>
Public Class K016Document : Inherits PO7DataClassLibrary.BaseTypes.P6.K016.K016Document
                                 Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

    ''' <summary>
    ''' The dispatcher is fetched once, after the base constructor has run, and the field is never
    ''' reassigned, so Dispatcher always returns the instance obtained here.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        _Dispatcher = ObroFen.Data.Specialized.ModelDocument.GetDispatcher()
    End Sub

    Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
        Return New ObroFen.Data.Specialized.ModelDocument.GUIMetadataEnvironment(Me)
    End Function

    ''' <summary>
    ''' Each call builds a fresh view, and that view's document constructor builds a fresh K016Table
    ''' bound to this document.
    ''' </summary>
    Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
        Return New K016View(Me)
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

Public Class K016View : Inherits PO7DataClassLibrary.BaseTypes.P6.K016.K016View


    Public Sub New(ByVal document As K016Document)
        Me.New(New K016Table(document))
    End Sub

    Public Sub New(ByVal mt As K016Table)
        MyBase.New(mt)
    End Sub


    Public Sub New(ByVal parentRow As K016RowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As K016Table.K016Row, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property

#Region "K016RowView"

    ''' <summary>
    ''' The cast requires every inner row to be a K016Table.K016Row, and any other row type throws
    ''' InvalidCastException. RowType below must keep naming the wrapper type created here.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New K016RowView(Me, DirectCast(innerRow, K016Table.K016Row))
    End Function

    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(K016RowView)
        End Get
    End Property

#End Region

#Region ".GServiceClasses.K016Table"

    Public Class K016Table : Inherits PO7DataClassLibrary.BaseTypes.P6.K016.K016View.K016Table

        ''' <summary>
        ''' Clone uses this parameterless constructor to get an empty instance that InitClone then
        ''' fills, so it must stay available to this class.
        ''' </summary>
        Protected Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal document As K016Document)
            MyBase.New(document)
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New K016Table)
        End Function

#Region "Table Relations"

        ''' <summary>
        ''' Both child tables get this table as their constructor argument, so any link between them
        ''' and this table is set up inside those constructors.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim zuiTable As New K016View.USERDATZUIDBERTable(Me)
            Dim aenTable As New K016View.USERDATAENIDBERTable(Me)
        End Sub


#End Region

        ''' <summary>
        ''' The result depends only on this table: the view is built over this same instance through
        ''' the K016View(K016Table) constructor.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            Return New K016View(Me)
        End Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New K016Row(Me))
        End Function


        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(K016Row)
            End Get
        End Property


        Public Class K016Row : Inherits PO7DataClassLibrary.BaseTypes.P6.K016.K016View.K016Table.K016Row
            Public Sub New(ByVal table As K016Table)
                MyBase.New(table)
            End Sub
        End Class

    End Class

#End Region

#Region "UI Logic"

    Public Class K016RowView : Inherits PO7DataClassLibrary.BaseTypes.P6.K016.K016View.K016RowView


        Public Sub New(ByVal container As K016View, ByVal innerRow As K016Table.K016Row)
            MyBase.New(container, innerRow)
        End Sub

        ''' <summary>
        ''' The initializer runs once per row view, so each row view owns its own array holding 0
        ''' through 4. The getter returns that same array every time, so changing an element changes
        ''' it for every later reader of this row view.
        ''' </summary>
        Private Property _k016_CountDecList As Integer() = New Integer() {0, 1, 2, 3, 4}
        Public ReadOnly Property K016_CountDecList As Integer()
            Get
                Return _k016_CountDecList
            End Get
        End Property

      End Class

#End Region
End Class

End Namespace
