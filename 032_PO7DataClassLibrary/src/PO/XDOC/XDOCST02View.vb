' Defines the concrete view, table, row and row-view classes for the XDOCST02 level under XDOC.
' Its two child tables, REFCONTEXT and REFID, are taken directly from the BaseTypes namespace,
' because no concrete subclass of them is used here. CreateView maps a parent row to one of the
' typed constructors. NewRow on the table makes raw XDOCST02Row objects, which the view's NewRow
' wraps as XDOCST02RowView.
Namespace PO.XDOC
  Public Class XDOCST02View
    Inherits PO7DataClassLibrary.BaseTypes.PO.XDOC.XDOCST02View
    ''' <summary>
    ''' Builds a view with no parent row, over all of the given table.
    ''' </summary>
    Public Sub New(ByVal mt As XDOCST02Table)
      MyBase.New(mt)
    End Sub
    Public Sub New(ByVal parentRow As XDOCView.XDOCRowView,
                   ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As XDOCView.XDOCTable.XDOCRow,
                   ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    ''' <summary>
    ''' Parent rows of this same level are accepted too, so a view can be scoped under another
    ''' XDOCST02 row.
    ''' </summary>
    Public Sub New(ByVal parentRow As XDOCST02RowView,
                   ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As XDOCST02Table.XDOCST02Row,
                   ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Always reports True.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New XDOCST02RowView(Me, innerRow)
    End Function
    ''' <summary>
    ''' Matches the wrapper type that NewRow returns.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(XDOCST02RowView)
      End Get
    End Property


    ''' <summary>
    ''' The table class behind this view.
    ''' </summary>
    Public Class XDOCST02Table
      Inherits PO7DataClassLibrary.BaseTypes.PO.XDOC.XDOCST02View.XDOCST02Table

      ''' <summary>
      ''' Creates an instance without a parent table; Clone depends on it.
      ''' </summary>
      Protected Sub New()
      End Sub

      Public Sub New(ByVal parentTable As XDOCView.XDOCTable)
        MyBase.New(parentTable)
      End Sub

      Public Overloads Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New XDOCST02Table)
      End Function

      ''' <summary>
      ''' Both child tables are built with this table as their parent argument, using the base-type
      ''' classes.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()
        Dim refcontextTable As New PO7DataClassLibrary.BaseTypes.PO.XDOC.XDOCST02View.REFCONTEXTTable(Me)
        Dim refidTable As New PO7DataClassLibrary.BaseTypes.PO.XDOC.XDOCST02View.REFIDTable(Me)
      End Sub
      ''' <summary>
      ''' For example, passing a raw XDOCRow skips the Nothing test and the XDOCRowView test, and is
      ''' matched by the third test. The view is then built under that row with parentRelation.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        If (parentRow Is Nothing) Then
          Return New XDOCST02View(Me)
        ElseIf (TypeOf (parentRow) Is XDOCView.XDOCRowView) Then
          Return New XDOCST02View(CType(parentRow, XDOCView.XDOCRowView), parentRelation)
        ElseIf (TypeOf (parentRow) Is XDOCView.XDOCTable.XDOCRow) Then
          Return New XDOCST02View(CType(parentRow, XDOCView.XDOCTable.XDOCRow), parentRelation)
        ElseIf (TypeOf (parentRow) Is XDOCST02RowView) Then
          Return New XDOCST02View(CType(parentRow, XDOCST02RowView), parentRelation)
        ElseIf (TypeOf (parentRow) Is XDOCST02Table.XDOCST02Row) Then
          Return New XDOCST02View(CType(parentRow, XDOCST02Table.XDOCST02Row), parentRelation)
        End If
        ' Fallback for parent types that are not listed above.
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function
      ''' <summary>
      ''' Creates the concrete row type and then runs InitRow on it.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New XDOCST02Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(XDOCST02Row)
        End Get
      End Property

      Public Class XDOCST02Row
        Inherits PO7DataClassLibrary.BaseTypes.PO.XDOC.XDOCST02View.XDOCST02Table.XDOCST02Row

        Public Sub New(ByVal table As XDOCST02Table)
          MyBase.New(table)
        End Sub
      End Class

    End Class
    ''' <summary>
    ''' Wraps a raw XDOCST02Row for display in an XDOCST02View.
    ''' </summary>
    Public Class XDOCST02RowView
      Inherits PO7DataClassLibrary.BaseTypes.PO.XDOC.XDOCST02View.XDOCST02RowView


      Public Sub New(ByVal container As XDOCST02View, ByVal innerRow As XDOCST02Table.XDOCST02Row)
        MyBase.New(container, innerRow)
      End Sub

    End Class
  End Class
End Namespace
