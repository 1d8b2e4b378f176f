' Defines the PO.S009 document, whose main container is a single S009 view over a flat S009 table
' with two user-data child tables. The document returns a GUI metadata environment bound to
' itself. Through IGUIDataEnvironment it also exposes a dispatcher captured when the document is
' created. S009View's document constructor builds a new S009Table for that document, and the
' table's CreateView always returns an unparented view over itself. The view wraps each stored
' S009Row in an S009RowView through NewRow, with RowType naming that wrapper. New rows and clones
' pass through the inherited InitRow and InitClone helpers.
Imports System.Windows.Threading

Imports ObroFen.Data.Specialized.Interfaces
Imports ObroFen.ComponentModel
Imports ObroFen.Data

Imports PO7DataClassLibrary.BaseTypes.PO

Namespace PO.S009
  ''' <summary>
  ''' The ModelDocument attribute tags this class with the key "PO.S009".
  ''' </summary>
  <ModelDocument("PO.S009")> _
  Public Class S009Document
    Inherits BaseTypes.PO.S009.S009Document
    Implements IGUIDataEnvironment

    '#$CONDITIONAL_HOOKS

    Private _Dispatcher As Dispatcher = ObroFen.Data.Specialized.ModelDocument.GetDispatcher

    Public Overrides Function CreateMetadataEnvironment() As Global.ObroFen.Data.Specialized.Interfaces.IDataEnvironment
      Return New GUIMetadataEnvironment(Me)
    End Function

    ''' <summary>
    ''' Each call builds a new S009View, and through it a new S009Table, for this document.
    ''' </summary>
    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
      '#$BEGIN SUBCLASS
      Return New S009View(Me)
    End Function

    ''' <summary>
    ''' Returns the dispatcher captured by the field initialiser at construction, not one looked up
    ''' on each call.
    ''' </summary>
    Public ReadOnly Property Dispatcher() As Dispatcher Implements IGUIDataEnvironment.Dispatcher
      Get
        Return _Dispatcher
      End Get
    End Property

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

  End Class

  Public Partial Class S009View
    Inherits BaseTypes.PO.S009.S009View

    Public Sub New(ByVal document As S009Document)
      ' Creates the root table and delegates to the table constructor, so a document-based view
      ' always owns a new S009Table.
      Call Me.New(New S009Table(document))
    End Sub


    '#$CONDITIONAL_HOOKS

    Public Sub New(ByVal mt As S009Table)
      MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' These constructors bind an S009 view to rows that a relation links to an S009 row or row
    ''' view.
    ''' </summary>
    Public Sub New(ByVal parentRow As S009RowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As S009Table.S009Row, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    '#$BEGIN SUBCLASS
    Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
      ' CType throws InvalidCastException unless the inner row is an S009Row.
      Return New S009RowView(Me, CType(innerRow, S009Table.S009Row))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(S009RowView)
      End Get
    End Property

    Partial Public Class S009Table
      Inherits BaseTypes.PO.S009.S009View.S009Table

      '#$BEGIN SHARED

      Protected Sub New()
        ' Parentless constructor used only by Clone, which fills it through InitClone.
        MyBase.New()
      End Sub

      Public Sub New(ByVal document As S009Document)
        MyBase.New(document)
      End Sub

      Public Overrides Function Clone() As Data.ModelTable
        Return Me.InitClone(New S009Table)
      End Function

      Protected Overrides Sub CreateChildTables()
        ' Creates the two user-data child tables with this table as their parent; the locals are
        ' not read again.
        Dim zuidberTable As New S009View.USERDATZUIDBERTable(Me)
        Dim enidberTable As New S009View.USERDATAENIDBERTable(Me)
      End Sub

      Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As Data.ModelView
        ' Ignores both arguments, so the parent relation and parent row have no effect on the view
        ' returned.
        Return New S009View(Me)
      End Function

      Public Overrides Function NewRow() As Data.ModelRowBase
        ' InitRow prepares the row before callers receive it.
        Return Me.InitRow(New S009Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(S009Row)
        End Get
      End Property

      Partial Public Class S009Row
        Inherits BaseTypes.PO.S009.S009View.S009Table.S009Row

        '#$BEGIN COMMON

        Public Sub New(ByVal table As S009Table)
          MyBase.New(table)
        End Sub
        '#$END COMMON

      End Class

    End Class

    '#$BEGIN SUBCLASS
    Partial Public Class S009RowView
      Inherits BaseTypes.PO.S009.S009View.S009RowView

      '#$BEGIN COMMON

      Public Sub New(ByVal container As S009View, ByVal innerRow As S009Table.S009Row)
        MyBase.New(container, innerRow)
      End Sub

      '#$END COMMON

    End Class
  End Class
End Namespace
