' Defines the derived document and the tree of views, tables, rows and row views for the QUVI
' model. QUVIDocument creates a QUVIView as its main row container, and that view creates the root
' QUVITable for the document. The root table's CreateChildTables then constructs the child tables,
' among them QUVIST01Table, which builds QUVIST01ST01Table below itself. Below the root, each
' Table's CreateView chooses a View constructor from the runtime type of the parent row, and each
' View's NewRow wraps table rows in RowViews. The document also captures a dispatcher while it is
' constructed and exposes it through IGUIDataEnvironment.
Imports System.ComponentModel
Imports PO7BaseTypes = PO7DataClassLibrary.BaseTypes

Namespace PS.QUVI

  ''' <summary>
  ''' Document for this model. It supplies a GUI metadata environment, creates the main row
  ''' container, and holds the dispatcher that IGUIDataEnvironment requires.
  ''' </summary>
  <ObroFen.ComponentModel.ModelDocumentAttribute("PS.QUVI")>
  Public Class QUVIDocument
    Inherits PO7BaseTypes.PS.QUVI.QUVIDocument
    Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

#Region "Specialized Document"

#Region "Datenquelle erstellen"
    ''' <summary>
    ''' Returns a new GUIMetadataEnvironment bound to this document on every call, since nothing is
    ''' cached here.
    ''' </summary>
    Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
      Return New GUIMetadataEnvironment(Me)
    End Function
#End Region

#Region "Primären DataRowContainer erstellen"
    ''' <summary>
    ''' Builds a QUVIView from the document, and that view constructs a fresh QUVITable, so each
    ''' call produces a new root table as well as a new view.
    ''' </summary>
    Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
      Return New QUVIView(Me)
    End Function
#End Region

#Region "GUI-Thread"

    ''' <summary>
    ''' Assigned once in the constructor and never reassigned, so Dispatcher keeps returning the
    ''' value obtained at construction.
    ''' </summary>
    Private _Dispatcher As System.Windows.Threading.Dispatcher

    ''' <summary>
    ''' VB requires MyBase.New as the first statement, so the dispatcher is stored only after base
    ''' construction finishes. Any base-constructor code that reads Dispatcher through the interface
    ''' would see Nothing.
    ''' </summary>
    Public Sub New()
      MyBase.New()
      _Dispatcher = GetDispatcher()
    End Sub

    ''' <summary>
    ''' Returns the stored field, so the result does not depend on which thread asks for it.
    ''' </summary>
    Public ReadOnly Property Dispatcher As System.Windows.Threading.Dispatcher _
      Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
      Get
        Return _Dispatcher
      End Get
    End Property

#End Region

#End Region

#Region "Schnittstellen"

    ''' <summary>
    ''' Reports True unconditionally, like every view in this file.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible As Boolean
      Get
        Return True
      End Get
    End Property

#End Region

  End Class

  ''' <summary>
  ''' Root view. Unlike the other views it can be built from the document, and its parent-row
  ''' constructors accept only rows of its own table.
  ''' </summary>
  Public Class QUVIView
    Inherits PO7BaseTypes.PS.QUVI.QUVIView

#Region "Construktor"
    ''' <summary>
    ''' Chains to the table constructor with a new QUVITable, so every view made this way owns a
    ''' separate table instance.
    ''' </summary>
    Public Sub New(ByVal document As QUVIDocument)
      Me.New(New QUVITable(document))
    End Sub

    Public Sub New(ByVal mt As QUVITable)
      MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' Accepts only self-referencing parents, because no view level sits above this one.
    ''' </summary>
    Public Sub New(ByVal parentRow As QUVIRowView,
                   ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As QUVITable.QUVIRow,
                   ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

#End Region

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' Wraps a root row in a QUVIRowView, and the CType throws InvalidCastException if the row is
    ''' not a QUVIRow.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) _
      As ObroFen.Data.ModelRowBase
      Return New QUVIRowView(Me,
                                 CType(innerRow, QUVITable.QUVIRow))
    End Function

