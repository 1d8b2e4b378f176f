' Specializes the generated base-type views for two nested tables, and each one follows the same
' pattern: a View subclass, a nested Table, a nested Row, and a RowView that wraps a Row. The
' Table is where the work starts. Its NewRow creates a typed Row, and its CreateView picks a View
' constructor from the runtime type of the parent row. The View's NewRow then wraps each inner
' table Row in a RowView. Clone goes through the protected parameterless constructor so that
' InitClone can fill an empty copy. QERYST02Table also attaches one child table when the base asks
' for child tables.
Imports System.ComponentModel
Imports PO7BaseTypes = PO7DataClassLibrary.BaseTypes

Namespace PS.QERY

  ''' <summary>
  ''' View over FILT_VALUEST00Table rows. It can be rooted at the whole table, or bound through a
  ''' relation to a parent row that comes either from the FILT level or from this same table.
  ''' </summary>
  Public Class FILT_VALUEST00View
    Inherits PO7BaseTypes.PS.QERY.FILT_VALUEST00View

#Region "Construktor"
    ''' <summary>
    ''' Table-rooted constructor, which CreateView uses when no parent row is given.
    ''' </summary>
    Public Sub New(ByVal mt As FILT_VALUEST00Table)
      MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' The four parent-row constructors accept a FILT row either as its RowView wrapper or as the
    ''' bare table row, or a row of this same table for a relation that points back to itself.
    ''' </summary>
    Public Sub New(ByVal parentRow As FILTView.FILTRowView,
                   ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As FILTView.FILTTable.FILTRow,
                   ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As FILT_VALUEST00RowView,
                   ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As FILT_VALUEST00Table.FILT_VALUEST00Row,
                   ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

#End Region

    ''' <summary>
    ''' Fixed to True for every instance, whatever the parent or relation.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' Turns an inner table row into the item this view exposes. The CType throws
    ''' InvalidCastException if the row is not a FILT_VALUEST00Row, so only rows of the matching
    ''' table may reach it.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) _
      As ObroFen.Data.ModelRowBase
      Return New FILT_VALUEST00RowView(Me,
                                 CType(innerRow, FILT_VALUEST00Table.FILT_VALUEST00Row))
    End Function

    ''' <summary>
    ''' Reports the RowView type that NewRow produces; the nested Table's RowType reports the bare
    ''' Row type instead.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(FILT_VALUEST00RowView)
      End Get
    End Property

#Region "Tabelle"

    Public Class FILT_VALUEST00Table
      Inherits PO7BaseTypes.PS.QERY.FILT_VALUEST00View.FILT_VALUEST00Table

#Region "Construktor"
      ''' <summary>
      ''' Used only by Clone, which hands the empty instance to InitClone. Because it is protected,
      ''' outside code has to go through the parent-table constructor.
      ''' </summary>
      Protected Sub New()
      End Sub

      ''' <summary>
      ''' Links this table below its FILT parent table.
      ''' </summary>
      Public Sub New(ByVal parentTable As FILTView.FILTTable)
        MyBase.New(parentTable)
      End Sub

#End Region

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New FILT_VALUEST00Table())
      End Function

      ''' <summary>
      ''' Dispatches on the runtime type of parentRow. For example, a FILTRowView yields a view
      ''' built with the FILTRowView constructor and the given relation. A Nothing parent yields a
      ''' view over this whole table and ignores parentRelation.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation,
                                           ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView

        If parentRow Is Nothing Then
          Return New FILT_VALUEST00View(Me)
        ElseIf TypeOf parentRow Is FILTView.FILTRowView Then
          Return New FILT_VALUEST00View(CType(parentRow, FILTView.FILTRowView),
                                        parentRelation)
        ElseIf TypeOf parentRow Is FILTView.FILTTable.FILTRow Then
          Return New FILT_VALUEST00View(CType(parentRow, FILTView.FILTTable.FILTRow),
                                        parentRelation)
        ElseIf TypeOf parentRow Is FILT_VALUEST00RowView Then
          Return New FILT_VALUEST00View(CType(parentRow, FILT_VALUEST00RowView),
                                        parentRelation)
        ElseIf TypeOf parentRow Is FILT_VALUEST00Table.FILT_VALUEST00Row Then
          Return New FILT_VALUEST00View(CType(parentRow, FILT_VALUEST00Table.FILT_VALUEST00Row),
                                        parentRelation)
        Else
          ' Parent types that match no branch go to the base, so a new parent type needs a branch
          ' above and a matching View constructor to get this derived View.
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      ''' <summary>
      ''' Creates the derived Row and passes it through InitRow before returning it, so callers
      ''' receive an initialized FILT_VALUEST00Row and the View's cast in NewRow succeeds.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New FILT_VALUEST00Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(FILT_VALUEST00Row)
        End Get
      End Property

