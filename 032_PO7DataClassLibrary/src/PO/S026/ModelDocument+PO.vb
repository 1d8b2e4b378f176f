' Registers the data documents "PO.S026", "PO.S027" and "PO.VZDF" through ModelDocumentAttribute,
' each with its own document, view, table, row and row view classes that replace the generated
' base types. Each document stores a dispatcher in its constructor, exposes it through
' IGUIDataEnvironment, and builds its main row container as a view over a new table created for
' that document. Each table's CreateChildTables builds its child tables, handing itself to each
' one as the parent. Under VZDF, the FEGRUBER and GROUP_BER views also map parent rows of several
' types onto matching view constructors.
Imports System.Windows.Threading
Imports ObroFen.Data.Specialized
Imports ObroFen.Data
Imports ObroFen.Data.Specialized.Interfaces
Imports ObroFen.ComponentModel
Imports Data = ObroFen.Data

Namespace PO.S026

  ''' <summary>
  ''' Das Datendokument für PO.S026
  ''' </summary>
  <ModelDocumentAttribute("PO.S026")>
  Public Class S026Document
    Inherits BaseTypes.PO.S026.S026Document
    Implements IGUIDataEnvironment

#Region "Konstruktoren"

    ''' <summary>
    ''' The dispatcher is fetched once here and kept in _Dispatcher, which nothing else in this
    ''' class assigns, so the Dispatcher property returns this value for the document's lifetime.
    ''' </summary>
    Public Sub New()
      _Dispatcher = ModelDocument.GetDispatcher
    End Sub

#End Region

#Region "Create Data Environments"

    ''' <summary>
    ''' The metadata environment is built around this document instance.
    ''' </summary>
    Public Overrides Function CreateMetadataEnvironment() As Global.ObroFen.Data.Specialized.Interfaces.IDataEnvironment
      Return New ModelDocument.GUIMetadataEnvironment(Me)
    End Function

#End Region

    ''' <summary>
    ''' Goes through S026View(document), which creates an S026Table for this document and then wraps
    ''' it through the table constructor.
    ''' </summary>
    Protected Overrides Function CreateMainRowContainer() As Data.ModelRowContainer
      Return New S026View(Me)
    End Function

    Private _Dispatcher As Dispatcher
    Public ReadOnly Property Dispatcher As Dispatcher Implements Global.ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
      Get
        Return _Dispatcher
      End Get
    End Property
    ''' <summary>
    ''' One override serves both the base class and IDataEnvironment, and it always answers True.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean Implements Data.Specialized.Interfaces.IDataEnvironment.IsGUICompatible
      Get
        Return True
      End Get
    End Property

  End Class

  Public Class S026View
    Inherits BaseTypes.PO.S026.S026View