#Region "Tabelle"


    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(QUVIRowView)
      End Get
    End Property

    ''' <summary>
    ''' Root table, created from the document rather than from a parent table.
    ''' </summary>
    Public Class QUVITable
      Inherits PO7BaseTypes.PS.QUVI.QUVIView.QUVITable

#Region "Construktor"
      ''' <summary>
      ''' Reserved for Clone, which fills the empty instance through InitClone.
      ''' </summary>
      Protected Sub New()
      End Sub

      ''' <summary>
      ''' The document is the only link this table has upward.
      ''' </summary>
      Public Sub New(ByVal document As QUVIDocument)
        MyBase.New(document)
      End Sub

#End Region

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New QUVITable())
      End Function

      ''' <summary>
      ''' Constructs the eight child tables of the root, each with Me as parent. None of the locals
      ''' is read afterwards, so the constructor calls carry the whole effect. CONTEXTTable and
      ''' LISTIDTable are base types used directly. The two user-data tables are reached through
      ''' QUVIView, and the other four are named without the PO7BaseTypes prefix.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()
        Dim quvist01Table As QUVIST01View.QUVIST01Table

        ' Constructing QUVIST01Table gives it the chance to build its own children, including the
        ' third-level QUVIST01ST01Table, when its CreateChildTables runs.
        quvist01Table = New QUVIST01View.QUVIST01Table(Me)
        Dim st02Table As New QUVIST02View.QUVIST02Table(Me)
        Dim ENIDBER As New QUVIView.USERDATAENIDBERTable(Me)
        Dim ZUIDBER As New QUVIView.USERDATZUIDBERTable(Me)
        Dim contextTable As New PO7BaseTypes.PS.QUVI.QUVIView.CONTEXTTable(Me)
        Dim endActivityTable As New ENDACTIVITYView.ENDACTIVITYTable(Me)
        Dim listIdTable As New PO7BaseTypes.PS.QUVI.QUVIView.LISTIDTable(Me)
        Dim startActivityTable As New STARTACTIVITYView.STARTACTIVITYTable(Me)
      End Sub

      ''' <summary>
      ''' Ignores both arguments and always returns a view over this whole table. A caller that
      ''' passes a QUVIRow and a relation still gets a table-rooted view, not one bound to that row.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation,
                                           ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        Return New QUVIView(Me)
      End Function

      ''' <summary>
      ''' InitRow prepares the new QUVIRow before it is returned, so the root view's cast accepts
      ''' it.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New QUVIRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(QUVIRow)
        End Get
      End Property

#Region "QUVIRow"
      ''' <summary>
      ''' Row type of the root table; child views accept it as a parent row.
      ''' </summary>
      Public Class QUVIRow
        Inherits PO7BaseTypes.PS.QUVI.QUVIView.QUVITable.QUVIRow

#Region "Construktor"
        Public Sub New(ByVal table As QUVITable)
          MyBase.New(table)
        End Sub

#End Region

      End Class
#End Region

    End Class
#End Region

#Region "Listenview"

    ''' <summary>
    ''' Item type of the root view; child views also accept it as a parent.
    ''' </summary>
    Public Class QUVIRowView

      Inherits PO7BaseTypes.PS.QUVI.QUVIView.QUVIRowView

#Region "Construktor"
      Public Sub New(ByVal container As QUVIView, ByVal innerRow As QUVITable.QUVIRow)
        MyBase.New(container, innerRow)
      End Sub

#End Region

    End Class
#End Region

  End Class

  ''' <summary>
  ''' View of the first child table of the root. Its parents are root rows, in either form, or rows
  ''' of its own table.
  ''' </summary>
  Public Class QUVIST01View
    Inherits PO7BaseTypes.PS.QUVI.QUVIST01View

