' Supplies the concrete view, table, row and row-view classes for the XDOCST03 level under XDOC.
' It has a single child table, TXTID, which comes straight from the BaseTypes namespace. The same
' pattern as the sibling levels applies here. CreateView selects a constructor by the parent row's
' type, and the table's NewRow makes raw XDOCST03Row objects. The view's NewRow wraps each of
' those in an XDOCST03RowView.
Namespace PO.XDOC
  Public Class XDOCST03View
    Inherits PO7DataClassLibrary.BaseTypes.PO.XDOC.XDOCST03View
    Public Sub New(ByVal mt As XDOCST03Table)
      MyBase.New(mt)
    End Sub
    ''' <summary>
    ''' XDOC parent rows can come as a row view or as a raw row. Both overloads forward the relation
    ''' to the base.
    ''' </summary>
    Public Sub New(ByVal parentRow As XDOCView.XDOCRowView,
                   ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As XDOCView.XDOCTable.XDOCRow,
                   ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As XDOCST03RowView,
                   ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As XDOCST03Table.XDOCST03Row,
                   ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property
    ''' <summary>
    ''' innerRow is converted implicitly to XDOCST03Row, so it must be of that type or a cast error
    ''' is raised.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New XDOCST03RowView(Me, innerRow)
    End Function
    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(XDOCST03RowView)
      End Get
    End Property


    ''' <summary>
    ''' The table class behind this view.
    ''' </summary>
    Public Class XDOCST03Table
      Inherits PO7DataClassLibrary.BaseTypes.PO.XDOC.XDOCST03View.XDOCST03Table

      Protected Sub New()
      End Sub

      ''' <summary>
      ''' The parent table must be an XDOC table.
      ''' </summary>
      Public Sub New(ByVal parentTable As XDOCView.XDOCTable)
        MyBase.New(parentTable)
      End Sub

      ''' <summary>
      ''' The protected constructor gives InitClone an empty instance of the concrete type to fill.
      ''' </summary>
      Public Overloads Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New XDOCST03Table)
      End Function

      ''' <summary>
      ''' The child table is constructed with this table as its parent.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()
        Dim txtidTable As New PO7DataClassLibrary.BaseTypes.PO.XDOC.XDOCST03View.TXTIDTable(Me)
      End Sub
      ''' <summary>
      ''' Nothing gives an unfiltered view over this table. Otherwise the first branch whose type
      ''' test passes decides which constructor is used.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        If (parentRow Is Nothing) Then
          Return New XDOCST03View(Me)
        ElseIf (TypeOf (parentRow) Is XDOCView.XDOCRowView) Then
          Return New XDOCST03View(CType(parentRow, XDOCView.XDOCRowView), parentRelation)
        ElseIf (TypeOf (parentRow) Is XDOCView.XDOCTable.XDOCRow) Then
          Return New XDOCST03View(CType(parentRow, XDOCView.XDOCTable.XDOCRow), parentRelation)
        ElseIf (TypeOf (parentRow) Is XDOCST03RowView) Then
          ' A row of this same level as parent scopes the view under that row.
          Return New XDOCST03View(CType(parentRow, XDOCST03RowView), parentRelation)
        ElseIf (TypeOf (parentRow) Is XDOCST03Table.XDOCST03Row) Then
          Return New XDOCST03View(CType(parentRow, XDOCST03Table.XDOCST03Row), parentRelation)
        End If
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New XDOCST03Row(Me))
      End Function

      ''' <summary>
      ''' Kept in step with the class that NewRow creates.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(XDOCST03Row)
        End Get
      End Property

      ''' <summary>
      ''' The concrete row; it only forwards its table to the base.
      ''' </summary>
      Public Class XDOCST03Row
        Inherits PO7DataClassLibrary.BaseTypes.PO.XDOC.XDOCST03View.XDOCST03Table.XDOCST03Row

        Public Sub New(ByVal table As XDOCST03Table)
          MyBase.New(table)
        End Sub
      End Class

    End Class
    Public Class XDOCST03RowView
      Inherits PO7DataClassLibrary.BaseTypes.PO.XDOC.XDOCST03View.XDOCST03RowView


      Public Sub New(ByVal container As XDOCST03View, ByVal innerRow As XDOCST03Table.XDOCST03Row)
        MyBase.New(container, innerRow)
      End Sub

    End Class
  End Class
End Namespace