#Region "Konstruktoren"

    ''' <summary>
    ''' Delegates to the table overload, so a view built from a document always owns a new table.
    ''' </summary>
    Public Sub New(ByVal document As S026Document)
      Me.New(New S026Table(document))
    End Sub

    Public Sub New(ByVal mt As S026Table)
      MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' S026Table.CreateView ignores its arguments and never calls these parent-row overloads.
    ''' </summary>
    Public Sub New(ByVal parentRow As S026RowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As S026Table.S026Row, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

#End Region

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

#Region "Create, Clone und NewRow"
    ''' <summary>
    ''' The cast requires an S026Row, which S026Table.NewRow supplies; any other row type throws
    ''' InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New S026RowView(Me, DirectCast(innerRow, S026Table.S026Row))
    End Function

    ''' <summary>
    ''' Reports the same type that NewRow(innerRow) builds.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(S026RowView)
      End Get
    End Property

#End Region

    Public Class S026Table
      Inherits BaseTypes.PO.S026.S026View.S026Table

#Region "Konstruktoren"

      ''' <summary>
      ''' Protected constructor without a document; Clone relies on it.
      ''' </summary>
      Protected Sub New()
      End Sub

      Public Sub New(ByVal document As S026Document)
        MyBase.New(document)
      End Sub
#End Region

#Region "Create, Clone & NewRow"
      Public Overrides Function Clone() As Data.ModelTable
        ' InitClone receives an instance of this derived type, so clones keep the S026Table
        ' overrides.
        Return MyBase.InitClone(New S026Table)
      End Function

      ''' <summary>
      ''' ST01 and ST02 come straight from base types. USERDATAENIDBERTable and USERDATZUIDBERTable
      ''' are not declared in S026View here, so they resolve to nested types inherited from the base
      ''' view. Each one gets this table as its parent.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()
        Dim st01Table As New BaseTypes.PO.S026.S026View.S026ST01Table(Me)
        Dim st02Table As New BaseTypes.PO.S026.S026View.S026ST02Table(Me)
        Dim userDataEnIdTable As New S026View.USERDATAENIDBERTable(Me)
        Dim userDatZuIdTable As New S026View.USERDATZUIDBERTable(Me)
      End Sub

      ''' <summary>
      ''' Both parentRelation and parentRow are ignored, so even a call with a parent row yields a
      ''' top-level view over this table.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As ModelRowBase) As Data.ModelView
        Return New S026View(Me)
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        ' InitRow receives an S026Row, the type the view's NewRow casts to.
        Return MyBase.InitRow(New S026Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(S026Row)
        End Get
      End Property

      ''' <summary>
      ''' Adds only a constructor that ties the row to an S026Table.
      ''' </summary>
      Public Class S026Row
        Inherits BaseTypes.PO.S026.S026View.S026Table.S026Row
#Region "Konstruktoren"

        Public Sub New(ByVal table As S026Table)
          MyBase.New(table)
        End Sub
#End Region
      End Class
#End Region
    End Class

    ''' <summary>
    ''' Pairs an S026View container with one S026Row; created by S026View.NewRow.
    ''' </summary>
    Public Class S026RowView
      Inherits BaseTypes.PO.S026.S026View.S026RowView

#Region "Konstruktoren"

      Public Sub New(ByVal container As S026View,
                     ByVal innerRow As S026Table.S026Row)
        MyBase.New(container, innerRow)
      End Sub
#End Region

    End Class

  End Class

End Namespace

Namespace PO.S027


  ''' <summary>
  ''' Das Datendokument für PO.S027
  ''' </summary>
  <ModelDocumentAttribute("PO.S027")>
  Public Class S027Document
    Inherits BaseTypes.PO.S027.S027Document
    Implements IGUIDataEnvironment

#Region "Konstruktoren"
    ''' <summary>
    ''' Same dispatcher setup as the S026 document: fetched once and returned unchanged by the
    ''' Dispatcher property.
    ''' </summary>
    Public Sub New()
      _Dispatcher = ModelDocument.GetDispatcher()
    End Sub
#End Region

#Region "Create Data Environments"
    ''' <summary>
    ''' The metadata environment wraps this S027 document.
    ''' </summary>
    Public Overrides Function CreateMetadataEnvironment() As Global.ObroFen.Data.Specialized.Interfaces.IDataEnvironment
      Return New ModelDocument.GUIMetadataEnvironment(Me)
    End Function
#End Region

    Protected Overrides Function CreateMainRowContainer() As Data.ModelRowContainer
      ' Chains through S027View(document) to a new S027Table, which becomes the main row
      ' container.
      Return New S027View(Me)
    End Function

    ''' <summary>
    ''' Serves both the base override and the IDataEnvironment member and always returns True.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean Implements Data.Specialized.Interfaces.IDataEnvironment.IsGUICompatible
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' Only the constructor assigns this field.
    ''' </summary>
    Private _Dispatcher As System.Windows.Threading.Dispatcher
    Public ReadOnly Property Dispatcher As System.Windows.Threading.Dispatcher Implements Global.ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
      Get
        Return _Dispatcher
      End Get
    End Property

  End Class
  Public Class S027View
    Inherits BaseTypes.PO.S027.S027View

#Region "Konstruktoren"

    ''' <summary>
    ''' A document-based view always gets a new table of its own.
    ''' </summary>
    Public Sub New(ByVal document As S027Document)
      Me.New(New S027Table(document))
    End Sub

    Public Sub New(ByVal mt As S027Table)
      MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' S027Table.CreateView never reaches these overloads because it ignores the parent row.
    ''' </summary>
    Public Sub New(ByVal parentRow As S027RowView, ByVal relation As Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As S027Table.S027Row, ByVal relation As Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

#End Region

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

#Region "Create, Clone und NewRow"

    Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
      ' Requires innerRow to be an S027Row, as produced by S027Table.NewRow; otherwise DirectCast
      ' throws.
      Return New S027RowView(Me, DirectCast(innerRow, S027Table.S027Row))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(S027RowView)
      End Get
    End Property
#End Region

    Public Class S027Table
      Inherits BaseTypes.PO.S027.S027View.S027Table

#Region "Konstruktoren"

      ''' <summary>
      ''' Protected parameterless constructor used by Clone.
      ''' </summary>
      Protected Sub New()
      End Sub

      Public Sub New(ByVal document As S027Document)
        MyBase.New(document)
      End Sub

#End Region

      ''' <summary>
      ''' Clone
      ''' </summary>
      Public Overrides Function Clone() As Data.ModelTable
        ' InitClone is given a derived instance, so the copy keeps this class's overrides.
        Return MyBase.InitClone(New S027Table)
      End Function

      ''' <summary>
      ''' The two user-data tables resolve to nested types inherited through S027View, and
      ''' REFCONTEXT and REFERENCE come from the base namespace. All four receive this table as
      ''' parent.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()
        Dim userDataEnIdTable As New S027View.USERDATAENIDBERTable(Me)
        Dim userDatZuIdTable As New S027View.USERDATZUIDBERTable(Me)

        Dim refContextTable As New BaseTypes.PO.S027.S027View.REFCONTEXTTable(Me)
        Dim referenceTable As New BaseTypes.PO.S027.S027View.REFERENCETable(Me)
      End Sub

      ''' <summary>
      ''' Ignores both arguments and returns a view over this table.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As Data.ModelView
        Return New S027View(Me)
      End Function

      Public Overrides Function NewRow() As Data.ModelRowBase
        ' Creates the derived S027Row that the view's NewRow later casts.
        Return MyBase.InitRow(New S027Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(S027Row)
        End Get
      End Property

      Public Class S027Row
        Inherits BaseTypes.PO.S027.S027View.S027Table.S027Row
        ''' <summary>
        ''' Binds the row to its S027Table through the base constructor.
        ''' </summary>
        Public Sub New(ByVal table As S027Table)
          MyBase.New(table)
        End Sub
      End Class
    End Class

    Public Class S027RowView
      Inherits BaseTypes.PO.S027.S027View.S027RowView

#Region "Konstruktoren"

      ''' <summary>
      ''' Wraps one S027Row for the S027View that created it.
      ''' </summary>
      Public Sub New(ByVal container As S027View,
                     ByVal innerRow As S027Table.S027Row)
        MyBase.New(container, innerRow)
      End Sub
#End Region

    End Class

  End Class

End Namespace

Namespace PO.VZDF
  ''' <summary>
  ''' Das Datendokument für PO.VZDF 
  ''' </summary>
  <ModelDocumentAttribute("PO.VZDF")>
  Public Class VZDFDocument
    Inherits BaseTypes.PO.VZDF.VZDFDocument
    Implements IGUIDataEnvironment

#Region "Konstruktoren"
    Public Sub New()
      ' The dispatcher is stored once at construction, and the Dispatcher property returns it
      ' unchanged.
      _Dispatcher = ModelDocument.GetDispatcher
    End Sub
#End Region

#Region "Create Data Environments"
    ''' <summary>
    ''' The metadata environment wraps this VZDF document.
    ''' </summary>
    Public Overrides Function CreateMetadataEnvironment() As Global.ObroFen.Data.Specialized.Interfaces.IDataEnvironment
      Return New ModelDocument.GUIMetadataEnvironment(Me)
    End Function
#End Region

    Protected Overrides Function CreateMainRowContainer() As Data.ModelRowContainer
      ' Chains VZDFView(document) to a new VZDFTable, which holds the document's top-level rows.
      Return New VZDFView(Me)
    End Function
    ''' <summary>
    ''' Always True; the same member satisfies the override and IDataEnvironment.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean Implements Data.Specialized.Interfaces.IDataEnvironment.IsGUICompatible
      Get
        Return True
      End Get
    End Property

    Private _Dispatcher As Dispatcher
    Public ReadOnly Property Dispatcher As Dispatcher Implements Global.ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
      Get
        Return _Dispatcher
      End Get
    End Property

  End Class

  Public Class VZDFView
    Inherits BaseTypes.PO.VZDF.VZDFView

#Region "Konstruktoren"

    Public Sub New(ByVal document As VZDFDocument)
      ' Each view built from a document owns a new table.
      Me.New(New VZDFTable(document))
    End Sub

    Public Sub New(ByVal mt As VZDFTable)
      MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' These parent-row overloads are not reached through VZDFTable.CreateView, which ignores its
    ''' arguments.
    ''' </summary>
    Public Sub New(ByVal parentRow As VZDFRowView, ByVal relation As Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As VZDFTable.VZDFRow, ByVal relation As Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

#End Region

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

#Region "Create, Clone and NewRow"

    Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
      ' The cast holds for rows from VZDFTable.NewRow; any other type throws InvalidCastException.
      Return New VZDFRowView(Me, DirectCast(innerRow, VZDFTable.VZDFRow))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(VZDFRowView)
      End Get
    End Property

#End Region

    Public Class VZDFTable
      Inherits BaseTypes.PO.VZDF.VZDFView.VZDFTable
#Region "Konstruktoren"
      ''' <summary>
      ''' Protected constructor reserved for Clone.
      ''' </summary>
      Protected Sub New()
      End Sub

      Public Sub New(ByVal document As VZDFDocument)
        MyBase.New(document)
      End Sub

#End Region

#Region "Create, Clone & NewRow"
      Public Overrides Function Clone() As Data.ModelTable
        ' The clone is created as a VZDFTable, so it keeps the child-table and row overrides.
        Return MyBase.InitClone(New VZDFTable)
      End Function

      ''' <summary>
      ''' Seven child tables are created, each with this table as parent. The FEGRUBER and GROUP_BER
      ''' tables are the derived classes below, so their CreateView and NewRow overrides apply to
      ''' those children. The user-data tables resolve through VZDFView, and the value-list context
      ''' table comes from the base namespace.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()
        Dim st01Table As New VZDFST01View.VZDFST01Table(Me)
        Dim st02Table As New VZDFST02View.VZDFST02Table(Me)
        Dim fegruberTable As New FEGRUBERView.FEGRUBERTable(Me)
        Dim groupBerTable As New GROUP_BERView.GROUP_BERTable(Me)
        Dim userDataEnIdTable As New VZDFView.USERDATAENIDBERTable(Me)
        Dim userDatZuIdTable As New VZDFView.USERDATZUIDBERTable(Me)
        Dim valueListContextTable As New BaseTypes.PO.VZDF.VZDFView.VALUELISTCONTEXTTable(Me)

      End Sub

      ''' <summary>
      ''' Always a top-level view over this table, whatever parent arguments are passed.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As Data.ModelView
        Return New VZDFView(Me)
      End Function

      Public Overrides Function NewRow() As Data.ModelRowBase
        ' InitRow receives a VZDFRow, the type the view's NewRow expects.
        Return MyBase.InitRow(New VZDFRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(VZDFRow)
        End Get
      End Property
      Public Class VZDFRow
        Inherits BaseTypes.PO.VZDF.VZDFView.VZDFTable.VZDFRow
#Region "Konstruktoren"
        ''' <summary>
        ''' Links the row to its VZDFTable through the base constructor.
        ''' </summary>
        Public Sub New(ByVal table As VZDFTable)
          MyBase.New(table)
        End Sub
#End Region
      End Class
#End Region
    End Class

    Public Class VZDFRowView
      Inherits BaseTypes.PO.VZDF.VZDFView.VZDFRowView

#Region "Konstruktoren"

      ''' <summary>
      ''' Pairs a VZDFView with one VZDFRow.
      ''' </summary>
      Public Sub New(ByVal container As VZDFView,
                     ByVal innerRow As VZDFTable.VZDFRow)
        MyBase.New(container, innerRow)
      End Sub

#End Region

    End Class

  End Class

  ''' <summary>
  ''' View over the FEGRUBER child table of VZDF, built like the KENNWORTBER view: a parent row of
  ''' VZDF or of FEGRUBER itself selects the constructor.
  ''' </summary>
  Public Class FEGRUBERView
    Inherits BaseTypes.PO.VZDF.FEGRUBERView
#Region "Konstruktoren"
    Public Sub New(ByVal mt As FEGRUBERTable)
      MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' Each overload pairs one parent-row type with a relation; FEGRUBERTable.CreateView calls the
    ''' overload that matches the parent's runtime type.
    ''' </summary>
    Public Sub New(ByVal parentRow As VZDFView.VZDFRowView, ByVal relation As Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As VZDFView.VZDFTable.VZDFRow, ByVal relation As Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As FEGRUBERRowView, ByVal relation As Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As FEGRUBERTable.FEGRUBERRow, ByVal relation As Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub


#End Region

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

#Region "Create, Clone and NewRow"

    Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
      ' DirectCast needs a FEGRUBERRow, which FEGRUBERTable.NewRow always supplies.
      Return New FEGRUBERRowView(Me, DirectCast(innerRow, FEGRUBERTable.FEGRUBERRow))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(FEGRUBERRowView)
      End Get
    End Property
#End Region

    Public Class FEGRUBERTable
      Inherits BaseTypes.PO.VZDF.FEGRUBERView.FEGRUBERTable
#Region "Konstruktoren"
      ''' <summary>
      ''' Leaves the table without a parent; used by Clone.
      ''' </summary>
      Protected Sub New()
      End Sub

      ''' <summary>
      ''' A FEGRUBER table always takes a VZDFTable as parent, matching VZDFTable.CreateChildTables.
      ''' </summary>
      Public Sub New(ByVal parentTable As VZDFView.VZDFTable)
        MyBase.New(parentTable)
      End Sub

#End Region

#Region "Create, Clone & NewRow"
      Public Overrides Function Clone() As Data.ModelTable
        ' Gives InitClone a derived instance, so the clone stays a FEGRUBERTable.
        Return MyBase.InitClone(New FEGRUBERTable)
      End Function

      ''' <summary>
      ''' With no parent row, this returns a view over the whole table. Otherwise the four type
      ''' tests run in order. For example, a VZDFRow parent hits the second branch and builds the
      ''' view from that row and parentRelation. Unmatched types go to the base CreateView.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As Data.ModelView
        If parentRow Is Nothing Then
          Return New FEGRUBERView(Me)
        Else
          If TypeOf parentRow Is VZDFView.VZDFRowView Then
            Return New FEGRUBERView(DirectCast(parentRow, VZDFView.VZDFRowView), parentRelation)
          ElseIf TypeOf parentRow Is VZDFView.VZDFTable.VZDFRow Then
            Return New FEGRUBERView(DirectCast(parentRow, VZDFView.VZDFTable.VZDFRow), parentRelation)
          ElseIf TypeOf parentRow Is FEGRUBERView.FEGRUBERRowView Then
            Return New FEGRUBERView(DirectCast(parentRow, FEGRUBERView.FEGRUBERRowView), parentRelation)
          ElseIf TypeOf parentRow Is FEGRUBERView.FEGRUBERTable.FEGRUBERRow Then
            Return New FEGRUBERView(DirectCast(parentRow, FEGRUBERView.FEGRUBERTable.FEGRUBERRow), parentRelation)
          Else
            Return MyBase.CreateView(parentRelation, parentRow)
          End If
        End If

      End Function

      Public Overrides Function NewRow() As Data.ModelRowBase
        ' Creates the derived FEGRUBERRow that the view's NewRow casts to.
        Return MyBase.InitRow(New FEGRUBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(FEGRUBERRow)
        End Get
      End Property
      Public Class FEGRUBERRow
        Inherits BaseTypes.PO.VZDF.FEGRUBERView.FEGRUBERTable.FEGRUBERRow

#Region "Konstruktoren"

        ''' <summary>
        ''' Ties the row to its FEGRUBERTable.
        ''' </summary>
        Public Sub New(ByVal table As FEGRUBERTable)
          MyBase.New(table)
        End Sub

#End Region

      End Class
#End Region
    End Class

    Public Class FEGRUBERRowView
      Inherits BaseTypes.PO.VZDF.FEGRUBERView.FEGRUBERRowView
      ''' <summary>
      ''' Wraps one FEGRUBERRow for the FEGRUBERView that created it.
      ''' </summary>
      Public Sub New(ByVal container As FEGRUBERView,
                     ByVal innerRow As FEGRUBERTable.FEGRUBERRow)
        MyBase.New(container, innerRow)
      End Sub

    End Class

  End Class

  ''' <summary>
  ''' View over the GROUP_BER child table of VZDF, with the same constructor set and parent-row
  ''' dispatch as FEGRUBERView.
  ''' </summary>
  Public Class GROUP_BERView
    Inherits BaseTypes.PO.VZDF.GROUP_BERView

#Region "Konstruktoren"
    Public Sub New(ByVal mt As GROUP_BERTable)
      MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' Four overloads, one for each parent-row type that GROUP_BERTable.CreateView recognizes.
    ''' </summary>
    Public Sub New(ByVal parentRow As VZDFView.VZDFRowView, ByVal relation As Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As VZDFView.VZDFTable.VZDFRow, ByVal relation As Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As GROUP_BERRowView, ByVal relation As Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As GROUP_BERTable.GROUP_BERRow, ByVal relation As Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub


#End Region

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

#Region "Create, Clone and NewRow"

    Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
      ' Valid only for GROUP_BERRow instances; GROUP_BERTable.NewRow produces exactly that type.
      Return New GROUP_BERRowView(Me, DirectCast(innerRow, GROUP_BERTable.GROUP_BERRow))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(GROUP_BERRowView)
      End Get
    End Property

#End Region


    Public Class GROUP_BERTable
      Inherits BaseTypes.PO.VZDF.GROUP_BERView.GROUP_BERTable

#Region "Konstruktoren"
      ''' <summary>
      ''' Protected constructor without a parent table, used by Clone.
      ''' </summary>
      Protected Sub New()
      End Sub

      ''' <summary>
      ''' The parent must be a VZDFTable; VZDFTable.CreateChildTables passes itself here.
      ''' </summary>
      Public Sub New(ByVal parentTable As VZDFView.VZDFTable)
        MyBase.New(parentTable)
      End Sub

#End Region

#Region "Create, Clone & NewRow"
      Public Overrides Function Clone() As Data.ModelTable
        ' The clone is a GROUP_BERTable, so its overrides survive copying.
        Return MyBase.InitClone(New GROUP_BERTable)
      End Function

      ''' <summary>
      ''' Nothing yields a whole-table view. Otherwise the first matching type test wins; for
      ''' example, a GROUP_BERRowView parent reaches the third branch. Any other type falls through
      ''' to the base implementation.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As Data.ModelView
        If parentRow Is Nothing Then
          Return New GROUP_BERView(Me)
        Else
          If TypeOf parentRow Is VZDFView.VZDFRowView Then
            Return New GROUP_BERView(DirectCast(parentRow, VZDFView.VZDFRowView), parentRelation)
          ElseIf TypeOf parentRow Is VZDFView.VZDFTable.VZDFRow Then
            Return New GROUP_BERView(DirectCast(parentRow, VZDFView.VZDFTable.VZDFRow), parentRelation)
          ElseIf TypeOf parentRow Is GROUP_BERView.GROUP_BERRowView Then
            Return New GROUP_BERView(DirectCast(parentRow, GROUP_BERView.GROUP_BERRowView), parentRelation)
          ElseIf TypeOf parentRow Is GROUP_BERView.GROUP_BERTable.GROUP_BERRow Then
            Return New GROUP_BERView(DirectCast(parentRow, GROUP_BERView.GROUP_BERTable.GROUP_BERRow), parentRelation)
          Else
            Return MyBase.CreateView(parentRelation, parentRow)
          End If
        End If

      End Function

      Public Overrides Function NewRow() As Data.ModelRowBase
        ' InitRow receives a GROUP_BERRow, which keeps the view's cast valid.
        Return MyBase.InitRow(New GROUP_BERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(GROUP_BERRow)
        End Get
      End Property
      Public Class GROUP_BERRow
        Inherits BaseTypes.PO.VZDF.GROUP_BERView.GROUP_BERTable.GROUP_BERRow
#Region "Konstruktoren"
        ''' <summary>
        ''' Binds the row to its GROUP_BERTable.
        ''' </summary>
        Public Sub New(ByVal table As GROUP_BERTable)
          MyBase.New(table)
        End Sub
#End Region
      End Class
#End Region
    End Class
    Public Class GROUP_BERRowView
      Inherits BaseTypes.PO.VZDF.GROUP_BERView.GROUP_BERRowView
      ''' <summary>
      ''' The fully qualified innerRow type names the same GROUP_BERRow class that the view's NewRow
      ''' casts to.
      ''' </summary>
      Public Sub New(ByVal container As GROUP_BERView,
                     ByVal innerRow As GROUP_BERView.GROUP_BERTable.GROUP_BERRow)
        MyBase.New(container, innerRow)
      End Sub

    End Class

  End Class

End Namespace