#Region "Construktor"
    ''' <summary>
    ''' Used by CreateView when no parent row is given.
    ''' </summary>
    Public Sub New(ByVal mt As QUVIST01Table)
      MyBase.New(mt)
    End Sub

    Public Sub New(ByVal parentRow As QUVIView.QUVIRowView,
                   ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As QUVIView.QUVITable.QUVIRow,
                   ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As QUVIST01RowView,
                   ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As QUVIST01Table.QUVIST01Row,
                   ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

#End Region

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' Only QUVIST01Row inner rows pass this cast; any other type throws.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) _
      As ObroFen.Data.ModelRowBase
      Return New QUVIST01RowView(Me,
                                 CType(innerRow, QUVIST01Table.QUVIST01Row))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(QUVIST01RowView)
      End Get
    End Property

#Region "Tabelle"

    Public Class QUVIST01Table
      Inherits PO7BaseTypes.PS.QUVI.QUVIST01View.QUVIST01Table

#Region "Construktor"
      ''' <summary>
      ''' Reserved for Clone.
      ''' </summary>
      Protected Sub New()
      End Sub

      Public Sub New(ByVal parentTable As QUVIView.QUVITable)
        MyBase.New(parentTable)
      End Sub

#End Region

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New QUVIST01Table())
      End Function

      ''' <summary>
      ''' Builds two children with Me as parent: the base USERCTRLTable and the derived
      ''' QUVIST01ST01Table. The latter is the only third level of this model.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()
        Dim userctrlTable As PO7BaseTypes.PS.QUVI.QUVIST01View.USERCTRLTable
        userctrlTable = New PO7BaseTypes.PS.QUVI.QUVIST01View.USERCTRLTable(Me)
        Dim st01Table As New QUVIST01ST01View.QUVIST01ST01Table(Me)
      End Sub

      ''' <summary>
      ''' Example: for a QUVIView.QUVIRowView parent, the second branch builds the view through the
      ''' QUVIRowView constructor with parentRelation. For a QUVIST01Row parent, the fifth branch
      ''' treats it as a self-relation.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation,
                                           ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView

        If parentRow Is Nothing Then
          Return New QUVIST01View(Me)
        ElseIf TypeOf parentRow Is QUVIView.QUVIRowView Then
          Return New QUVIST01View(CType(parentRow, QUVIView.QUVIRowView),
                                parentRelation)
        ElseIf TypeOf parentRow Is QUVIView.QUVITable.QUVIRow Then
          Return New QUVIST01View(CType(parentRow, QUVIView.QUVITable.QUVIRow),
                                parentRelation)
        ElseIf TypeOf parentRow Is QUVIST01View.QUVIST01RowView Then
          Return New QUVIST01View(CType(parentRow, QUVIST01View.QUVIST01RowView),
                                parentRelation)
        ElseIf TypeOf parentRow Is QUVIST01View.QUVIST01Table.QUVIST01Row Then
          Return New QUVIST01View(CType(parentRow, QUVIST01View.QUVIST01Table.QUVIST01Row),
                                parentRelation)
        Else
          ' Any other parent type, for example a QUVIST02 row, is left to the base implementation.
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      ''' <summary>
      ''' The new row is initialized by InitRow before the caller sees it.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New QUVIST01Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(QUVIST01Row)
        End Get
      End Property

#Region "QUVIST01Row"

      ''' <summary>
      ''' Row type of the first child table; the third-level view accepts it as a parent.
      ''' </summary>
      Public Class QUVIST01Row
        Inherits PO7BaseTypes.PS.QUVI.QUVIST01View.QUVIST01Table.QUVIST01Row

#Region "Construktor"
        Public Sub New(ByVal table As QUVIST01Table)
          MyBase.New(table)
        End Sub

#End Region

      End Class
#End Region

    End Class
#End Region

