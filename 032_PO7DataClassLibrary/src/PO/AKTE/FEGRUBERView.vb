' Adapts a generic table, row and row-view framework to one nested data set that can hang under an
' AKTE row or under a row of its own kind. FEGRUBERTable stores the rows, and its CreateView picks
' the view constructor that matches the runtime type of the parent it is given. The view wraps
' each stored FEGRUBERRow in a FEGRUBERRowView through NewRow, and its RowType reports that
' wrapper type so the two stay in step. Clone and NewRow both route fresh objects through
' inherited Init helpers before handing them out.
Imports ObroFen.Data.Specialized.Interfaces
Imports ObroFen.ComponentModel
Imports ObroFen.Data

Imports PO7DataClassLibrary.BaseTypes.PO

Namespace PO.AKTE
  Public Partial Class FEGRUBERView
    Inherits BaseTypes.PO.AKTE.FEGRUBERView

    '#$CONDITIONAL_HOOKS

    Public Sub New(ByVal mt As FEGRUBERTable)
      MyBase.New(mt)
    End Sub
    ''' <summary>
    ''' Binds the view to the child rows that the given relation links to one AKTE row, reached here
    ''' through its row view.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    ''' <summary>
    ''' The two constructors taking a FEGRUBER row or row view let a FEGRUBER view be nested under a
    ''' FEGRUBER row, for relations that point back into the same table.
    ''' </summary>
    Public Sub New(ByVal parentRow As FEGRUBERRowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As FEGRUBERTable.FEGRUBERRow, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Reports True unconditionally, so this view is offered for GUI binding whatever its data.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    '#$BEGIN SUBCLASS
    Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
      ' CType throws InvalidCastException if the inner row is not a FEGRUBERRow, so the view may
      ' only wrap rows produced by FEGRUBERTable.
      Return New FEGRUBERRowView(Me, CType(innerRow, FEGRUBERTable.FEGRUBERRow))
    End Function

    ''' <summary>
    ''' Must name the same type that NewRow builds, otherwise callers that inspect RowType would
    ''' expect a different wrapper than they receive.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(FEGRUBERRowView)
      End Get
    End Property

    Partial Public Class FEGRUBERTable
      Inherits BaseTypes.PO.AKTE.FEGRUBERView.FEGRUBERTable

      '#$BEGIN SHARED

      Protected Sub New()
        ' Protected parameterless constructor with no parent table, used by Clone to get an empty
        ' instance for InitClone to fill.
        MyBase.New()
      End Sub

      Public Sub New(ByVal parentTable As AKTEView.AKTETable)
        MyBase.New(parentTable)
      End Sub

      Public Overrides Function Clone() As Data.ModelTable
        ' Creates a blank table of the same concrete type and lets the inherited InitClone copy
        ' state into it, so the clone keeps the FEGRUBER subclasses.
        Return Me.InitClone(New FEGRUBERTable)
      End Function

      Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As Data.ModelView
        ' Checks run in order, and the first match wins: Nothing gives an unparented view, and an
        ' AKTERowView parent goes to the row-view constructor with the relation passed through.
        ' Any other parent type falls through to the base implementation.
        If parentRow Is Nothing Then
          Return New FEGRUBERView(Me)
        ElseIf TypeOf parentRow Is AKTEView.AKTERowView Then
          Return New FEGRUBERView(CType(parentRow, AKTEView.AKTERowView), parentRelation)
        ElseIf TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
          Return New FEGRUBERView(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
        ElseIf TypeOf parentRow Is FEGRUBERRowView Then
          Return New FEGRUBERView(CType(parentRow, FEGRUBERRowView), parentRelation)
        ElseIf TypeOf parentRow Is FEGRUBERTable.FEGRUBERRow Then
          Return New FEGRUBERView(CType(parentRow, FEGRUBERTable.FEGRUBERRow), parentRelation)
        End If
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      Public Overrides Function NewRow() As Data.ModelRowBase
        ' Each new row goes through InitRow before it is returned, so callers never see an
        ' uninitialised FEGRUBERRow.
        Return Me.InitRow(New FEGRUBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(FEGRUBERRow)
        End Get
      End Property

      Partial Public Class FEGRUBERRow
        Inherits BaseTypes.PO.AKTE.FEGRUBERView.FEGRUBERTable.FEGRUBERRow

        '#$BEGIN COMMON

        Public Sub New(ByVal table As FEGRUBERTable)
          MyBase.New(table)
        End Sub
        '#$END COMMON

      End Class

    End Class

    '#$BEGIN SUBCLASS
    Partial Public Class FEGRUBERRowView
      Inherits BaseTypes.PO.AKTE.FEGRUBERView.FEGRUBERRowView

      '#$BEGIN COMMON

      Public Sub New(ByVal container As FEGRUBERView, ByVal innerRow As FEGRUBERTable.FEGRUBERRow)
        MyBase.New(container, innerRow)
      End Sub

      '#$END COMMON

    End Class
  End Class
End Namespace
