' Provides the concrete view, table, row and row-view classes for the XDOCST01 level, which hangs
' under XDOC and owns one child table, XDOCST01ST01. When child tables are created, an
' XDOCST01ST01Table is built with this table as its parent. That links the two files: rows of this
' level can then serve as parents in XDOCST01ST01Table.CreateView. The table creates raw rows, and
' the view wraps them as XDOCST01RowView.
Namespace PO.XDOC
  Public Class XDOCST01View
    Inherits PO7DataClassLibrary.BaseTypes.PO.XDOC.XDOCST01View
    ''' <summary>
    ''' A view over the table with no parent row.
    ''' </summary>
    Public Sub New(ByVal mt As XDOCST01Table)
      MyBase.New(mt)
    End Sub
    ''' <summary>
    ''' Overloads for XDOC parent rows and for rows of this same level, each in row-view and raw
    ''' form. This lets CreateView pass on a parent row after a single cast.
    ''' </summary>
    Public Sub New(ByVal parentRow As XDOCView.XDOCRowView,
                   ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As XDOCView.XDOCTable.XDOCRow,
                   ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As XDOCST01RowView,
                   ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As XDOCST01Table.XDOCST01Row,
                   ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property
    ''' <summary>
    ''' Wraps innerRow. The implicit conversion to XDOCST01Row throws at run time for any other row
    ''' type.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New XDOCST01RowView(Me, innerRow)
    End Function
    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(XDOCST01RowView)
      End Get
    End Property


    Public Class XDOCST01Table
      Inherits PO7DataClassLibrary.BaseTypes.PO.XDOC.XDOCST01View.XDOCST01Table

      Protected Sub New()
      End Sub

      ''' <summary>
      ''' The parent must be an XDOC table.
      ''' </summary>
      Public Sub New(ByVal parentTable As XDOCView.XDOCTable)
        MyBase.New(parentTable)
      End Sub

      ''' <summary>
      ''' Builds the clone from the protected parameterless constructor, then finishes it with
      ''' InitClone.
      ''' </summary>
      Public Overloads Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New XDOCST01Table)
      End Function

      ''' <summary>
      ''' Only one child table is created at this level.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()
        Dim xdocst01st01Table As New XDOCST01ST01View.XDOCST01ST01Table(Me)
      End Sub
      ''' <summary>
      ''' Dispatches on the parent row's runtime type: Nothing yields an unfiltered view, and the
      ''' four known row types each reach their typed constructor.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        If (parentRow Is Nothing) Then
          Return New XDOCST01View(Me)
        ElseIf (TypeOf (parentRow) Is XDOCView.XDOCRowView) Then
          Return New XDOCST01View(CType(parentRow, XDOCView.XDOCRowView), parentRelation)
        ElseIf (TypeOf (parentRow) Is XDOCView.XDOCTable.XDOCRow) Then
          Return New XDOCST01View(CType(parentRow, XDOCView.XDOCTable.XDOCRow), parentRelation)
        ElseIf (TypeOf (parentRow) Is XDOCST01RowView) Then
          Return New XDOCST01View(CType(parentRow, XDOCST01RowView), parentRelation)
        ElseIf (TypeOf (parentRow) Is XDOCST01Table.XDOCST01Row) Then
          Return New XDOCST01View(CType(parentRow, XDOCST01Table.XDOCST01Row), parentRelation)
        End If
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function
      ''' <summary>
      ''' Creates the concrete row and lets InitRow prepare it before returning it.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New XDOCST01Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(XDOCST01Row)
        End Get
      End Property

      Public Class XDOCST01Row
        Inherits PO7DataClassLibrary.BaseTypes.PO.XDOC.XDOCST01View.XDOCST01Table.XDOCST01Row

        Public Sub New(ByVal table As XDOCST01Table)
          MyBase.New(table)
        End Sub
      End Class

    End Class
    Public Class XDOCST01RowView
      Inherits PO7DataClassLibrary.BaseTypes.PO.XDOC.XDOCST01View.XDOCST01RowView


      ''' <summary>
      ''' Takes the owning view and the raw row to wrap.
      ''' </summary>
      Public Sub New(ByVal container As XDOCST01View, ByVal innerRow As XDOCST01Table.XDOCST01Row)
        MyBase.New(container, innerRow)
      End Sub

    End Class
  End Class
End Namespace
