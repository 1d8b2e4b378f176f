Imports System
Imports System.Windows.Threading

Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Imports PO7DataClassLibrary.BaseTypes.GS.TMPL

Namespace GS.TMPL

  Public Class TMPLST02View
    Inherits BaseTypes.GS.TMPL.TMPLST02View

#Region "Constructors"

    ''' <summary>
    ''' Form with no parent row, used by CreateView when parentRow is Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As TMPLST02Table)
      MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' The TMPL-level parent forms; the pair after them take a parent from this same TMPLST02
    ''' level.
    ''' </summary>
    Public Sub New(ByVal parentRow As TMPLView.TMPLRowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As TMPLView.TMPLTable.TMPLRow, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As TMPLST02RowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As TMPLST02Table.TMPLST02Row, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

#End Region 'Constructors

#Region "Overrides"

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' An inner row of any class other than TMPLST02Row makes the DirectCast throw
    ''' InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New TMPLST02RowView(Me, DirectCast(innerRow, TMPLST02Table.TMPLST02Row))
    End Function

    ''' <summary>
    ''' Reports the wrapper type, matching what NewRow above returns.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(TMPLST02RowView)
      End Get
    End Property

#End Region 'Overrides

#Region "TMPLST02Table"

    Public Class TMPLST02Table
      Inherits BaseTypes.GS.TMPL.TMPLST02View.TMPLST02Table
#Region "Constructors"

      ''' <summary>
      ''' Kept for Clone, which passes a fresh instance to InitClone.
      ''' </summary>
      Protected Sub New()
      End Sub

      Public Sub New(ByVal parentTable As TMPLView.TMPLTable)
        MyBase.New(parentTable)
      End Sub

#End Region 'Constructors

#Region "Overrides"

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New TMPLST02Table())
      End Function

      ''' <summary>
      ''' The new TMPLST02ST01Table gets Me as its parent; the local is never read after
      ''' construction.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()
        Dim t_TMPLST02ST01x2 As New TMPLST02ST01View.TMPLST02ST01Table(Me)
      End Sub

      ''' <summary>
      ''' Example: given a TMPLST02Table.TMPLST02Row, the first four tests fail and the last branch
      ''' builds a view from that row and parentRelation; an unlisted type reaches
      ''' MyBase.CreateView.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New TMPLST02View(Me)
        ElseIf TypeOf parentRow Is TMPLView.TMPLRowView Then
          Return New TMPLST02View(DirectCast(parentRow, TMPLView.TMPLRowView), parentRelation)
        ElseIf TypeOf parentRow Is TMPLView.TMPLTable.TMPLRow Then
          Return New TMPLST02View(DirectCast(parentRow, TMPLView.TMPLTable.TMPLRow), parentRelation)
        ElseIf TypeOf parentRow Is TMPLST02RowView Then
          Return New TMPLST02View(DirectCast(parentRow, TMPLST02RowView), parentRelation)
        ElseIf TypeOf parentRow Is TMPLST02Table.TMPLST02Row Then
          Return New TMPLST02View(DirectCast(parentRow, TMPLST02Table.TMPLST02Row), parentRelation)
        End If
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      ''' <summary>
      ''' Each new table row is a TMPLST02Row passed through InitRow before it is returned.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return MyBase.InitRow(New TMPLST02Table.TMPLST02Row(Me))
      End Function
      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(TMPLST02View.TMPLST02Table.TMPLST02Row)
        End Get
      End Property

#End Region 'Overrides

#Region "TMPLST02Row"

      Public Class TMPLST02Row
        Inherits BaseTypes.GS.TMPL.TMPLST02View.TMPLST02Table.TMPLST02Row
#Region "Constructors"

        Public Sub New(ByVal table As TMPLST02Table)
          MyBase.New(table)
        End Sub

#End Region 'Constructors

      End Class

#End Region 'TMPLST02Row
    End Class

#End Region 'TMPLST02Table

#Region "TMPLST02RowView"

    Public Class TMPLST02RowView
      Inherits BaseTypes.GS.TMPL.TMPLST02View.TMPLST02RowView
#Region "Constructors"

      Public Sub New(ByVal container As TMPLST02View, ByVal innerRow As TMPLST02Table.TMPLST02Row)
        MyBase.New(container, innerRow)
      End Sub

#End Region 'Constructors

    End Class

#End Region 'TMPLST02RowView
  End Class

End Namespace
