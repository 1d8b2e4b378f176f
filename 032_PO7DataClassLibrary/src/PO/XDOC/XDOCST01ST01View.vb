' Defines the concrete view, table, row and row-view classes for the XDOCST01ST01 level, which is
' nested under XDOCST01. It has no CreateChildTables override, so nothing is created below this
' level here. A view is built either over the whole table or from a parent row, and CreateView
' chooses among these constructors by type. Raw rows come from the table's NewRow, and the view's
' NewRow wraps them in XDOCST01ST01RowView.
Namespace PO.XDOC
  Public Class XDOCST01ST01View
    Inherits PO7DataClassLibrary.BaseTypes.PO.XDOC.XDOCST01ST01View
    ''' <summary>
    ''' Used for a view with no parent row, which is the Nothing branch of CreateView.
    ''' </summary>
    Public Sub New(ByVal mt As XDOCST01ST01Table)
      MyBase.New(mt)
    End Sub
    ''' <summary>
    ''' An XDOCST01 parent can be given as a row view or as a raw row. The relation is passed
    ''' through untouched.
    ''' </summary>
    Public Sub New(ByVal parentRow As XDOCST01View.XDOCST01RowView,
                   ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As XDOCST01View.XDOCST01Table.XDOCST01Row,
                   ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    ''' <summary>
    ''' A row of this same level is accepted as parent as well, in both wrapped and raw form.
    ''' </summary>
    Public Sub New(ByVal parentRow As XDOCST01ST01RowView,
                   ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As XDOCST01ST01Table.XDOCST01ST01Row,
                   ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Always True for this view class.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property
    ''' <summary>
    ''' Implicitly narrows innerRow to XDOCST01ST01Row; an inner row of another type causes a cast
    ''' error at run time.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New XDOCST01ST01RowView(Me, innerRow)
    End Function
    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(XDOCST01ST01RowView)
      End Get
    End Property


    Public Class XDOCST01ST01Table
      Inherits PO7DataClassLibrary.BaseTypes.PO.XDOC.XDOCST01ST01View.XDOCST01ST01Table

      ''' <summary>
      ''' Parentless constructor, used by Clone so that InitClone receives an instance of the
      ''' concrete type.
      ''' </summary>
      Protected Sub New()
      End Sub

      Public Sub New(ByVal parentTable As XDOCST01View.XDOCST01Table)
        MyBase.New(parentTable)
      End Sub

      Public Overloads Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New XDOCST01ST01Table)
      End Function

      ''' <summary>
      ''' For a parent of type XDOCST01RowView, the first typed branch matches and the view is built
      ''' under that row with parentRelation.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        If (parentRow Is Nothing) Then
          Return New XDOCST01ST01View(Me)
        ElseIf (TypeOf (parentRow) Is XDOCST01View.XDOCST01RowView) Then
          Return New XDOCST01ST01View(CType(parentRow, XDOCST01View.XDOCST01RowView), parentRelation)
        ElseIf (TypeOf (parentRow) Is XDOCST01View.XDOCST01Table.XDOCST01Row) Then
          Return New XDOCST01ST01View(CType(parentRow, XDOCST01View.XDOCST01Table.XDOCST01Row), parentRelation)
        ElseIf (TypeOf (parentRow) Is XDOCST01ST01View.XDOCST01ST01RowView) Then
          Return New XDOCST01ST01View(CType(parentRow, XDOCST01ST01View.XDOCST01ST01RowView), parentRelation)
        ElseIf (TypeOf (parentRow) Is XDOCST01ST01View.XDOCST01ST01Table.XDOCST01ST01Row) Then
          Return New XDOCST01ST01View(CType(parentRow, XDOCST01ST01View.XDOCST01ST01Table.XDOCST01ST01Row), parentRelation)
        End If
        ' Parent rows of other types are handled by the base implementation.
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function
      ''' <summary>
      ''' Returns the row after InitRow has been applied to it.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New XDOCST01ST01Row(Me))
      End Function

      ''' <summary>
      ''' Kept equal to the class that NewRow instantiates.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(XDOCST01ST01Row)
        End Get
      End Property

      Public Class XDOCST01ST01Row
        Inherits PO7DataClassLibrary.BaseTypes.PO.XDOC.XDOCST01ST01View.XDOCST01ST01Table.XDOCST01ST01Row

        Public Sub New(ByVal table As XDOCST01ST01Table)
          MyBase.New(table)
        End Sub
      End Class

    End Class
    Public Class XDOCST01ST01RowView
      Inherits PO7DataClassLibrary.BaseTypes.PO.XDOC.XDOCST01ST01View.XDOCST01ST01RowView


      Public Sub New(ByVal container As XDOCST01ST01View, ByVal innerRow As XDOCST01ST01Table.XDOCST01ST01Row)
        MyBase.New(container, innerRow)
      End Sub

    End Class
  End Class
End Namespace
