' Hooks the P6.K021 model document into the GUI layer by subclassing its generated document, view,
' table, row and row view, and each of them reports GUI compatibility. The document builds a
' K021View as its main container. That view creates a K021Table for the document, the table
' creates K021Row instances, and the view wraps each one in a K021RowView. The table sets up
' thirteen child tables whenever CreateChildTables runs. The document keeps a WPF Dispatcher,
' captured at construction, for IGUIDataEnvironment.
Imports System.ComponentModel
Imports PatConstants
Imports System.Windows.Threading

Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces

Imports StringHlp

Namespace P6.K021
<ObroFen.ComponentModel.ModelDocumentAttribute("P6.K021")>
Public Class K021Document : Inherits PO7DataClassLibrary.BaseTypes.P6.K021.K021Document
                                 Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

    ''' <summary>
    ''' The dispatcher is obtained once, after the base constructor, and is never reassigned, so
    ''' Dispatcher always returns this instance.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        _Dispatcher = ObroFen.Data.Specialized.ModelDocument.GetDispatcher()
    End Sub

    Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
        Return New ObroFen.Data.Specialized.ModelDocument.GUIMetadataEnvironment(Me)
    End Function

    ''' <summary>
    ''' A new K021View is built on every call, and through its document constructor a new K021Table
    ''' tied to this document.
    ''' </summary>
    Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
        Return New K021View(Me)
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

Public Class K021View : Inherits PO7DataClassLibrary.BaseTypes.P6.K021.K021View


    Public Sub New(ByVal document As K021Document)
        Me.New(New K021Table(document))
    End Sub

    Public Sub New(ByVal mt As K021Table)
        MyBase.New(mt)
    End Sub


    Public Sub New(ByVal parentRow As K021RowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As K021Table.K021Row, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property

#Region "K021RowView"

    ''' <summary>
    ''' Any inner row that is not a K021Table.K021Row makes DirectCast throw InvalidCastException.
    ''' RowType below has to name the K021RowView created here.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New K021RowView(Me, DirectCast(innerRow, K021Table.K021Row))
    End Function

    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(K021RowView)
        End Get
    End Property

#End Region

#Region ".GServiceClasses.K021Table"

    Public Class K021Table : Inherits PO7DataClassLibrary.BaseTypes.P6.K021.K021View.K021Table

        ''' <summary>
        ''' Clone relies on this parameterless constructor to obtain an empty instance for
        ''' InitClone.
        ''' </summary>
        Protected Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal document As K021Document)
            MyBase.New(document)
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New K021Table)
        End Function

#Region "Table Relations"

        ''' <summary>
        ''' Thirteen child tables are constructed, and each one receives this table as its
        ''' constructor argument, so any wiring back to this table is done in those constructors.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            ' These are ten tables, numbered one to five in a PLURS series and one to five in a
            ' SINGS series, and each is the nested table type of its own view class.
            Dim plurs1Table As GRBEZPLURS1BERView.GRBEZPLURS1BERTable = New GRBEZPLURS1BERView.GRBEZPLURS1BERTable(Me)
            Dim plurs2Table As GRBEZPLURS2BERView.GRBEZPLURS2BERTable = New GRBEZPLURS2BERView.GRBEZPLURS2BERTable(Me)
            Dim plurs3Table As GRBEZPLURS3BERView.GRBEZPLURS3BERTable = New GRBEZPLURS3BERView.GRBEZPLURS3BERTable(Me)
            Dim plurs4Table As GRBEZPLURS4BERView.GRBEZPLURS4BERTable = New GRBEZPLURS4BERView.GRBEZPLURS4BERTable(Me)
            Dim plurs5Table As GRBEZPLURS5BERView.GRBEZPLURS5BERTable = New GRBEZPLURS5BERView.GRBEZPLURS5BERTable(Me)
            Dim sings1Table As GRBEZSINGS1BERView.GRBEZSINGS1BERTable = New GRBEZSINGS1BERView.GRBEZSINGS1BERTable(Me)
            Dim sings2Table As GRBEZSINGS2BERView.GRBEZSINGS2BERTable = New GRBEZSINGS2BERView.GRBEZSINGS2BERTable(Me)
            Dim sings3Table As GRBEZSINGS3BERView.GRBEZSINGS3BERTable = New GRBEZSINGS3BERView.GRBEZSINGS3BERTable(Me)
            Dim sings4Table As GRBEZSINGS4BERView.GRBEZSINGS4BERTable = New GRBEZSINGS4BERView.GRBEZSINGS4BERTable(Me)
            Dim sings5Table As GRBEZSINGS5BERView.GRBEZSINGS5BERTable = New GRBEZSINGS5BERView.GRBEZSINGS5BERTable(Me)

            ' The IDBER table and the two USERDAT tables follow the twenty-odd numbered series
            ' above. The USERDAT pair is the same kind that the other P6 documents create.
            Dim idTable As IDBERView.IDBERTable = New IDBERView.IDBERTable(Me)
            Dim aenTable As New K021View.USERDATAENIDBERTable(Me)
            Dim zuiTable As New K021View.USERDATZUIDBERTable(Me)
        End Sub


#End Region


        ''' <summary>
        ''' The view is built over this same table through the K021View(K021Table) constructor, so
        ''' the result depends only on this instance.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            Return New K021View(Me)
        End Function

        ''' <summary>
        ''' InitRow handles the new row before it is returned, and K021Row is also what RowType
        ''' reports.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New K021Row(Me))
        End Function


        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(K021Row)
            End Get
        End Property


        Public Class K021Row : Inherits PO7DataClassLibrary.BaseTypes.P6.K021.K021View.K021Table.K021Row
            Public Sub New(ByVal table As K021Table)
                MyBase.New(table)
            End Sub

        End Class

    End Class

#End Region

#Region "UI Logic"

    Public Class K021RowView : Inherits PO7DataClassLibrary.BaseTypes.P6.K021.K021View.K021RowView

        Public Sub New(ByVal container As K021View, ByVal innerRow As K021Table.K021Row)
            MyBase.New(container, innerRow)
        End Sub

    End Class
#End Region
End Class

End Namespace