#Region "Listenview"

    ''' <summary>
    ''' Item that QUVIST01View creates for each row; it is also a valid parent for QUVIST01ST01View.
    ''' </summary>
    Public Class QUVIST01RowView

      Inherits PO7BaseTypes.PS.QUVI.QUVIST01View.QUVIST01RowView

#Region "Construktor"
      Public Sub New(ByVal container As QUVIST01View, ByVal innerRow As QUVIST01Table.QUVIST01Row)
        MyBase.New(container, innerRow)
      End Sub

#End Region

    End Class
#End Region

  End Class

  ''' <summary>
  ''' Third-level view. Its parents are QUVIST01 rows or its own rows, and root rows never bind to
  ''' it directly.
  ''' </summary>
  Public Class QUVIST01ST01View
    Inherits PO7BaseTypes.PS.QUVI.QUVIST01ST01View

#Region "Construktor"
    ''' <summary>
    ''' Table-rooted form, chosen when CreateView receives no parent row.
    ''' </summary>
    Public Sub New(ByVal mt As QUVIST01ST01Table)
      MyBase.New(mt)
    End Sub

    Public Sub New(ByVal parentRow As QUVIST01View.QUVIST01RowView,
                   ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As QUVIST01View.QUVIST01Table.QUVIST01Row,
                   ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As QUVIST01ST01RowView,
                   ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As QUVIST01ST01Table.QUVIST01ST01Row,
                   ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

#End Region

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' The cast admits only QUVIST01ST01Row and throws on anything else.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) _
      As ObroFen.Data.ModelRowBase
      Return New QUVIST01ST01RowView(Me,
                                 CType(innerRow, QUVIST01ST01Table.QUVIST01ST01Row))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(QUVIST01ST01RowView)
      End Get
    End Property

#Region "Tabelle"

    Public Class QUVIST01ST01Table
      Inherits PO7BaseTypes.PS.QUVI.QUVIST01ST01View.QUVIST01ST01Table

#Region "Construktor"
      ''' <summary>
      ''' Reserved for Clone.
      ''' </summary>
      Protected Sub New()
      End Sub

      ''' <summary>
      ''' The parent must be a QUVIST01Table, which places this table two levels below the root.
      ''' </summary>
      Public Sub New(ByVal parentTable As QUVIST01View.QUVIST01Table)
        MyBase.New(parentTable)
      End Sub

#End Region

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New QUVIST01ST01Table())
      End Function

      ''' <summary>
      ''' A QUVIView.QUVIRow passed here matches none of the four branches and goes to the base,
      ''' because this table only recognizes QUVIST01 rows and its own rows.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation,
                                           ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView

        If parentRow Is Nothing Then
          Return New QUVIST01ST01View(Me)
        ElseIf TypeOf parentRow Is QUVIST01View.QUVIST01RowView Then
          Return New QUVIST01ST01View(CType(parentRow, QUVIST01View.QUVIST01RowView),
                                  parentRelation)
        ElseIf TypeOf parentRow Is QUVIST01View.QUVIST01Table.QUVIST01Row Then
          Return New QUVIST01ST01View(CType(parentRow, QUVIST01View.QUVIST01Table.QUVIST01Row),
                                parentRelation)
        ElseIf TypeOf parentRow Is QUVIST01ST01View.QUVIST01ST01RowView Then
          Return New QUVIST01ST01View(CType(parentRow, QUVIST01ST01View.QUVIST01ST01RowView),
                                parentRelation)
        ElseIf TypeOf parentRow Is QUVIST01ST01View.QUVIST01ST01Table.QUVIST01ST01Row Then
          Return New QUVIST01ST01View(CType(parentRow, QUVIST01ST01View.QUVIST01ST01Table.QUVIST01ST01Row),
                                parentRelation)
        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      ''' <summary>
      ''' InitRow prepares the new row before it is returned.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New QUVIST01ST01Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(QUVIST01ST01Row)
        End Get
      End Property

#Region "QUVIST01ST01Row"

      Public Class QUVIST01ST01Row
        Inherits PO7BaseTypes.PS.QUVI.QUVIST01ST01View.QUVIST01ST01Table.QUVIST01ST01Row

#Region "Construktor"
        Public Sub New(ByVal table As QUVIST01ST01Table)
          MyBase.New(table)
        End Sub

#End Region

      End Class
#End Region

    End Class
#End Region

#Region "Listenview"

    ''' <summary>
    ''' Wraps one third-level row for display within its owning view.
    ''' </summary>
    Public Class QUVIST01ST01RowView

      Inherits PO7BaseTypes.PS.QUVI.QUVIST01ST01View.QUVIST01ST01RowView

