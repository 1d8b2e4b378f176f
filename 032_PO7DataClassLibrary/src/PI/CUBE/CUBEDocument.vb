' Connects the PI.CUBE model document to a tree of GUI-capable views, tables and rows, each a thin
' subclass of the matching base type in PO7DataClassLibrary.BaseTypes. The document creates a
' CUBEView as its main row container, and that view builds the root CUBETable. Each table's
' CreateChildTables then builds the tables beneath it: five under CUBE, TXTID under CUBEST01,
' COMBOBOXDEF and COMBOVARFIELD under CUBEST02, and three value tables under COMBOBOXDEF. Views
' wrap raw table rows into row views through NewRow, and most tables' CreateView picks a view
' constructor by the runtime type of the parent row.
Imports ObroFen
Imports ObroFen.Data.Specialized.ModelDocument

Imports System.Windows.Threading

Namespace PI.CUBE
  ''' <summary>
  ''' Representing a ModelDocument this class then can provide methods to access and manage
  ''' this document.
  ''' </summary>
  <ObroFen.ComponentModel.ModelDocument("PI.CUBE")>
  Public Class CUBEDocument
    Inherits PO7DataClassLibrary.BaseTypes.PI.CUBE.CUBEDocument
    Implements Data.Specialized.Interfaces.IGUIDataEnvironment

    ''' <summary>
    ''' The field initializer calls GetDispatcher once, when the document is constructed, and the
    ''' Dispatcher property never calls it again, so every caller gets this same instance for the
    ''' document's lifetime.
    ''' </summary>
    Private _Dispatcher As Dispatcher = GetDispatcher()

    ''' <summary>
    ''' Overriding this replaces the base metadata environment with a GUIMetadataEnvironment bound
    ''' to this document instance.
    ''' </summary>
    Public Overrides Function CreateMetadataEnvironment() As Data.Specialized.Interfaces.IDataEnvironment
      Return New GUIMetadataEnvironment(Me)
    End Function

    ''' <summary>
    ''' The main container is a CUBEView built from this document, and that constructor creates a
    ''' fresh CUBETable, so each document gets its own root table and table tree.
    ''' </summary>
    Protected Overrides Function CreateMainRowContainer() As Data.ModelRowContainer
      Return New CUBEView(Me)
    End Function

    ''' <summary>
    ''' Satisfies IGUIDataEnvironment.Dispatcher by returning the value captured at construction; it
    ''' is Nothing only if GetDispatcher returned Nothing.
    ''' </summary>
    Public ReadOnly Property Dispatcher As Dispatcher Implements Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
      Get
        Return _Dispatcher
      End Get
    End Property

    ''' <summary>
    ''' Marks the document as usable by GUI code; each view in this file reports the same.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible As Boolean
      Get
        Return True
      End Get
    End Property
  End Class

  ''' <summary>
  ''' Root view of the tree; its rows are CUBERowView objects, each wrapping a CUBETable.CUBERow.
  ''' </summary>
  Public Class CUBEView
    Inherits PO7DataClassLibrary.BaseTypes.PI.CUBE.CUBEView

    Public Sub New(ByVal document As CUBEDocument)
      ' MyClass.New binds to this class's own table constructor, so a view built from a document
      ' behaves exactly like one built from a newly created CUBETable.
      MyClass.New(New CUBETable(document))
    End Sub

    Public Sub New(ByVal mt As CUBETable)
      MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' The two parent-row constructors accept either a row view or a raw row of this same table,
    ''' but CUBETable.CreateView does not call them; it always uses the table constructor.
    ''' </summary>
    Public Sub New(ByVal parentRow As CUBERowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As CUBETable.CUBERow, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' The base hands in a raw row, and DirectCast throws InvalidCastException unless it is a
    ''' CUBETable.CUBERow, so this view must only be fed rows from a CUBETable.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
      Return New CUBERowView(Me, DirectCast(innerRow, CUBETable.CUBERow))
    End Function

    ''' <summary>
    ''' Must name the same type that NewRow produces; changing one without the other makes them
    ''' disagree.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(CUBERowView)
      End Get
    End Property

    Public Class CUBETable
      Inherits PO7DataClassLibrary.BaseTypes.PI.CUBE.CUBEView.CUBETable

      ''' <summary>
      ''' Protected so that only Clone and subclasses create a table without a document; Clone
      ''' passes this empty instance to InitClone.
      ''' </summary>
      Protected Sub New()
        MyBase.New()
      End Sub

      Public Sub New(ByVal document As CUBEDocument)
        MyBase.New(document)
      End Sub

      ''' <summary>
      ''' A new empty CUBETable is handed to InitClone, and whatever InitClone returns is the clone.
      ''' </summary>
      Public Overrides Function Clone() As Data.ModelTable
        Return InitClone(New CUBETable())
      End Function

      ''' <summary>
      ''' Each child table is constructed with Me as its parent table; the local is overwritten
      ''' every time and never read, so the lasting effect is what each child constructor does with
      ''' its parent, in the order shown here.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()
        'add child tables
        Dim childTable As Data.Specialized.ModelTable

        childTable = CType(New CUBEST01View.CUBEST01Table(Me), Data.Specialized.ModelTable)
        childTable = New CUBEST02View.CUBEST02Table(Me)
        childTable = New CUBEST03View.CUBEST03Table(Me)
        childTable = New CUBEView.USERDATZUIDBERTable(Me)
        childTable = New CUBEView.USERDATAENIDBERTable(Me)

      End Sub

      ''' <summary>
      ''' Neither parameter is consulted; every call returns a new top-level CUBEView over this
      ''' table, unlike the child tables below, which inspect the parent row.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        Return New CUBEView(Me)
      End Function

      ''' <summary>
      ''' Builds a CUBERow tied to this table and returns it only after InitRow has run on it.
      ''' </summary>
      Public Overrides Function NewRow() As Data.ModelRowBase
        Return InitRow(New CUBERow(Me))
      End Function

      ''' <summary>
      ''' The table reports the raw CUBERow type, while CUBEView reports CUBERowView; the two levels
      ''' intentionally name different row types.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(CUBERow)
        End Get
      End Property

      ''' <summary>
      ''' Adds no members; it gives tables and casts in this file a CUBE-specific row type to name.
      ''' </summary>
      Public Class CUBERow
        Inherits PO7DataClassLibrary.BaseTypes.PI.CUBE.CUBEView.CUBETable.CUBERow

        Public Sub New(ByVal table As CUBETable)
          MyBase.New(table)
        End Sub

      End Class
    End Class

    ''' <summary>
    ''' Pairs one CUBEView container with one CUBERow; CUBEView.NewRow is the place that creates
    ''' these.
    ''' </summary>
    Public Class CUBERowView
      Inherits PO7DataClassLibrary.BaseTypes.PI.CUBE.CUBEView.CUBERowView

      Public Sub New(ByVal container As CUBEView, ByVal innerRow As CUBEView.CUBETable.CUBERow)
        MyBase.New(container, innerRow)
      End Sub

    End Class
  End Class

  ''' <summary>
  ''' Child view of CUBE. Its parent-row constructors accept a row or row view either of CUBE or of
  ''' CUBEST01 itself.
  ''' </summary>
  Public Class CUBEST01View
    Inherits PO7DataClassLibrary.BaseTypes.PI.CUBE.CUBEST01View

    Public Sub New(ByVal mt As CUBEST01Table)
      MyBase.New(mt)
    End Sub

    Public Sub New(ByVal parentRow As CUBEView.CUBERowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As CUBEView.CUBETable.CUBERow, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' A parent of this view's own row types lets a CUBEST01 view sit under a CUBEST01 row.
    ''' </summary>
    Public Sub New(ByVal parentRow As CUBEST01RowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As CUBEST01Table.CUBEST01Row, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' DirectCast throws InvalidCastException unless the inner row is a CUBEST01Row.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
      Return New CUBEST01RowView(Me, DirectCast(innerRow, CUBEST01Table.CUBEST01Row))
    End Function

    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(CUBEST01RowView)
      End Get
    End Property

    Public Class CUBEST01Table
      Inherits PO7DataClassLibrary.BaseTypes.PI.CUBE.CUBEST01View.CUBEST01Table

      Protected Sub New()
        MyBase.New()
      End Sub

      ''' <summary>
      ''' The parent must be a CUBETable; CUBETable.CreateChildTables is the caller that passes
      ''' itself here.
      ''' </summary>
      Public Sub New(ByVal parentTable As CUBEView.CUBETable)
        MyBase.New(parentTable)
      End Sub

      ''' <summary>
      ''' Uses the protected constructor so InitClone receives a table with no parent.
      ''' </summary>
      Public Overrides Function Clone() As Data.ModelTable
        Return InitClone(New CUBEST01Table())
      End Function

      ''' <summary>
      ''' TXTIDTable is the only child built under this table; the unread local only receives it.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()

        'add child tables
        Dim childTable As Data.Specialized.ModelTable

        childTable = New TXTIDTable(Me)
      End Sub

      ''' <summary>
      ''' With no parent row this returns a top-level view. Otherwise the checks run in order and
      ''' the first matching type wins: for example, a CUBEView.CUBERowView parent yields a
      ''' CUBEST01View built from that row view and the relation.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        'If parentRow isn't nothing create corresponding data portion otherwise it is the first table, so the main container
        If parentRow Is Nothing Then Return New CUBEST01View(Me)

        If TypeOf parentRow Is CUBEView.CUBERowView Then
          Return New CUBEST01View(CType(parentRow, CUBEView.CUBERowView), parentRelation)
        End If

        If TypeOf parentRow Is CUBEView.CUBETable.CUBERow Then
          Return New CUBEST01View(CType(parentRow, CUBEView.CUBETable.CUBERow), parentRelation)
        End If

        If TypeOf parentRow Is CUBEST01View.CUBEST01RowView Then
          Return New CUBEST01View(CType(parentRow, CUBEST01View.CUBEST01RowView), parentRelation)
        End If

        If TypeOf parentRow Is CUBEST01View.CUBEST01Table.CUBEST01Row Then
          Return New CUBEST01View(CType(parentRow, CUBEST01View.CUBEST01Table.CUBEST01Row), parentRelation)

        End If

        ' A parent row of any type not tested above, such as a COMBOBOXDEFRow, is left to the base
        ' implementation.
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      ''' <summary>
      ''' The row passes through InitRow before return, as in every table here.
      ''' </summary>
      Public Overrides Function NewRow() As Data.ModelRowBase
        Return InitRow(New CUBEST01Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(CUBEST01Row)
        End Get
      End Property

      Public Class CUBEST01Row
        Inherits PO7DataClassLibrary.BaseTypes.PI.CUBE.CUBEST01View.CUBEST01Table.CUBEST01Row

        Public Sub New(ByVal table As CUBEST01Table)
          MyBase.New(table)
        End Sub

      End Class
    End Class

    Public Class CUBEST01RowView
      Inherits PO7DataClassLibrary.BaseTypes.PI.CUBE.CUBEST01View.CUBEST01RowView

      Public Sub New(ByVal container As CUBEST01View, ByVal innerRow As CUBEST01View.CUBEST01Table.CUBEST01Row)
        MyBase.New(container, innerRow)
      End Sub

    End Class
  End Class

  ''' <summary>
  ''' Second child view of CUBE, built the same way as CUBEST01View, with parents from CUBE or from
  ''' CUBEST02 itself.
  ''' </summary>
  Public Class CUBEST02View
    Inherits PO7DataClassLibrary.BaseTypes.PI.CUBE.CUBEST02View

    Public Sub New(ByVal mt As CUBEST02Table)
      MyBase.New(mt)
    End Sub

    Public Sub New(ByVal parentRow As CUBEView.CUBERowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As CUBEView.CUBETable.CUBERow, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As CUBEST02RowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As CUBEST02Table.CUBEST02Row, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' DirectCast throws InvalidCastException unless the inner row is a CUBEST02Row.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
      Return New CUBEST02RowView(Me, DirectCast(innerRow, CUBEST02Table.CUBEST02Row))
    End Function

    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(CUBEST02RowView)
      End Get
    End Property

    Public Class CUBEST02Table
      Inherits PO7DataClassLibrary.BaseTypes.PI.CUBE.CUBEST02View.CUBEST02Table

      Protected Sub New()
        MyBase.New()
      End Sub

      Public Sub New(ByVal parentTable As CUBEView.CUBETable)
        MyBase.New(parentTable)
      End Sub

      ''' <summary>
      ''' InitClone receives a parentless CUBEST02Table from the protected constructor.
      ''' </summary>
      Public Overrides Function Clone() As Data.ModelTable
        Return InitClone(New CUBEST02Table())
      End Function

      ''' <summary>
      ''' COMBOBOXDEF is constructed before COMBOVARFIELD; both receive this table as their parent.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()

        'add child tables
        Dim childTable As Data.Specialized.ModelTable

        childTable = New COMBOBOXDEFView.COMBOBOXDEFTable(Me)
        childTable = New COMBOVARFIELDTable(Me)
      End Sub

      ''' <summary>
      ''' Checks run in order: CUBE row view, CUBE row, own row view, own row. For example, a
      ''' CUBEST02Row parent matches the fourth test, and a row of an unrelated table falls through
      ''' to the base.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        'If parentRow isn't nothing create corresponding data portion otherwise it is the first table, so the main container
        If parentRow Is Nothing Then Return New CUBEST02View(Me)

        If TypeOf parentRow Is CUBEView.CUBERowView Then
          Return New CUBEST02View(CType(parentRow, CUBEView.CUBERowView), parentRelation)
        End If

        If TypeOf parentRow Is CUBEView.CUBETable.CUBERow Then
          Return New CUBEST02View(CType(parentRow, CUBEView.CUBETable.CUBERow), parentRelation)
        End If

        If TypeOf parentRow Is CUBEST02View.CUBEST02RowView Then
          Return New CUBEST02View(CType(parentRow, CUBEST02View.CUBEST02RowView), parentRelation)
        End If

        If TypeOf parentRow Is CUBEST02View.CUBEST02Table.CUBEST02Row Then
          Return New CUBEST02View(CType(parentRow, CUBEST02View.CUBEST02Table.CUBEST02Row), parentRelation)

        End If

        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      ''' <summary>
      ''' InitRow runs on the new CUBEST02Row before it is returned.
      ''' </summary>
      Public Overrides Function NewRow() As Data.ModelRowBase
        Return InitRow(New CUBEST02Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(CUBEST02Row)
        End Get
      End Property

      Public Class CUBEST02Row
        Inherits PO7DataClassLibrary.BaseTypes.PI.CUBE.CUBEST02View.CUBEST02Table.CUBEST02Row

        Public Sub New(ByVal table As CUBEST02Table)
          MyBase.New(table)
        End Sub

      End Class
    End Class

    Public Class CUBEST02RowView
      Inherits PO7DataClassLibrary.BaseTypes.PI.CUBE.CUBEST02View.CUBEST02RowView

      Public Sub New(ByVal container As CUBEST02View, ByVal innerRow As CUBEST02View.CUBEST02Table.CUBEST02Row)
        MyBase.New(container, innerRow)
      End Sub

    End Class
  End Class

  ''' <summary>
  ''' Child view of CUBEST02; its parents are rows or row views of CUBEST02 or of COMBOBOXDEF
  ''' itself, but never of CUBE.
  ''' </summary>
  Public Class COMBOBOXDEFView
    Inherits PO7DataClassLibrary.BaseTypes.PI.CUBE.COMBOBOXDEFView

    Public Sub New(ByVal mt As COMBOBOXDEFTable)
      MyBase.New(mt)
    End Sub

    Public Sub New(ByVal parentRow As CUBEST02View.CUBEST02RowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As CUBEST02View.CUBEST02Table.CUBEST02Row, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As COMBOBOXDEFRowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' DirectCast throws InvalidCastException unless the inner row is a COMBOBOXDEFRow.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
      Return New COMBOBOXDEFRowView(Me, DirectCast(innerRow, COMBOBOXDEFTable.COMBOBOXDEFRow))
    End Function

    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(COMBOBOXDEFRowView)
      End Get
    End Property

    Public Class COMBOBOXDEFTable
      Inherits PO7DataClassLibrary.BaseTypes.PI.CUBE.COMBOBOXDEFView.COMBOBOXDEFTable

      Protected Sub New()
        MyBase.New()
      End Sub

      ''' <summary>
      ''' Only a CUBEST02Table is accepted as parent, matching the call in
      ''' CUBEST02Table.CreateChildTables.
      ''' </summary>
      Public Sub New(ByVal parentTable As CUBEST02View.CUBEST02Table)
        MyBase.New(parentTable)
      End Sub

      ''' <summary>
      ''' InitClone receives a parentless COMBOBOXDEFTable from the protected constructor.
      ''' </summary>
      Public Overrides Function Clone() As Data.ModelTable
        Return InitClone(New COMBOBOXDEFTable())
      End Function

      ''' <summary>
      ''' Builds the three value tables in order 00, 01, 02, each with this table as parent.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()

        'add child tables
        Dim childTable As Data.Specialized.ModelTable

        childTable = New COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table(Me)
        childTable = New COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table(Me)
        childTable = New COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table(Me)
      End Sub

      ''' <summary>
      ''' A CUBEST02RowView parent matches the first typed test. A CUBEView row is not tested here,
      ''' so it reaches the base CreateView.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        'If parentRow isn't nothing create corresponding data portion otherwise it is the first table, so the main container
        If parentRow Is Nothing Then Return New COMBOBOXDEFView(Me)

        If TypeOf parentRow Is CUBEST02View.CUBEST02RowView Then
          Return New COMBOBOXDEFView(CType(parentRow, CUBEST02View.CUBEST02RowView), parentRelation)
        End If

        If TypeOf parentRow Is CUBEST02View.CUBEST02Table.CUBEST02Row Then
          Return New COMBOBOXDEFView(CType(parentRow, CUBEST02View.CUBEST02Table.CUBEST02Row), parentRelation)
        End If

        If TypeOf parentRow Is COMBOBOXDEFRowView Then
          Return New COMBOBOXDEFView(CType(parentRow, COMBOBOXDEFRowView), parentRelation)
        End If

        If TypeOf parentRow Is COMBOBOXDEFTable.COMBOBOXDEFRow Then
          Return New COMBOBOXDEFView(CType(parentRow, COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)

        End If

        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      ''' <summary>
      ''' InitRow runs on the new COMBOBOXDEFRow before it is returned.
      ''' </summary>
      Public Overrides Function NewRow() As Data.ModelRowBase
        Return InitRow(New COMBOBOXDEFRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(COMBOBOXDEFRow)
        End Get
      End Property

      Public Class COMBOBOXDEFRow
        Inherits PO7DataClassLibrary.BaseTypes.PI.CUBE.COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow

        Public Sub New(ByVal table As COMBOBOXDEFTable)
          MyBase.New(table)
        End Sub

      End Class
    End Class

    Public Class COMBOBOXDEFRowView
      Inherits PO7DataClassLibrary.BaseTypes.PI.CUBE.COMBOBOXDEFView.COMBOBOXDEFRowView

      Public Sub New(ByVal container As COMBOBOXDEFView, ByVal innerRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
        MyBase.New(container, innerRow)
      End Sub

    End Class
  End Class

  ''' <summary>
  ''' Child view of COMBOBOXDEF; its parents are rows or row views of COMBOBOXDEF or of this value
  ''' table itself.
  ''' </summary>
  Public Class COMBOBOXDEF_VALUEST00View
    Inherits PO7DataClassLibrary.BaseTypes.PI.CUBE.COMBOBOXDEF_VALUEST00View

    Public Sub New(ByVal mt As COMBOBOXDEF_VALUEST00Table)
      MyBase.New(mt)
    End Sub

    Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST00RowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' DirectCast throws InvalidCastException unless the inner row is a COMBOBOXDEF_VALUEST00Row.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
      Return New COMBOBOXDEF_VALUEST00RowView(Me, DirectCast(innerRow, COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row))
    End Function

    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(COMBOBOXDEF_VALUEST00RowView)
      End Get
    End Property

    ''' <summary>
    ''' Unlike the other tables in this file, this one does not override CreateChildTables, so it
    ''' creates no child tables of its own here.
    ''' </summary>
    Public Class COMBOBOXDEF_VALUEST00Table
      Inherits PO7DataClassLibrary.BaseTypes.PI.CUBE.COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table

      Protected Sub New()
        MyBase.New()
      End Sub

      ''' <summary>
      ''' The parent must be a COMBOBOXDEFTable; COMBOBOXDEFTable.CreateChildTables passes itself.
      ''' </summary>
      Public Sub New(ByVal parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
        MyBase.New(parentTable)
      End Sub

      ''' <summary>
      ''' InitClone receives a parentless COMBOBOXDEF_VALUEST00Table.
      ''' </summary>
      Public Overrides Function Clone() As Data.ModelTable
        Return InitClone(New COMBOBOXDEF_VALUEST00Table())
      End Function

      ''' <summary>
      ''' Same order as the other tables: parent row view, parent row, own row view, own row, then
      ''' the base. For example, a COMBOBOXDEFRow parent yields a view from the raw-row constructor.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        'If parentRow isn't nothing create corresponding data portion otherwise it is the first table, so the main container
        If parentRow Is Nothing Then Return New COMBOBOXDEF_VALUEST00View(Me)

        If TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
          Return New COMBOBOXDEF_VALUEST00View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
        End If

        If TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
          Return New COMBOBOXDEF_VALUEST00View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
        End If

        If TypeOf parentRow Is COMBOBOXDEF_VALUEST00RowView Then
          Return New COMBOBOXDEF_VALUEST00View(CType(parentRow, COMBOBOXDEF_VALUEST00RowView), parentRelation)
        End If

        If TypeOf parentRow Is COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row Then
          Return New COMBOBOXDEF_VALUEST00View(CType(parentRow, COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row), parentRelation)

        End If

        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      ''' <summary>
      ''' InitRow runs on the new value row before it is returned.
      ''' </summary>
      Public Overrides Function NewRow() As Data.ModelRowBase
        Return InitRow(New COMBOBOXDEF_VALUEST00Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(COMBOBOXDEF_VALUEST00Row)
        End Get
      End Property

      Public Class COMBOBOXDEF_VALUEST00Row
        Inherits PO7DataClassLibrary.BaseTypes.PI.CUBE.COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row

        Public Sub New(ByVal table As COMBOBOXDEF_VALUEST00Table)
          MyBase.New(table)
        End Sub

      End Class
    End Class

    ''' <summary>
    ''' Pairs a COMBOBOXDEF_VALUEST00View with one of its raw rows; COMBOBOXDEF_VALUEST00View.NewRow
    ''' creates these.
    ''' </summary>
    Public Class COMBOBOXDEF_VALUEST00RowView
      Inherits PO7DataClassLibrary.BaseTypes.PI.CUBE.COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView

      Public Sub New(ByVal container As COMBOBOXDEF_VALUEST00View, ByVal innerRow As COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row)
        MyBase.New(container, innerRow)
      End Sub

    End Class
  End Class

End Namespace
