' Concrete classes for the TMPLST02ST01 level, which sits one step below TMPLST02: its table is
' built with a TMPLST02View.TMPLST02Table parent, and TMPLST02Table.CreateChildTables is where
' that happens. Views come from the table's CreateView, which dispatches on the parent row's
' runtime type across TMPLST02 and TMPLST02ST01 rows and row views. Rows flow in two layers: the
' table's NewRow makes TMPLST02ST01Row objects through InitRow, and a view's NewRow wraps each
' such row in a TMPLST02ST01RowView.
Imports System
Imports System.Windows.Threading

Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Imports PO7DataClassLibrary.BaseTypes.GS.TMPL

Namespace GS.TMPL

  Public Class TMPLST02ST01View
    Inherits BaseTypes.GS.TMPL.TMPLST02ST01View

#Region "Constructors"

    ''' <summary>
    ''' Table-only form, chosen by CreateView when parentRow is Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As TMPLST02ST01Table)
      MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' Parent is a row view or row of the TMPLST02 level, paired with the relation that reaches
    ''' this level.
    ''' </summary>
    Public Sub New(ByVal parentRow As TMPLST02View.TMPLST02RowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As TMPLST02View.TMPLST02Table.TMPLST02Row, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Parent is a row view or row of this same level; CreateView accepts these as well.
    ''' </summary>
    Public Sub New(ByVal parentRow As TMPLST02ST01RowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As TMPLST02ST01Table.TMPLST02ST01Row, ByVal relation As ModelRelation)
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
    ''' Casts with DirectCast, so an inner row of any other class raises InvalidCastException rather
    ''' than producing a wrapper.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New TMPLST02ST01RowView(Me, DirectCast(innerRow, TMPLST02ST01Table.TMPLST02ST01Row))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(TMPLST02ST01RowView)
      End Get
    End Property

#End Region 'Overrides

#Region "TMPLST02ST01Table"

    Public Class TMPLST02ST01Table
      Inherits BaseTypes.GS.TMPL.TMPLST02ST01View.TMPLST02ST01Table
#Region "Constructors"

      ''' <summary>
      ''' Clone uses this bare constructor, handing the instance to InitClone.
      ''' </summary>
      Protected Sub New()
      End Sub

      Public Sub New(ByVal parentTable As TMPLST02View.TMPLST02Table)
        MyBase.New(parentTable)
      End Sub

#End Region 'Constructors

#Region "Overrides"

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New TMPLST02ST01Table())
      End Function

      ''' <summary>
      ''' Checks parentRow in a fixed order: Nothing, then TMPLST02 row view and row, then this
      ''' level's row view and row; the first match decides the constructor and the base handles
      ''' anything else.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New TMPLST02ST01View(Me)
        ElseIf TypeOf parentRow Is TMPLST02View.TMPLST02RowView Then
          Return New TMPLST02ST01View(DirectCast(parentRow, TMPLST02View.TMPLST02RowView), parentRelation)
        ElseIf TypeOf parentRow Is TMPLST02View.TMPLST02Table.TMPLST02Row Then
          Return New TMPLST02ST01View(DirectCast(parentRow, TMPLST02View.TMPLST02Table.TMPLST02Row), parentRelation)
        ElseIf TypeOf parentRow Is TMPLST02ST01RowView Then
          Return New TMPLST02ST01View(DirectCast(parentRow, TMPLST02ST01RowView), parentRelation)
        ElseIf TypeOf parentRow Is TMPLST02ST01Table.TMPLST02ST01Row Then
          Return New TMPLST02ST01View(DirectCast(parentRow, TMPLST02ST01Table.TMPLST02ST01Row), parentRelation)
        End If
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      ''' <summary>
      ''' Table-level factory: returns the raw row, not the row view.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return MyBase.InitRow(New TMPLST02ST01Table.TMPLST02ST01Row(Me))
      End Function
      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(TMPLST02ST01View.TMPLST02ST01Table.TMPLST02ST01Row)
        End Get
      End Property

#End Region 'Overrides

#Region "TMPLST02ST01Row"

      Public Class TMPLST02ST01Row
        Inherits BaseTypes.GS.TMPL.TMPLST02ST01View.TMPLST02ST01Table.TMPLST02ST01Row
#Region "Constructors"

        Public Sub New(ByVal table As TMPLST02ST01Table)
          MyBase.New(table)
        End Sub

#End Region 'Constructors

      End Class

#End Region 'TMPLST02ST01Row
    End Class

#End Region 'TMPLST02ST01Table

#Region "TMPLST02ST01RowView"

    Public Class TMPLST02ST01RowView
      Inherits BaseTypes.GS.TMPL.TMPLST02ST01View.TMPLST02ST01RowView
#Region "Constructors"

      Public Sub New(ByVal container As TMPLST02ST01View, ByVal innerRow As TMPLST02ST01Table.TMPLST02ST01Row)
        MyBase.New(container, innerRow)
      End Sub

#End Region 'Constructors

    End Class

#End Region 'TMPLST02ST01RowView
  End Class

End Namespace