#Region "Construktor"
      Public Sub New(ByVal container As QUVIST01ST01View, ByVal innerRow As QUVIST01ST01Table.QUVIST01ST01Row)
        MyBase.New(container, innerRow)
      End Sub

#End Region

    End Class
#End Region

  End Class

  ''' <summary>
  ''' Second child view of the root. It takes the same parents as QUVIST01View, but its table does
  ''' not override CreateChildTables, so it adds no child tables here.
  ''' </summary>
  Public Class QUVIST02View
    Inherits PO7BaseTypes.PS.QUVI.QUVIST02View

#Region "Construktor"
    Public Sub New(ByVal mt As QUVIST02Table)
      MyBase.New(mt)
    End Sub

    Public Sub New(ByVal parentRow As QUVIView.QUVIRowView,
                   ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As QUVIView.QUVITable.QUVIRow,
                   ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As QUVIST02RowView,
                   ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As QUVIST02Table.QUVIST02Row,
                   ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

#End Region

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' Rows other than QUVIST02Row make this cast throw.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) _
      As ObroFen.Data.ModelRowBase
      Return New QUVIST02RowView(Me,
                                 CType(innerRow, QUVIST02Table.QUVIST02Row))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(QUVIST02RowView)
      End Get
    End Property

#Region "Tabelle"

    Public Class QUVIST02Table
      Inherits PO7BaseTypes.PS.QUVI.QUVIST02View.QUVIST02Table

#Region "Construktor"
      ''' <summary>
      ''' Reserved for Clone.
      ''' </summary>
      Protected Sub New()
      End Sub

      Public Sub New(ByVal parentTable As QUVIView.QUVITable)
        MyBase.New(parentTable)
      End Sub

#End Region

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New QUVIST02Table())
      End Function

      ''' <summary>
      ''' Checks parentRow in this order: Nothing, then root row view, root row, own row view and
      ''' own row. Anything else goes to the base.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation,
                                           ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView

        If parentRow Is Nothing Then
          Return New QUVIST02View(Me)
        ElseIf TypeOf parentRow Is QUVIView.QUVIRowView Then
          Return New QUVIST02View(CType(parentRow, QUVIView.QUVIRowView),
                                  parentRelation)
        ElseIf TypeOf parentRow Is QUVIView.QUVITable.QUVIRow Then
          Return New QUVIST02View(CType(parentRow, QUVIView.QUVITable.QUVIRow),
                                  parentRelation)
        ElseIf TypeOf parentRow Is QUVIST02View.QUVIST02RowView Then
          Return New QUVIST02View(CType(parentRow, QUVIST02View.QUVIST02RowView),
                                parentRelation)
        ElseIf TypeOf parentRow Is QUVIST02View.QUVIST02Table.QUVIST02Row Then
          Return New QUVIST02View(CType(parentRow, QUVIST02View.QUVIST02Table.QUVIST02Row),
                                parentRelation)
        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      ''' <summary>
      ''' InitRow runs on the new QUVIST02Row before it reaches callers.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New QUVIST02Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(QUVIST02Row)
        End Get
      End Property

#Region "QUVIST02Row"

      Public Class QUVIST02Row
        Inherits PO7BaseTypes.PS.QUVI.QUVIST02View.QUVIST02Table.QUVIST02Row

#Region "Construktor"
        Public Sub New(ByVal table As QUVIST02Table)
          MyBase.New(table)
        End Sub

#End Region

      End Class
#End Region

    End Class
#End Region

#Region "Listenview"

    ''' <summary>
    ''' Item that QUVIST02View creates for each row of QUVIST02Table.
    ''' </summary>
    Public Class QUVIST02RowView

      Inherits PO7BaseTypes.PS.QUVI.QUVIST02View.QUVIST02RowView

#Region "Construktor"
      Public Sub New(ByVal container As QUVIST02View, ByVal innerRow As QUVIST02Table.QUVIST02Row)
        MyBase.New(container, innerRow)
      End Sub

#End Region

    End Class
#End Region

  End Class

End Namespace
