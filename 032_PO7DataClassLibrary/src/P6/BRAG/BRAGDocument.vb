' Adapts the BRAG document model for GUI use along the same lines as the other P6 documents. The
' document keeps the Dispatcher obtained during construction and creates a BRAGView as its main
' row container, and that view creates a BRAGTable tied to the document. The table's
' CreateChildTables attaches a BRAGST01Table, which is specialized here as well, plus three child
' tables of base types. Views and tables override NewRow and RowType in pairs so that rows are
' created and reported as the P6 subclasses, and each class answers IsGUICompatible with True.
Imports System.ComponentModel
Imports System.Windows.Threading
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces

Imports ObroFen.Data.Specialized.ModelDocument

Imports BTbrag = PO7DataClassLibrary.BaseTypes.P6.BRAG
Imports ObroFen.ComponentModel

Namespace P6.BRAG

  <ModelDocumentAttribute("P6.BRAG")> _
  Public Class BRAGDocument
    Inherits BTbrag.BRAGDocument
    Implements IGUIDataEnvironment


#Region "New"
    Public Sub New()
      MyBase.New()
      ' The dispatcher is read a single time here; no other code in the class writes the field, so
      ' every later read of Dispatcher sees this object.
      Me._Dispatcher = GetDispatcher()
    End Sub

#End Region ' "New"

#Region "Interface-Funktionen"

    Public Overrides Function CreateMetadataEnvironment() As IDataEnvironment
      Return New GUIMetadataEnvironment(Me)
    End Function

    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
      ' Handing over Me lets the view's document constructor create the BRAGTable for this
      ' document.
      Return New BRAGView(Me)
    End Function

    Public ReadOnly Property Dispatcher() As System.Windows.Threading.Dispatcher Implements Global.ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
      Get
        Return _Dispatcher
      End Get
    End Property


#End Region ' "Interface-Funktionen"

