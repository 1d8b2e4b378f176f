' Specializes the BAHW document model for GUI use. The document takes a Dispatcher when it is
' constructed and supplies a BAHWView as its main row container. That view in turn builds a
' BAHWTable bound to the document, and the table's CreateChildTables registers its child tables,
' among them the BAHWST01Table defined further down. Each view and table overrides NewRow and
' RowType so that rows are created and reported as the P6 subclasses, and every class here reports
' IsGUICompatible as True.
Imports System.Windows.Threading
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces

Imports ObroFen.ComponentModel

Imports ObroFen.Data.Specialized.ModelDocument

Imports BTbahw = PO7DataClassLibrary.BaseTypes.P6.BAHW

Namespace P6.BAHW

  <ModelDocumentAttribute("P6.BAHW")> _
  Public Class BAHWDocument
    Inherits BTbahw.BAHWDocument
    Implements IGUIDataEnvironment

#Region "New"
    Public Sub New()
      MyBase.New()
      ' The dispatcher is fetched once, and the field is written nowhere else, so Dispatcher
      ' returns the same object for the document's whole lifetime.
      Me._Dispatcher = GetDispatcher()

    End Sub

#End Region ' "New"

#Region "Interface-Funktionen"

    Public Overrides Function CreateMetadataEnvironment() As IDataEnvironment
      Return New GUIMetadataEnvironment(Me)
    End Function

    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
      ' Passes Me so that the view's document constructor can create a BAHWTable bound to this
      ' document.
      Return New BAHWView(Me)
    End Function

    Public ReadOnly Property Dispatcher() As System.Windows.Threading.Dispatcher Implements Global.ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
      Get
        Return _Dispatcher
      End Get
    End Property

#End Region ' "Interface-Funktionen"

