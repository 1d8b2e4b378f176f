' Specializes the BUBE document model for GUI use. The document captures a Dispatcher at
' construction and creates a BUBEView as its main row container, and that view builds a BUBETable
' bound to the document. The table's CreateChildTables constructs a longer list of child tables
' against itself. As elsewhere, NewRow and RowType are overridden in pairs so that the P6 row
' classes are the ones created and reported, and IsGUICompatible is True throughout.
Imports System.Windows.Threading
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces

Imports ObroFen.ComponentModel

Imports ObroFen.Data.Specialized.ModelDocument

Imports BTbube = PO7DataClassLibrary.BaseTypes.P6.BUBE

Namespace P6.BUBE

  <ModelDocumentAttribute("P6.BUBE")> _
  Public Class BUBEDocument
    Inherits BTbube.BUBEDocument
    Implements IGUIDataEnvironment

#Region "New"
    Public Sub New()
      MyBase.New()
      ' Fetched once; the field has no other writer, so Dispatcher keeps returning this object for
      ' the document's lifetime.
      Me._Dispatcher = GetDispatcher()
    End Sub

#End Region ' "New"

#Region "Interface-Funktionen"

    Public Overrides Function CreateMetadataEnvironment() As IDataEnvironment
      Return New GUIMetadataEnvironment(Me)
    End Function

    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
      ' The view's document constructor uses this Me to build the BUBETable.
      Return New BUBEView(Me)
    End Function

    Public ReadOnly Property Dispatcher() As System.Windows.Threading.Dispatcher Implements Global.ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
      Get
        Return _Dispatcher
      End Get
    End Property

#End Region ' "Interface-Funktionen"

#Region "Felder"
    ''' <summary>
    ''' Backing field for Dispatcher, assigned only in the constructor.
    ''' </summary>
    Private _Dispatcher As System.Windows.Threading.Dispatcher

#End Region ' "Felder"

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property
  End Class ' BUBEDocument 

  Public Class BUBEView
    Inherits BTbube.BUBEView

#Region "Construktoren"

    Public Sub New(ByVal document As BUBEDocument)
      ' Builds the table and then chains, so document-based and table-based views share one base
      ' constructor.
      Me.New(New BUBETable(document))
      Return
    End Sub

    Public Sub New(ByVal mt As BUBETable)
      MyBase.New(mt)
      Return
    End Sub

    Public Sub New(ByVal parentRow As BUBERowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
      Return
    End Sub

    Public Sub New(ByVal parentRow As BUBETable.BUBERow, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
      Return
    End Sub

#End Region ' "Construktoren"

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      ' A non-BUBERow inner row raises InvalidCastException in the DirectCast, and Nothing passes
      ' through unchanged.
      Return New BUBERowView(Me, DirectCast(innerRow, BUBETable.BUBERow))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(BUBERowView)
      End Get
    End Property


#Region "Table-Klasse"

    Public Class BUBETable
      Inherits BTbube.BUBEView.BUBETable

#Region "Konstruktoren"

      ''' <summary>
      ''' Clone's way to get a table without a document; Protected keeps it from outside callers.
      ''' </summary>
      Protected Sub New()
        MyBase.New()
        Return
      End Sub

      Public Sub New(ByVal document As BUBEDocument)
        MyBase.New(document)
        Return
      End Sub

#End Region 'Konstruktoren

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return Me.InitClone(New BUBETable)
      End Function

      ''' <summary>
      ''' All the locals are write-only, and table is overwritten several times. Each child table
      ''' counts only through what its constructor does with Me as parent. UZ is created last, after
      ''' the user-data tables.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()
        ' The first three child tables are named without the BTbube alias, unlike the rest, so
        ' their types resolve from this namespace or the imports.
        Dim bvKtoberTable As BV_KTOBERView.BV_KTOBERTable
        bvKtoberTable = New BV_KTOBERView.BV_KTOBERTable(Me)

        Dim bvPakstberTable As BV_PAKSTBERView.BV_PAKSTBERTable
        bvPakstberTable = New BV_PAKSTBERView.BV_PAKSTBERTable(Me)

        Dim fegruTable As FEGRUView.FEGRUTable
        fegruTable = New FEGRUView.FEGRUTable(Me)

        Dim table As ObroFen.Data.ModelTable
        table = New BTbube.BUBEView.ADRSNRTable(Me)

        table = New BTbube.BUBEView.BEZDATSEGTable(Me)
        table = New BTbube.BUBEView.BUTEXTTable(Me)
        table = New BTbube.BUBEView.BUTYPTable(Me)
        table = New BTbube.BUBEView.FORDVERBKTOTable(Me)

        Dim userdataenidberTable As BTbube.BUBEView.USERDATAENIDBERTable
        userdataenidberTable = New BTbube.BUBEView.USERDATAENIDBERTable(Me)

        Dim userdatzuidberTable As BTbube.BUBEView.USERDATZUIDBERTable
        userdatzuidberTable = New BTbube.BUBEView.USERDATZUIDBERTable(Me)

        table = New BTbube.BUBEView.UZTable(Me)
      End Sub

      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        ' The relation and parent row are ignored, and each call yields a new view over the whole
        ' table.
        Return New BUBEView(Me)
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        ' The row class created here matches RowType and the cast in BUBEView.NewRow.
        Return Me.InitRow(New BUBERow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(BUBERow)
        End Get
      End Property

#Region "Row-Klasse"

      Public Class BUBERow
        Inherits BTbube.BUBEView.BUBETable.BUBERow

        Public Sub New(ByVal table As BUBETable)
          MyBase.New(table)
          Return
        End Sub

      End Class ' BUBERow

#End Region ' "Row-Klasse"

    End Class ' BUBETable


#End Region ' "Table-Klasse"

#Region "Row-Klasse"

    Public Class BUBERowView
      Inherits BTbube.BUBEView.BUBERowView

      Public Sub New(ByVal container As BUBEView, ByVal innerRow As BUBETable.BUBERow)
        MyBase.New(container, innerRow)
        Return
      End Sub

    End Class ' BUBERowView

#End Region ' "Row-Klasse"

  End Class ' BUBEView


End Namespace
