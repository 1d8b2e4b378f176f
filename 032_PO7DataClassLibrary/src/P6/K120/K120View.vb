' Binds the P6.K120 document to its view, table and row classes. Asking the document for its main
' row container creates a K120View, and that view's document constructor creates a new K120Table
' for the same document. The table creates K120Row objects through NewRow, and the view wraps each
' one in a K120RowView. The document captures the dispatcher from GetDispatcher in its constructor
' and returns it through IGUIDataEnvironment.
Namespace P6.K120

  <ObroFen.ComponentModel.ModelDocumentAttribute("P6.K120")> _
  Public Class K120Document
    Inherits BaseTypes.P6.K120.K120Document
    Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

    Public Sub New()
      MyBase.New()
      ' Only this line writes _Dispatcher, so Dispatcher reflects what GetDispatcher returned at
      ' construction.
      _Dispatcher = ObroFen.Data.Specialized.ModelDocument.GetDispatcher()
    End Sub

#Region "IGUIDataEnvironment"

    Private _Dispatcher As System.Windows.Threading.Dispatcher

    ''' <summary>
    ''' A new GUIMetadataEnvironment wrapping this document is returned on each call.
    ''' </summary>
    Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
      Return New ObroFen.Data.Specialized.ModelDocument.GUIMetadataEnvironment(Me)
    End Function

#End Region ' IGUIDataEnvironment

    Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
      Return New K120View(Me)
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

  End Class ' K120Document

  Public Class K120View
    Inherits BaseTypes.P6.K120.K120View

    Public Sub New(ByVal document As K120Document)
      ' Creates a new K120Table for the document, so views built this way never share a table.
      Me.New(New K120Table(document))
    End Sub

    Public Sub New(ByVal mt As K120Table)
      MyBase.New(mt)
    End Sub

    Public Sub New(ByVal parentRow As K120RowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As K120Table.K120Row, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      ' DirectCast throws InvalidCastException for an innerRow of any type other than K120Row.
      Return New K120RowView(Me, DirectCast(innerRow, K120Table.K120Row))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(K120RowView)
      End Get
    End Property

    Public Class K120Table
      Inherits BaseTypes.P6.K120.K120View.K120Table

#Region "Conditional View Table definieren / erweitern"

#Region "Constructors"

      Protected Sub New()
        ' Nur zum Kopieren zulässig
      End Sub

      Public Sub New(ByVal document As K120Document)
        MyBase.New(document)
      End Sub

#End Region ' Constructors

#End Region ' Conditional View Table definieren / erweitern

      ''' <summary>
      ''' Takes an empty table from the protected constructor and returns what InitClone makes of
      ''' it.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New K120Table())
      End Function

      ''' <summary>
      ''' Creates two child tables in this order, each receiving this table.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()
        Dim t024 = New K120View.USERDATZUIDBERTable(Me)
        Dim t027 = New K120View.USERDATAENIDBERTable(Me)
      End Sub

      ''' <summary>
      ''' Returns a new view over this whole table no matter which relation or parent row is passed.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        Return New K120View(Me)
      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New K120Row(Me))
      End Function

      Public Class K120Row
        Inherits BaseTypes.P6.K120.K120View.K120Table.K120Row

        Public Sub New(ByVal table As K120Table)
          MyBase.New(table)
        End Sub

      End Class ' K120Row

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(K120Row)
        End Get
      End Property

    End Class ' K120Table

    Public Class K120RowView
      Inherits BaseTypes.P6.K120.K120View.K120RowView

      Public Sub New(ByVal container As K120View, ByVal innerRow As K120Table.K120Row)
        MyBase.New(container, innerRow)
      End Sub

    End Class ' K120RowView

  End Class ' K120View

End Namespace
