' Sets up the EAMS model document and its top-level view, table, row and row view, each derived
' from BaseTypes.PI.EAMS. Asking the document for its main row container builds an EAMSView, and
' that view creates a fresh EAMSTable for the document. The table then creates its EAMSST01,
' EAMSST02 and two USERDAT child tables. The document also exposes, through IGUIDataEnvironment, a
' WPF Dispatcher that it obtains once at construction.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports PatConstants
Imports ObroFen.Utils
Imports System.Windows

Namespace PI.EAMS

<ObroFen.ComponentModel.ModelDocument("PI.EAMS")>
Public Class EAMSDocument
	Inherits BaseTypes.PI.EAMS.EAMSDocument
	Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment
    Private _Dispatcher As System.Windows.Threading.Dispatcher

    Public Sub New()
        MyBase.New()
        ' The dispatcher is read once here through GetDispatcher and stored. The Dispatcher
        ' property only returns this stored value, so it is not fetched again later.
        Me._Dispatcher = GetDispatcher()
    End Sub

    Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment

        ' Each call creates a new GUIMetadataEnvironment around this document; no instance is
        ' cached.
        Return New ObroFen.Data.Specialized.ModelDocument.GUIMetadataEnvironment(Me)
    End Function

    Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer

        ' Each call builds a new EAMSView and, through its document constructor, a new EAMSTable,
        ' so repeated calls do not share a table.
        Return New EAMSView(Me)
    End Function

    Public ReadOnly Property Dispatcher As System.Windows.Threading.Dispatcher Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
        Get
            Return Me._Dispatcher
        End Get
    End Property


    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property
End Class

Public Class EAMSView
    Inherits BaseTypes.PI.EAMS.EAMSView


    Public Sub New(document As EAMSDocument)
        ' Chains to the table constructor, supplying a new EAMSTable built for the given document.
        Me.New(New EAMSView.EAMSTable(document))
    End Sub
    Public Sub New(mt As EAMSTable)
        MyBase.New(mt)
    End Sub
    Public Sub New(parentRow As EAMSView.EAMSRowView, relation As Global.ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(parentRow As EAMSView.EAMSTable.EAMSRow, relation As Global.ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property
    Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New EAMSRowView(Me, CType(innerRow, EAMSTable.EAMSRow))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(EAMSRowView)
        End Get
    End Property

    Public Class EAMSTable
        Inherits BaseTypes.PI.EAMS.EAMSView.EAMSTable

        Protected Sub New()
            MyBase.New()
        End Sub


        Public Sub New(document As EAMSDocument)
            MyBase.New(document)
            End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New EAMSTable())
        End Function

        ''' <summary>
        ''' Creates four child tables, each with this table as parent. The two ST tables come from
        ''' the derived classes in this namespace, while the USERDAT tables are nested types of
        ''' EAMSView.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim eamsst01 As New EAMSST01View.EAMSST01Table(Me)
            Dim eamsst02 As New EAMSST02View.EAMSST02Table(Me)

            Dim userDat_zui As New EAMSView.USERDATZUIDBERTable(Me)
            Dim userDat_eni As New EAMSView.USERDATAENIDBERTable(Me)
        End Sub

        ''' <summary>
        ''' Ignores both arguments and always returns a view over the whole table. The parent-row
        ''' view constructors are therefore never reached through this method.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As Global.ObroFen.Data.ModelRowBase) As Global.ObroFen.Data.ModelView
            Return New EAMSView(Me)
        End Function

        ''' <summary>
        ''' Returns the result of InitRow for a new EAMSRow tied to this table.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New EAMSRow(Me))
        End Function
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(EAMSRow)
            End Get
        End Property

        Public Class EAMSRow
            Inherits BaseTypes.PI.EAMS.EAMSView.EAMSTable.EAMSRow
            Public Sub New(table As EAMSTable)
                MyBase.New(table)
            End Sub
        End Class
    End Class

    Public Class EAMSRowView
        Inherits BaseTypes.PI.EAMS.EAMSView.EAMSRowView


        ''' <summary>
        ''' Pairs an EAMSView container with one EAMSRow; EAMSView.NewRow creates these, and its
        ''' CType cast throws for any other row type.
        ''' </summary>
        Public Sub New(container As EAMSView, innerRow As EAMSTable.EAMSRow)
            MyBase.New(container, innerRow)
        End Sub


    End Class
End Class

End Namespace