#Region "Felder"
    ''' <summary>
    ''' Backing field for Dispatcher, set in the constructor only.
    ''' </summary>
    Private _Dispatcher As System.Windows.Threading.Dispatcher
#End Region ' "Felder"

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property
  End Class

  Public Class BRAGView
    Inherits BTbrag.BRAGView

#Region "Construktoren"

    Public Sub New(ByVal document As BRAGDocument)
      ' Creates the table and then chains to the table constructor, so both ways of making a
      ' top-level view share one base constructor.
      Me.New(New BRAGTable(document))
      Return
    End Sub

    Public Sub New(ByVal mt As BRAGTable)
      MyBase.New(mt)
      Return
    End Sub

    Public Sub New(ByVal parentRow As BRAGRowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
      Return
    End Sub

    Public Sub New(ByVal parentRow As BRAGTable.BRAGRow, ByVal relation As ModelRelation)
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
      ' An inner row that is not a BRAGRow makes DirectCast raise InvalidCastException, and
      ' Nothing is passed on unchanged.
      Return New BRAGRowView(Me, DirectCast(innerRow, BRAGTable.BRAGRow))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(BRAGRowView)
      End Get
    End Property


#Region "Table-Klasse"

    Public Class BRAGTable
      Inherits BTbrag.BRAGView.BRAGTable

#Region "Konstruktoren"

      ''' <summary>
      ''' Only Clone calls this constructor, to obtain a table with no document; being Protected, it
      ''' is closed to outside callers.
      ''' </summary>
      Protected Sub New()
        MyBase.New()
        Return
      End Sub


      Public Sub New(ByVal document As BRAGDocument)
        MyBase.New(document)
        Return
      End Sub

#End Region 'Konstruktoren

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return Me.InitClone(New BRAGTable)
      End Function

      Protected Overrides Sub CreateChildTables()
        ' The variable is never read after assignment, so each table counts only through what its
        ' constructor does with Me as parent; construction follows the order of the lines.
        Dim tbl As ObroFen.Data.ModelTable
        ' BRAGST01Table is the P6 subclass declared below, while the USERDATAENIDBER,
        ' USERDATZUIDBER and WAESL tables come straight from the base types.
        tbl = New BRAGST01View.BRAGST01Table(Me)

        tbl = New BTbrag.BRAGView.USERDATAENIDBERTable(Me)
        tbl = New BTbrag.BRAGView.USERDATZUIDBERTable(Me)

        tbl = New BTbrag.BRAGView.WAESLTable(Me)
      End Sub

      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        ' Neither parentRelation nor parentRow affects the result; every call returns a fresh view
        ' over this whole table.
        Return New BRAGView(Me)
      End Function


      Public Overrides Function NewRow() As ModelRowBase
        ' Creates the same row class that RowType names and that BRAGView.NewRow casts to.
        Return Me.InitRow(New BRAGRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(BRAGRow)
        End Get
      End Property

#Region "Row-Klasse"
      Public Class BRAGRow
        Inherits BTbrag.BRAGView.BRAGTable.BRAGRow

        Public Sub New(ByVal table As BRAGTable)
          MyBase.New(table)
          Return
        End Sub

      End Class ' BRAGRow
#End Region ' "Row-Klasse"

    End Class ' BRAGTable

#End Region ' "Table-Klasse"

#Region "Row-Klasse"
    Public Class BRAGRowView
      Inherits BTbrag.BRAGView.BRAGRowView

      Public Sub New(ByVal container As BRAGView, ByVal innerRow As BRAGTable.BRAGRow)
        MyBase.New(container, innerRow)
        Return
      End Sub

    End Class ' BRAGRowView
#End Region ' "Row-Klasse"

  End Class ' BRAGView


  Public Class BRAGST01View
    Inherits BTbrag.BRAGST01View

#Region "Construktoren"

    Public Sub New(ByVal mt As BRAGST01Table)
      MyBase.New(mt)
      Return
    End Sub

    Public Sub New(ByVal parentRow As BRAGView.BRAGRowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
      Return
    End Sub

    Public Sub New(ByVal parentRow As BRAGView.BRAGTable.BRAGRow, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
      Return
    End Sub
    Public Sub New(ByVal parentRow As BRAGST01RowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
      Return
    End Sub

    Public Sub New(ByVal parentRow As BRAGST01Table.BRAGST01Row, ByVal relation As ModelRelation)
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
      ' An inner row of any type other than BRAGST01Row fails the DirectCast with
      ' InvalidCastException.
      Return New BRAGST01RowView(Me, DirectCast(innerRow, BRAGST01Table.BRAGST01Row))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(BRAGST01RowView)
      End Get
    End Property

#Region "Table-Klasse"

    Public Class BRAGST01Table
      Inherits BTbrag.BRAGST01View.BRAGST01Table

#Region "Konstruktoren"

      Protected Sub New()
        MyBase.New()
        Return
      End Sub

      Public Sub New(ByVal parentTable As BRAGView.BRAGTable)
        MyBase.New(parentTable)
        Return
      End Sub

#End Region 'Konstruktoren

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' Built with the parameterless constructor, so the instance has no parent table when
        ' InitClone receives it.
        Return Me.InitClone(New BRAGST01Table)
      End Function

      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        ' The earliest matching test decides. Rows and row views from the BRAG level and from
        ' BRAGST01 itself each go to their own overload, while Nothing gives a view over the whole
        ' table and parentRelation is not used.
        If parentRow Is Nothing Then
          Return New BRAGST01View(Me)
        ElseIf TypeOf parentRow Is BRAGView.BRAGRowView Then
          Return New BRAGST01View(DirectCast(parentRow, BRAGView.BRAGRowView), parentRelation)
        ElseIf TypeOf parentRow Is BRAGView.BRAGTable.BRAGRow Then
          Return New BRAGST01View(DirectCast(parentRow, BRAGView.BRAGTable.BRAGRow), parentRelation)
        ElseIf TypeOf parentRow Is BRAGST01RowView Then
          Return New BRAGST01View(DirectCast(parentRow, BRAGST01RowView), parentRelation)
        ElseIf TypeOf parentRow Is BRAGST01Table.BRAGST01Row Then
          Return New BRAGST01View(DirectCast(parentRow, BRAGST01Table.BRAGST01Row), parentRelation)
        Else
          ' Any parent row type not listed above goes to the base implementation, whose view is
          ' returned as it is.
          Return MyBase.CreateView(parentRelation, parentRow)
        End If

      End Function


      Public Overrides Function NewRow() As ModelRowBase
        ' The row class made here matches RowType and the cast in BRAGST01View.NewRow.
        Return Me.InitRow(New BRAGST01Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(BRAGST01Row)
        End Get
      End Property

#Region "Row-Klasse"
      Public Class BRAGST01Row
        Inherits BTbrag.BRAGST01View.BRAGST01Table.BRAGST01Row

        Public Sub New(ByVal table As BRAGST01Table)
          MyBase.New(table)
          Return
        End Sub

      End Class ' BRAGST01Row
#End Region ' "Row-Klasse"

    End Class ' BRAGST01Table

#End Region ' "Table-Klasse"

#Region "Row-Klasse"
    Public Class BRAGST01RowView
      Inherits BTbrag.BRAGST01View.BRAGST01RowView

      Public Sub New(ByVal container As BRAGST01View, ByVal innerRow As BRAGST01Table.BRAGST01Row)
        MyBase.New(container, innerRow)
        Return
      End Sub

    End Class ' BRAGST01RowView
#End Region ' "Row-Klasse"

  End Class ' BRAGST01View


End Namespace
