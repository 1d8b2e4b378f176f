' Ties the P6.K024 model document to a GUI environment. The document records a WPF dispatcher when
' it is created, exposes it through IGUIDataEnvironment, and supplies a K024View as its main row
' container. That view creates a K024Table, whose CreateChildTables builds the BV_AKTIONBER,
' BV_WOFLDEFBER and REAKTBER tables from this namespace plus four base-library tables. The K024
' view, table, row and row-view types follow the same pattern as the child views: NewRow wraps
' table rows in K024RowView, and Clone and NewRow pass new instances to InitClone and InitRow.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces
Imports ObroFen.Data.Specialized.ModelDocument
Imports ObroFen.ComponentModel

Namespace P6.K024

''' <summary>
''' <para>Represents a logical grouping of tables, relations and constraints inside a data source.</para>
''' </summary>
<ModelDocument("P6.K024")>
Public Class K024Document
  Inherits PO7DataClassLibrary.BaseTypes.P6.K024.K024Document
  Implements IGUIDataEnvironment

#Region "Default constructor and finalizer" 

  ''' <summary>
  ''' <para>Creates an instance of this class.</para>
  ''' </summary>
  Public Sub New()
    ' The dispatcher is fetched once here and kept. Later reads of the Dispatcher property return
    ' this stored value rather than calling GetDispatcher again.
    _Dispatcher = GetDispatcher()
  End Sub

#End Region

#Region "Methods to create metadata from other sources"
  ''' <summary>
  ''' <para>Creates an instance of a data environment that can be used to query and load 
  ''' metadata from other sources (such as csv-files or other databases).</para>
  ''' </summary>
  Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
    ' The metadata environment receives this document, so it works against the same document
    ' instance that created it.
    Return New GUIMetadataEnvironment(Me)
  End Function
#End Region

  Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
    ' Every call builds a new K024View, which through its document constructor also creates a new
    ' K024Table for this document.
    Return New K024View(Me)
  End Function

  ''' <summary>
  ''' Assigned only in the constructor and read only by the Dispatcher property.
  ''' </summary>
  Private _Dispatcher As System.Windows.Threading.Dispatcher
  <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1033:InterfaceMethodsShouldBeCallableByChildTypes")>
  ReadOnly Property Dispatcher As System.Windows.Threading.Dispatcher Implements IGUIDataEnvironment.Dispatcher
    Get
      Return _Dispatcher
    End Get
  End Property

  ''' <summary>
  ''' The document reports GUI compatibility unconditionally, as its views do.
  ''' </summary>
  Public Overrides ReadOnly Property IsGUICompatible As Boolean
    Get
      Return True
    End Get
  End Property

End Class

''' <summary>
''' <para>Represents a logical view model to some table inside a <see cref="K024Document"/>.</para>
''' </summary>
Public Class K024View
  Inherits PO7DataClassLibrary.BaseTypes.P6.K024.K024View

  Public Sub New(ByVal document As K024Document)
    ' Chains through a freshly constructed K024Table, so each view made from a document owns its
    ' own table.
    Me.New(New K024Table(document))
  End Sub

  Public Sub New(ByVal mt As K024Table)
    MyBase.New(mt)
  End Sub

  Public Sub New(ByVal parentRow As K024RowView, ByVal relation As ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As K024Table.K024Row, ByVal relation As ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  Public Overrides ReadOnly Property IsGUICompatible As Boolean
    Get
      Return True
    End Get
  End Property

  Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
    ' DirectCast raises InvalidCastException for any inner row that is not a K024Row.
    Return New K024RowView(Me, DirectCast(innerRow, K024Table.K024Row))
  End Function

  Public Overrides ReadOnly Property RowType As System.Type
    Get
      Return GetType(K024RowView)
    End Get
  End Property

#Region "Inner Classes"


  Public Class K024Table
    Inherits PO7DataClassLibrary.BaseTypes.P6.K024.K024View.K024Table

    ''' <summary>
    ''' Clone uses this constructor to get an instance with no document before handing it to
    ''' InitClone.
    ''' </summary>
    Protected Sub New()
    End Sub

    Public Sub New(ByVal document As K024Document)
      MyBase.New(document)
    End Sub

    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New K024Table)
    End Function

    ''' <summary>
    ''' The three tables from this namespace are created first, then the four base-library tables.
    ''' Each constructor receives this table as its parent, and the BV and REAKTBER tables take it
    ''' as their K024Table.
    ''' </summary>
    Protected Overrides Sub CreateChildTables()
      'If children tables are queried in deriving types, they must implement them themselves.
      Dim bvAktionberTable As New BV_AKTIONBERView.BV_AKTIONBERTable(Me)
      Dim bvWofldefberTable As New BV_WOFLDEFBERView.BV_WOFLDEFBERTable(Me)
      Dim reaktberTable As New REAKTBERView.REAKTBERTable(Me)
      Dim bstextTable As New PO7DataClassLibrary.BaseTypes.P6.K024.K024View.BSTEXTTable(Me)
      Dim userdataenidberTable As New PO7DataClassLibrary.BaseTypes.P6.K024.K024View.USERDATAENIDBERTable(Me)
      Dim userdatzuidberTable As New PO7DataClassLibrary.BaseTypes.P6.K024.K024View.USERDATZUIDBERTable(Me)
      Dim vidTable As New PO7DataClassLibrary.BaseTypes.P6.K024.K024View.VIDTable(Me)
    End Sub

    Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
      ' Both arguments are ignored, so a root K024View over this table comes back even when a
      ' parent row is given.
      Return New K024View(Me)
    End Function

    Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
      Return InitRow(New K024Row(Me))
    End Function

    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(K024Row)
      End Get
    End Property

    Public Class K024Row
      Inherits PO7DataClassLibrary.BaseTypes.P6.K024.K024View.K024Table.K024Row

      Public Sub New(ByVal table As K024Table)
        MyBase.New(table)
      End Sub

    End Class
  End Class

  Public Class K024RowView
    Inherits PO7DataClassLibrary.BaseTypes.P6.K024.K024View.K024RowView

    Public Sub New(ByVal container As K024View, ByVal innerRow As K024View.K024Table.K024Row)
      MyBase.New(container, innerRow)
    End Sub

  End Class
#End Region

End Class

End Namespace