#Region "FILT_VALUEST00Row"

      ''' <summary>
      ''' Concrete row type that the Table creates and the View casts to; beyond its base it adds
      ''' only the typed constructor.
      ''' </summary>
      Public Class FILT_VALUEST00Row
        Inherits PO7BaseTypes.PS.QERY.FILT_VALUEST00View.FILT_VALUEST00Table.FILT_VALUEST00Row

#Region "Construktor"
        Public Sub New(ByVal table As FILT_VALUEST00Table)
          MyBase.New(table)
        End Sub

#End Region

      End Class
#End Region

    End Class
#End Region

#Region "Listenview"

    ''' <summary>
    ''' Wrapper the View creates for each inner row, where container is the owning view and innerRow
    ''' is the table row it presents.
    ''' </summary>
    Public Class FILT_VALUEST00RowView

      Inherits PO7BaseTypes.PS.QERY.FILT_VALUEST00View.FILT_VALUEST00RowView

#Region "Construktor"
      Public Sub New(ByVal container As FILT_VALUEST00View, ByVal innerRow As FILT_VALUEST00Table.FILT_VALUEST00Row)
        MyBase.New(container, innerRow)
      End Sub

#End Region

    End Class
#End Region

  End Class

  ''' <summary>
  ''' Same arrangement as FILT_VALUEST00View, except that the accepted parents are QERY rows or
  ''' QERYST02 rows.
  ''' </summary>
  Public Class QERYST02View
    Inherits PO7BaseTypes.PS.QERY.QERYST02View

#Region "Construktor"
    Public Sub New(ByVal mt As QERYST02Table)
      MyBase.New(mt)
    End Sub

    Public Sub New(ByVal parentRow As QERYView.QERYRowView,
                   ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As QERYView.QERYTable.QERYRow,
                   ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As QERYST02RowView,
                   ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As QERYST02Table.QERYST02Row,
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
    ''' The cast throws for any row that is not a QERYST02Row, so this must only receive rows from
    ''' QERYST02Table.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) _
      As ObroFen.Data.ModelRowBase
      Return New QERYST02RowView(Me,
                                 CType(innerRow, QERYST02Table.QERYST02Row))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(QERYST02RowView)
      End Get
    End Property

#Region "Tabelle"

    Public Class QERYST02Table
      Inherits PO7BaseTypes.PS.QERY.QERYST02View.QERYST02Table

#Region "Construktor"
      ''' <summary>
      ''' Exists for Clone, which passes the blank table to InitClone.
      ''' </summary>
      Protected Sub New()
      End Sub

      Public Sub New(ByVal parentTable As QERYView.QERYTable)
        MyBase.New(parentTable)
      End Sub

#End Region

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New QERYST02Table())
      End Function

      ''' <summary>
      ''' Builds the single child table of this table with Me as parent. The local is never read
      ''' again, so the constructor call itself is the step that matters. It uses the base
      ''' LFLDPKEYTable type directly, because there is no derived wrapper for it here.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()
        Dim lfldpkeyTable As New PO7BaseTypes.PS.QERY.QERYST02View.LFLDPKEYTable(Me)
      End Sub

      ''' <summary>
      ''' Same dispatch order as FILT_VALUEST00Table.CreateView: Nothing first, then the two QERY
      ''' parent types, then the two self-relation types, then the base.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation,
                                           ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView

        If parentRow Is Nothing Then
          Return New QERYST02View(Me)
        ElseIf TypeOf parentRow Is QERYView.QERYRowView Then
          Return New QERYST02View(CType(parentRow, QERYView.QERYRowView),
                                  parentRelation)
        ElseIf TypeOf parentRow Is QERYView.QERYTable.QERYRow Then
          Return New QERYST02View(CType(parentRow, QERYView.QERYTable.QERYRow),
                                  parentRelation)
        ElseIf TypeOf parentRow Is QERYST02RowView Then
          Return New QERYST02View(CType(parentRow, QERYST02RowView),
                                parentRelation)
        ElseIf TypeOf parentRow Is QERYST02Table.QERYST02Row Then
          Return New QERYST02View(CType(parentRow, QERYST02Table.QERYST02Row),
                                parentRelation)
        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      ''' <summary>
      ''' InitRow prepares the new QERYST02Row before it is handed out.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New QERYST02Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(QERYST02Row)
        End Get
      End Property

#Region "QERYST02Row"

      Public Class QERYST02Row
        Inherits PO7BaseTypes.PS.QERY.QERYST02View.QERYST02Table.QERYST02Row

#Region "Construktor"
        Public Sub New(ByVal table As QERYST02Table)
          MyBase.New(table)
        End Sub

#End Region

      End Class
#End Region

    End Class
#End Region

#Region "Listenview"

    Public Class QERYST02RowView

      Inherits PO7BaseTypes.PS.QERY.QERYST02View.QERYST02RowView

#Region "Construktor"
      Public Sub New(ByVal container As QERYST02View, ByVal innerRow As QERYST02Table.QERYST02Row)
        MyBase.New(container, innerRow)
      End Sub

#End Region

    End Class
#End Region

  End Class

End Namespace
