' Defines the PO.CASC document and its row containers: a root CASC table and view, and a CASCST01
' table whose rows form a tree through a relation back onto itself. The document supplies its main
' container as a CASCView built on a new CASCTable. It also supplies a GUI metadata environment
' and a dispatcher taken when the document is created, and it sets its apartment state to
' single-threaded in its constructor. CASCTable creates the CASCST01 table and two user-data
' tables as its children. Row classes answer CreateSelfRelationView by choosing a view class from
' the relation's child table. CASCST01View uses a self-relation row collection, so its rows can be
' presented along the PKEY to PARENTROW hierarchy set up in InitClass. Views wrap stored rows in
' row-view objects through NewRow, and each RowType property reports the type that the matching
' NewRow builds.
Imports System.Threading
Imports System.Windows.Threading

Imports ObroFen.Data.Specialized.Interfaces
Imports ObroFen.ComponentModel
Imports ObroFen.Data

Imports PO7DataClassLibrary.BaseTypes.PO

Namespace PO.CASC
  ''' <summary>
  ''' The ModelDocument attribute tags this class with the key "PO.CASC".
  ''' </summary>
  <ModelDocument("PO.CASC")> _
  Public Class CASCDocument
    Inherits BaseTypes.PO.CASC.CASCDocument
    Implements IGUIDataEnvironment

    '#$CONDITIONAL_HOOKS

    Private _Dispatcher As Dispatcher = ObroFen.Data.Specialized.ModelDocument.GetDispatcher

    ''' <summary>
    ''' Gives the document a GUIMetadataEnvironment bound to itself instead of the inherited
    ''' environment.
    ''' </summary>
    Public Overrides Function CreateMetadataEnvironment() As Global.ObroFen.Data.Specialized.Interfaces.IDataEnvironment
      Return New GUIMetadataEnvironment(Me)
    End Function

    ''' <summary>
    ''' The main container is always a new CASCView, which in turn builds a fresh CASCTable for this
    ''' document.
    ''' </summary>
    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
      '#$BEGIN SUBCLASS
      Return New CASCView(Me)
    End Function

    ''' <summary>
    ''' Exposes, through IGUIDataEnvironment, the dispatcher captured in the field initialiser when
    ''' the document was constructed; it is not looked up again on later calls.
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

    ''' <summary>
    ''' The base constructor runs first, then the inherited ApartmentState is set to single-threaded
    ''' apartment, so this value replaces whatever the base set.
    ''' </summary>
    Public Sub New()
      Call MyBase.New()
      ApartmentState = ApartmentState.STA
    End Sub
  End Class

  Public Partial Class CASCView
    Inherits BaseTypes.PO.CASC.CASCView

    Public Sub New(ByVal document As CASCDocument)
      ' Creates the root table for the document and delegates to the table constructor, so every
      ' document-based view owns a new CASCTable.
      Call Me.New(New CASCTable(document))
    End Sub


    '#$CONDITIONAL_HOOKS

    Public Sub New(ByVal mt As CASCTable)
      MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' These constructors bind a CASC view to rows linked from a CASC row or row view, as used by
    ''' CreateSelfRelationView.
    ''' </summary>
    Public Sub New(ByVal parentRow As CASCRowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As CASCTable.CASCRow, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    '#$BEGIN SUBCLASS
    Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
      ' CType throws InvalidCastException unless the inner row is a CASCRow.
      Return New CASCRowView(Me, CType(innerRow, CASCTable.CASCRow))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(CASCRowView)
      End Get
    End Property

    Partial Public Class CASCTable
      Inherits BaseTypes.PO.CASC.CASCView.CASCTable

      '#$BEGIN SHARED

      Protected Sub New()
        MyBase.New()
      End Sub

      ''' <summary>
      ''' Root table constructor: the table belongs directly to the document, not to a parent table.
      ''' </summary>
      Public Sub New(ByVal document As CASCDocument)
        MyBase.New(document)
      End Sub

      Public Overrides Function Clone() As Data.ModelTable
        ' A blank CASCTable is filled by InitClone so the copy keeps this concrete type.
        Return Me.InitClone(New CASCTable)
      End Function

      Protected Overrides Sub CreateChildTables()
        ' Builds the three child tables with this table as parent; the locals are not used
        ' afterwards.
        Dim cascst01Table As New CASCST01View.CASCST01Table(Me)
        Dim zuidberTable As New CASCView.USERDATZUIDBERTable(Me)
        Dim enidberTable As New CASCView.USERDATAENIDBERTable(Me)
      End Sub

      Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As Data.ModelView
        ' Both arguments are ignored, so every view requested from this table is an unparented
        ' CASCView over it.
        Return New CASCView(Me)
      End Function

      Public Overrides Function NewRow() As Data.ModelRowBase
        Return Me.InitRow(New CASCRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(CASCRow)
        End Get
      End Property

      Partial Public Class CASCRow
        Inherits BaseTypes.PO.CASC.CASCView.CASCTable.CASCRow

        '#$BEGIN COMMON

        Public Sub New(ByVal table As CASCTable)
          MyBase.New(table)
        End Sub
        Protected Overrides Function CreateSelfRelationView(ByVal selfRelation As Data.ModelRelation) As Data.ModelView
          ' Select Case True takes the first true case. The Nothing test must stay first so that
          ' ChildTable is never read from a null relation. A relation whose child table is neither
          ' CASCTable nor CASCST01Table reaches the base call through the empty Case Else.
          Select Case True
            Case selfRelation Is Nothing
              Return Nothing
            Case TypeOf selfRelation.ChildTable Is CASCTable
              Return New CASCView(Me, selfRelation)
            Case TypeOf selfRelation.ChildTable Is CASCST01View.CASCST01Table
              Return New CASCST01View(Me, selfRelation)
            Case Else
          End Select
          Return MyBase.CreateSelfRelationView(selfRelation)
        End Function
        '#$END COMMON

      End Class

    End Class

    '#$BEGIN SUBCLASS
    Partial Public Class CASCRowView
      Inherits BaseTypes.PO.CASC.CASCView.CASCRowView

      '#$BEGIN COMMON

      Public Sub New(ByVal container As CASCView, ByVal innerRow As CASCTable.CASCRow)
        MyBase.New(container, innerRow)
      End Sub

      '#$END COMMON

    End Class
  End Class

  Public Partial Class CASCST01View
    Inherits BaseTypes.PO.CASC.CASCST01View

    '#$CONDITIONAL_HOOKS

    Public Sub New(ByVal mt As CASCST01Table)
      ' CASCST01 views can hang under a CASC row or row view, or under a CASCST01 row for the
      ' self-relation.
      MyBase.New(mt)
    End Sub
    Public Sub New(ByVal parentRow As CASCView.CASCRowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As CASCView.CASCTable.CASCRow, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As CASCST01RowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As CASCST01Table.CASCST01Row, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    '#$BEGIN SUBCLASS
    Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
      ' CType throws InvalidCastException unless the inner row is a CASCST01Row.
      Return New CASCST01RowView(Me, CType(innerRow, CASCST01Table.CASCST01Row))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(CASCST01RowView)
      End Get
    End Property

    ''' <summary>
    ''' Replaces the default row collection with the self-relation collection, which is what lets
    ''' this view follow the parent-child links among CASCST01 rows.
    ''' </summary>
    Protected Overrides Function CreateRowCollection() As Collections.ModelRowCollection
      Return New ModelView.SelfRelationModelRowViewCollection(Me)
    End Function

    Partial Public Class CASCST01Table
      Inherits BaseTypes.PO.CASC.CASCST01View.CASCST01Table

      '#$BEGIN SHARED

      Friend Const csSelfRelation As String = "CASCST01_CASCST01"

      ''' <summary>
      ''' Parentless constructor for Clone, which fills it through InitClone.
      ''' </summary>
      Protected Sub New()
        MyBase.New()
      End Sub

      Public Sub New(ByVal parentTable As CASCView.CASCTable)
        MyBase.New(parentTable)
      End Sub

      Public Overrides Function Clone() As Data.ModelTable
        Return Me.InitClone(New CASCST01Table)
      End Function

      Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As Data.ModelView
        ' The first matching parent type wins: Nothing gives an unparented view, and CASC or
        ' CASCST01 rows or row views pick their constructors. Anything else goes to the base
        ' class.
        If parentRow Is Nothing Then
          Return New CASCST01View(Me)
        ElseIf TypeOf parentRow Is CASCView.CASCRowView Then
          Return New CASCST01View(CType(parentRow, CASCView.CASCRowView), parentRelation)
        ElseIf TypeOf parentRow Is CASCView.CASCTable.CASCRow Then
          Return New CASCST01View(CType(parentRow, CASCView.CASCTable.CASCRow), parentRelation)
        ElseIf TypeOf parentRow Is CASCST01RowView Then
          Return New CASCST01View(CType(parentRow, CASCST01RowView), parentRelation)
        ElseIf TypeOf parentRow Is CASCST01Table.CASCST01Row Then
          Return New CASCST01View(CType(parentRow, CASCST01Table.CASCST01Row), parentRelation)
        End If
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      Public Overrides Function NewRow() As Data.ModelRowBase
        ' The row passes through InitRow before it is returned.
        Return Me.InitRow(New CASCST01Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(CASCST01Row)
        End Get
      End Property

      Protected Overrides Sub InitClass()
        ' The base setup runs first, then the relation named by csSelfRelation is added. It links
        ' this table's PKEY column to its own PARENTROW column, so a row with PKEY 7 becomes the
        ' parent of every row whose PARENTROW is 7.
        MyBase.InitClass()
        Call CreateRelation(csSelfRelation, Columns.Column("PKEY"), Column("CASCST01", "PARENTROW"), False)
      End Sub

      Partial Public Class CASCST01Row
        Inherits BaseTypes.PO.CASC.CASCST01View.CASCST01Table.CASCST01Row

        '#$BEGIN COMMON

        Public Sub New(ByVal table As CASCST01Table)
          MyBase.New(table)
        End Sub
        Protected Overrides Function CreateSelfRelationView(ByVal selfRelation As Data.ModelRelation) As Data.ModelView
          ' First true case wins. A null relation yields Nothing before ChildTable is read, a
          ' CASCST01Table child gives a nested CASCST01View of this row, and any other child table
          ' goes to the base class.
          Select Case True
            Case selfRelation Is Nothing
              Return Nothing
            Case TypeOf selfRelation.ChildTable Is CASCST01Table
              Return New CASCST01View(Me, selfRelation)
            Case Else
          End Select
          Return MyBase.CreateSelfRelationView(selfRelation)
        End Function
        '#$END COMMON

      End Class

    End Class

    '#$BEGIN SUBCLASS
    Partial Public Class CASCST01RowView
      Inherits BaseTypes.PO.CASC.CASCST01View.CASCST01RowView

      '#$BEGIN COMMON

      Public Sub New(ByVal container As CASCST01View, ByVal innerRow As CASCST01Table.CASCST01Row)
        MyBase.New(container, innerRow)
      End Sub

      '#$END COMMON

    End Class
  End Class
End Namespace
