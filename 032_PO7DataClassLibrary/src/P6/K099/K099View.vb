' Connects the P6.K099 document to its view, table and row classes. Creating the main row
' container yields a K099View for this document, and that view builds a new K099Table for the same
' document before calling its base constructor. Table rows are K099Row objects, and the view
' presents each one as a K099RowView. The dispatcher that GetDispatcher returns at construction is
' stored on the document and handed out through the IGUIDataEnvironment property.
Namespace P6.K099

  <ObroFen.ComponentModel.ModelDocumentAttribute("P6.K099")> _
  Public Class K099Document
    Inherits BaseTypes.P6.K099.K099Document
    Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

    Public Sub New()
      MyBase.New()
      ' This is the only assignment of _Dispatcher, so later reads of Dispatcher see this value.
      _Dispatcher = ObroFen.Data.Specialized.ModelDocument.GetDispatcher()
    End Sub

#Region "IGUIDataEnvironment"

    Private _Dispatcher As System.Windows.Threading.Dispatcher

    ''' <summary>
    ''' Returns a new GUIMetadataEnvironment around this document on every call.
    ''' </summary>
    Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
      Return New ObroFen.Data.Specialized.ModelDocument.GUIMetadataEnvironment(Me)
    End Function

#End Region ' IGUIDataEnvironment

    Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
      Return New K099View(Me)
    End Function

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    Public ReadOnly Property Dispatcher() As System.Windows.Threading.Dispatcher Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
      Get
        Return _Dispatcher
      End Get
    End Property

  End Class ' K099Document

  Public Class K099View
    Inherits BaseTypes.P6.K099.K099View

    Public Sub New(ByVal document As K099Document)
      ' Builds a fresh K099Table for the document and passes it to the table-based constructor
      ' below.
      Me.New(New K099Table(document))
    End Sub

    Public Sub New(ByVal mt As K099Table)
      MyBase.New(mt)
    End Sub

    Public Sub New(ByVal parentRow As K099RowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As K099Table.K099Row, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      ' The cast fails with InvalidCastException unless innerRow is a K099Row.
      Return New K099RowView(Me, DirectCast(innerRow, K099Table.K099Row))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(K099RowView)
      End Get
    End Property

    Public Class K099Table
      Inherits BaseTypes.P6.K099.K099View.K099Table

#Region "Conditional View Table definieren / erweitern"

#Region "Constructors"

      Protected Sub New()
        ' Nur zum Kopieren zulässig
      End Sub

      Public Sub New(ByVal document As K099Document)
        MyBase.New(document)
      End Sub

#End Region ' Constructors

#End Region ' Conditional View Table definieren / erweitern

      ''' <summary>
      ''' Uses the protected parameterless constructor to get an empty table, then returns what
      ''' InitClone produces from it.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New K099Table())
      End Function

      ''' <summary>
      ''' Constructs two child tables, giving each this table as its argument.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()
        Dim t027 = New K099View.USERDATAENIDBERTable(Me)
        Dim t028 = New K099View.USERDATZUIDBERTable(Me)
      End Sub

      ''' <summary>
      ''' parentRelation and parentRow play no part; each call yields a new unfiltered view of this
      ''' table.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        Return New K099View(Me)
      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New K099Row(Me))
      End Function

      Public Class K099Row
        Inherits BaseTypes.P6.K099.K099View.K099Table.K099Row

        Public Sub New(ByVal table As K099Table)
          MyBase.New(table)
        End Sub

      End Class ' K099Row

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(K099Row)
        End Get
      End Property

    End Class ' K099Table

    Public Class K099RowView
      Inherits BaseTypes.P6.K099.K099View.K099RowView

      Public Sub New(ByVal container As K099View, ByVal innerRow As K099Table.K099Row)
        MyBase.New(container, innerRow)
      End Sub

    End Class ' K099RowView

  End Class ' K099View

End Namespace
