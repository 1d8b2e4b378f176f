' Binds the TMPLST01 level of the TMPL model to concrete view, table and row classes by overriding
' the base-type factory members. The table is created under a TMPLView.TMPLTable, which TMPLView's
' CreateChildTables does. Its CreateView picks a view constructor from the runtime type of the
' parent row it is given. The view's NewRow wraps each inner TMPLST01Row it receives in a
' TMPLST01RowView, while the table's NewRow builds the bare TMPLST01Row, and Clone hands a fresh
' instance from the protected constructor to InitClone.
Imports System
Imports System.Windows.Threading

Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Imports PO7DataClassLibrary.BaseTypes.GS.TMPL

Namespace GS.TMPL

  Public Class TMPLST01View
    Inherits BaseTypes.GS.TMPL.TMPLST01View

#Region "Constructors"

    ''' <summary>
    ''' Used by CreateView when there is no parent row.
    ''' </summary>
    Public Sub New(ByVal mt As TMPLST01Table)
      MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' The parent-row overloads take either a row view or a raw row, of the TMPL parent or of
    ''' TMPLST01 itself, together with the relation to follow; CreateView below chooses among them.
    ''' </summary>
    Public Sub New(ByVal parentRow As TMPLView.TMPLRowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As TMPLView.TMPLTable.TMPLRow, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As TMPLST01RowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As TMPLST01Table.TMPLST01Row, ByVal relation As ModelRelation)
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
    ''' The DirectCast throws InvalidCastException for any inner row that is not a TMPLST01Row, so
    ''' this view can only wrap rows of its own table type.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New TMPLST01RowView(Me, DirectCast(innerRow, TMPLST01Table.TMPLST01Row))
    End Function

    ''' <summary>
    ''' Names the wrapper type NewRow returns, not the table's row type.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(TMPLST01RowView)
      End Get
    End Property

#End Region 'Overrides

#Region "TMPLST01Table"

    Public Class TMPLST01Table
      Inherits BaseTypes.GS.TMPL.TMPLST01View.TMPLST01Table
#Region "Constructors"

      Protected Sub New()
      End Sub

      Public Sub New(ByVal parentTable As TMPLView.TMPLTable)
        MyBase.New(parentTable)
      End Sub

#End Region 'Constructors

#Region "Overrides"

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New TMPLST01Table())
      End Function

      ''' <summary>
      ''' Example: a TMPLView.TMPLRowView parent matches the second branch and gives a view bound to
      ''' that row and parentRelation, while Nothing gives a view built from the table alone.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New TMPLST01View(Me)
        ElseIf TypeOf parentRow Is TMPLView.TMPLRowView Then
          Return New TMPLST01View(DirectCast(parentRow, TMPLView.TMPLRowView), parentRelation)
        ElseIf TypeOf parentRow Is TMPLView.TMPLTable.TMPLRow Then
          Return New TMPLST01View(DirectCast(parentRow, TMPLView.TMPLTable.TMPLRow), parentRelation)
        ElseIf TypeOf parentRow Is TMPLST01RowView Then
          Return New TMPLST01View(DirectCast(parentRow, TMPLST01RowView), parentRelation)
        ElseIf TypeOf parentRow Is TMPLST01Table.TMPLST01Row Then
          Return New TMPLST01View(DirectCast(parentRow, TMPLST01Table.TMPLST01Row), parentRelation)
        End If
        ' Reached for any parent row type not matched above.
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return MyBase.InitRow(New TMPLST01Table.TMPLST01Row(Me))
      End Function
      ''' <summary>
      ''' Differs from the view's RowType: this is the inner row, not its wrapper.
      ''' </summary>
      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(TMPLST01View.TMPLST01Table.TMPLST01Row)
        End Get
      End Property

#End Region 'Overrides

#Region "TMPLST01Row"

      Public Class TMPLST01Row
        Inherits BaseTypes.GS.TMPL.TMPLST01View.TMPLST01Table.TMPLST01Row
#Region "Constructors"

        Public Sub New(ByVal table As TMPLST01Table)
          MyBase.New(table)
        End Sub

#End Region 'Constructors

      End Class

#End Region 'TMPLST01Row
    End Class

#End Region 'TMPLST01Table

#Region "TMPLST01RowView"

    Public Class TMPLST01RowView
      Inherits BaseTypes.GS.TMPL.TMPLST01View.TMPLST01RowView
#Region "Constructors"

      Public Sub New(ByVal container As TMPLST01View, ByVal innerRow As TMPLST01Table.TMPLST01Row)
        MyBase.New(container, innerRow)
      End Sub

#End Region 'Constructors

    End Class

#End Region 'TMPLST01RowView
  End Class

End Namespace