#Region "Felder"
    ''' <summary>
    ''' Backing field for Dispatcher; only the constructor assigns it.
    ''' </summary>
    Private _Dispatcher As System.Windows.Threading.Dispatcher
#End Region ' "Felder"

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property
  End Class ' BAHWDocument 

  Public Class BAHWView
    Inherits BTbahw.BAHWView

#Region "Construktoren"

    Public Sub New(ByVal document As BAHWDocument)
      ' Builds the table first and then delegates, so a view made from a document and a view made
      ' from an existing table end in the same base constructor.
      Me.New(New BAHWTable(document))
      Return
    End Sub

    Public Sub New(ByVal mt As BAHWTable)
      MyBase.New(mt)
      Return
    End Sub

    Public Sub New(ByVal parentRow As BAHWRowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
      Return
    End Sub

    Public Sub New(ByVal parentRow As BAHWTable.BAHWRow, ByVal relation As ModelRelation)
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
      ' DirectCast raises InvalidCastException if the inner row is not a BAHWRow, and Nothing
      ' passes through unchanged.
      Return New BAHWRowView(Me, DirectCast(innerRow, BAHWTable.BAHWRow))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(BAHWRowView)
      End Get
    End Property


#Region "Table-Klasse"

    Public Class BAHWTable
      Inherits BTbahw.BAHWView.BAHWTable

#Region "Konstruktoren"

      ''' <summary>
      ''' Clone uses this constructor to get an instance without a document; because it is
      ''' Protected, callers outside the class hierarchy cannot reach it.
      ''' </summary>
      Protected Sub New()
        MyBase.New()
        Return
      End Sub

      Public Sub New(ByVal document As BAHWDocument)
        MyBase.New(document)
        Return
      End Sub

#End Region 'Konstruktoren

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return Me.InitClone(New BAHWTable)
      End Function

      Protected Overrides Sub CreateChildTables()
        ' The local is only assigned and never read, so each line matters only through what that
        ' table's constructor does with Me as its parent; the tables are constructed in the order
        ' written.
        Dim tbl As ObroFen.Data.ModelTable
        ' BAHWST01Table is the P6 subclass from this file, while the other three child tables are
        ' base types used as they are.
        tbl = New BAHWST01View.BAHWST01Table(Me)
        tbl = New BTbahw.BAHWView.HWIDTable(Me)

        tbl = New BTbahw.BAHWView.USERDATAENIDBERTable(Me)
        tbl = New BTbahw.BAHWView.USERDATZUIDBERTable(Me)

      End Sub

      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        ' Both arguments are ignored: whatever relation or parent row comes in, the result is a
        ' new view over this whole table.
        Return New BAHWView(Me)
      End Function


      Public Overrides Function NewRow() As ModelRowBase
        ' The row class created here is the one RowType reports and the one BAHWView.NewRow casts
        ' inner rows to.
        Return Me.InitRow(New BAHWRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(BAHWRow)
        End Get
      End Property

#Region "Row-Klasse"
      Public Class BAHWRow
        Inherits BTbahw.BAHWView.BAHWTable.BAHWRow

        Public Sub New(ByVal table As BAHWTable)
          MyBase.New(table)
          Return
        End Sub

      End Class ' BAHWRow
#End Region ' "Row-Klasse"

    End Class ' BAHWTable

#End Region ' "Table-Klasse"

#Region "Row-Klasse"
    Public Class BAHWRowView
      Inherits BTbahw.BAHWView.BAHWRowView

      Public Sub New(ByVal container As BAHWView, ByVal innerRow As BAHWTable.BAHWRow)
        MyBase.New(container, innerRow)
        Return
      End Sub

    End Class ' BAHWRowView
#End Region ' "Row-Klasse"

  End Class ' BAHWView

  Public Class BAHWST01View
    Inherits BTbahw.BAHWST01View

#Region "Construktoren"

    Public Sub New(ByVal mt As BAHWST01Table)
      MyBase.New(mt)
      Return
    End Sub

    Public Sub New(ByVal parentRow As BAHWView.BAHWRowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
      Return
    End Sub

    Public Sub New(ByVal parentRow As BAHWView.BAHWTable.BAHWRow, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
      Return
    End Sub
    Public Sub New(ByVal parentRow As BAHWST01RowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
      Return
    End Sub

    Public Sub New(ByVal parentRow As BAHWST01Table.BAHWST01Row, ByVal relation As ModelRelation)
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
      ' Same cast rule as in BAHWView.NewRow: an inner row that is not a BAHWST01Row raises
      ' InvalidCastException.
      Return New BAHWST01RowView(Me, DirectCast(innerRow, BAHWST01Table.BAHWST01Row))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(BAHWST01RowView)
      End Get
    End Property


#Region "Table-Klasse"

    Public Class BAHWST01Table
      Inherits BTbahw.BAHWST01View.BAHWST01Table

#Region "Konstruktoren"

      Protected Sub New()
        MyBase.New()
        Return
      End Sub

      Public Sub New(ByVal parentTable As BAHWView.BAHWTable)
        MyBase.New(parentTable)
        Return
      End Sub

#End Region 'Konstruktoren

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The clone starts from the parameterless constructor and so has no parent table before
        ' InitClone handles it.
        Return Me.InitClone(New BAHWST01Table)
      End Function

      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        ' The first TypeOf match wins. A BAHW-level row view or row and a BAHWST01-level row view
        ' or row each reach their own constructor overload, and Nothing gives a view over the
        ' whole table with parentRelation unused.
        If parentRow Is Nothing Then
          Return New BAHWST01View(Me)
        ElseIf TypeOf parentRow Is BAHWView.BAHWRowView Then
          Return New BAHWST01View(DirectCast(parentRow, BAHWView.BAHWRowView), parentRelation)
        ElseIf TypeOf parentRow Is BAHWView.BAHWTable.BAHWRow Then
          Return New BAHWST01View(DirectCast(parentRow, BAHWView.BAHWTable.BAHWRow), parentRelation)
        ElseIf TypeOf parentRow Is BAHWST01RowView Then
          Return New BAHWST01View(DirectCast(parentRow, BAHWST01RowView), parentRelation)
        ElseIf TypeOf parentRow Is BAHWST01Table.BAHWST01Row Then
          Return New BAHWST01View(DirectCast(parentRow, BAHWST01Table.BAHWST01Row), parentRelation)
        Else
          ' Every other parent row type is left to the base implementation, and its result is
          ' returned unchanged.
          Return MyBase.CreateView(parentRelation, parentRow)
        End If

      End Function


      Public Overrides Function NewRow() As ModelRowBase
        ' Creates the row class that RowType reports and that BAHWST01View.NewRow expects to cast.
        Return Me.InitRow(New BAHWST01Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(BAHWST01Row)
        End Get
      End Property

#Region "Row-Klasse"
      Public Class BAHWST01Row
        Inherits BTbahw.BAHWST01View.BAHWST01Table.BAHWST01Row

        Public Sub New(ByVal table As BAHWST01Table)
          MyBase.New(table)
          Return
        End Sub

      End Class ' BAHWST01Row
#End Region ' "Row-Klasse"

    End Class ' BAHWST01Table

#End Region ' "Table-Klasse"

#Region "Row-Klasse"
    Public Class BAHWST01RowView
      Inherits BTbahw.BAHWST01View.BAHWST01RowView

      Public Sub New(ByVal container As BAHWST01View, ByVal innerRow As BAHWST01Table.BAHWST01Row)
        MyBase.New(container, innerRow)
        Return
      End Sub

    End Class ' BAHWST01RowView
#End Region ' "Row-Klasse"

  End Class ' BAHWST01View

End Namespace
