' Declares the concrete view, table, row and row-view classes for the XDOCST04 level under XDOC.
' This level is the parent of COMBOBOXDEF, whose table is created as a child here next to a
' base-type COMBOVARFIELD table. Rows of this level are what COMBOBOXDEFTable.CreateView expects
' when it scopes a combo-box view. The table produces raw XDOCST04Row objects, which the view's
' NewRow wraps in XDOCST04RowView.
Namespace PO.XDOC
  Public Class XDOCST04View
    Inherits PO7DataClassLibrary.BaseTypes.PO.XDOC.XDOCST04View
    ''' <summary>
    ''' A view over the whole table; this is used when CreateView receives no parent row.
    ''' </summary>
    Public Sub New(ByVal mt As XDOCST04Table)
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
    Public Sub New(ByVal parentRow As XDOCST04RowView,
                   ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    ''' <summary>
    ''' Raw rows of this same level are accepted as parents, next to the row-view form.
    ''' </summary>
    Public Sub New(ByVal parentRow As XDOCST04Table.XDOCST04Row,
                   ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property
    ''' <summary>
    ''' The ModelRowBase argument is narrowed implicitly to XDOCST04Row, so any other row type fails
    ''' with a cast error.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New XDOCST04RowView(Me, innerRow)
    End Function
    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(XDOCST04RowView)
      End Get
    End Property


    ''' <summary>
    ''' The table class behind this view.
    ''' </summary>
    Public Class XDOCST04Table
      Inherits PO7DataClassLibrary.BaseTypes.PO.XDOC.XDOCST04View.XDOCST04Table

      Protected Sub New()
      End Sub

      ''' <summary>
      ''' Requires an XDOC table as parent.
      ''' </summary>
      Public Sub New(ByVal parentTable As XDOCView.XDOCTable)
        MyBase.New(parentTable)
      End Sub

      Public Overloads Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New XDOCST04Table)
      End Function

      ''' <summary>
      ''' The concrete COMBOBOXDEFTable is used here, so its own three child tables are built in
      ''' turn. COMBOVARFIELD comes from the base types.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()
        Dim comboboxdefTable As New COMBOBOXDEFView.COMBOBOXDEFTable(Me)
        Dim combovarfieldTable As New PO7DataClassLibrary.BaseTypes.PO.XDOC.XDOCST04View.COMBOVARFIELDTable(Me)
      End Sub
      ''' <summary>
      ''' Returns a view typed to this level for each known parent-row type, and defers to the base
      ''' for any other type.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        ' Nothing means no scoping: the view covers the whole table.
        If (parentRow Is Nothing) Then
          Return New XDOCST04View(Me)
        ElseIf (TypeOf (parentRow) Is XDOCView.XDOCRowView) Then
          Return New XDOCST04View(CType(parentRow, XDOCView.XDOCRowView), parentRelation)
        ElseIf (TypeOf (parentRow) Is XDOCView.XDOCTable.XDOCRow) Then
          Return New XDOCST04View(CType(parentRow, XDOCView.XDOCTable.XDOCRow), parentRelation)
        ElseIf (TypeOf (parentRow) Is XDOCST04RowView) Then
          Return New XDOCST04View(CType(parentRow, XDOCST04RowView), parentRelation)
        ElseIf (TypeOf (parentRow) Is XDOCST04Table.XDOCST04Row) Then
          Return New XDOCST04View(CType(parentRow, XDOCST04Table.XDOCST04Row), parentRelation)
        End If
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function
      ''' <summary>
      ''' Builds the row with this table as its owner, then passes it through InitRow.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New XDOCST04Row(Me))
      End Function

      ''' <summary>
      ''' Reports the same class that NewRow instantiates.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(XDOCST04Row)
        End Get
      End Property

      Public Class XDOCST04Row
        Inherits PO7DataClassLibrary.BaseTypes.PO.XDOC.XDOCST04View.XDOCST04Table.XDOCST04Row

        Public Sub New(ByVal table As XDOCST04Table)
          MyBase.New(table)
        End Sub
      End Class

    End Class
    Public Class XDOCST04RowView
      Inherits PO7DataClassLibrary.BaseTypes.PO.XDOC.XDOCST04View.XDOCST04RowView


      ''' <summary>
      ''' Pairs a raw XDOCST04Row with the view that contains it.
      ''' </summary>
      Public Sub New(ByVal container As XDOCST04View, ByVal innerRow As XDOCST04Table.XDOCST04Row)
        MyBase.New(container, innerRow)
      End Sub

    End Class
  End Class
End Namespace
