' Specialises the BIBLST01 view of the BIBL model. The nested table creates rows, and the view
' wraps each row in a row view. A view is opened over a whole BIBLST01Table or below a parent row
' through a relation, and the table's CreateView picks the matching constructor from the runtime
' type of that parent row. A new row passes through two steps: table NewRow builds a BIBLST01Row,
' and view NewRow wraps it in a BIBLST01RowView. Both RowType properties report those concrete
' types.
Imports PatConstants

Namespace PI.BIBL
  Public Class BIBLST01View
    Inherits BaseTypes.PI.BIBL.BIBLST01View

    Public Sub New(ByVal mt As BIBLST01Table)
      MyBase.new(mt)
    End Sub
    ''' <summary>
    ''' A parent from the BIBL level may arrive as a row view or as a raw row, so each form has its
    ''' own overload for CreateView to call with a typed argument.
    ''' </summary>
    Public Sub New(ByVal parentRow As BIBLView.BIBLRowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.new(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As BIBLView.BIBLTable.BIBLRow, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.new(parentRow, relation)
    End Sub
    ''' <summary>
    ''' These overloads take this level's own row types, so a BIBLST01 view can also sit below a
    ''' BIBLST01 row through a relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As BIBLST01RowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.new(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As BIBLST01Table.BIBLST01Row, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.new(parentRow, relation)
    End Sub
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' The DirectCast accepts only a BIBLST01Row and raises InvalidCastException for any other row,
    ''' so this method must stay paired with the table's NewRow.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New BIBLST01RowView(Me, DirectCast(innerRow, BIBLST01Table.BIBLST01Row))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(BIBLST01RowView)
      End Get
    End Property

    Public Class BIBLST01Table
      Inherits BaseTypes.PI.BIBL.BIBLST01View.BIBLST01Table
      ''' <summary>
      ''' The constructor is protected and takes no parent, so Clone can create a blank instance to
      ''' hand to InitClone.
      ''' </summary>
      Protected Sub New()
      End Sub
      Public Sub New(ByVal parentTable As BIBLView.BIBLTable)
        MyBase.New(parentTable)
      End Sub
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New BIBLST01Table())
      End Function
      ''' <summary>
      ''' Builds the TXTID child table with this table as its parent; further child tables belong
      ''' here in the same form.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()
        ' Here Place new Tables
        Dim TXTIDTable As New BaseTypes.PI.BIBL.BIBLST01View.TXTIDTable(Me)
      End Sub
      ''' <summary>
      ''' The type checks run top to bottom and the first match wins. A Nothing parent yields a
      ''' top-level view over this table, and any parent type not listed goes to the base
      ''' implementation.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New BIBLST01View(Me)
        ElseIf TypeOf parentRow Is BIBLView.BIBLRowView Then
          Return New BIBLST01View(DirectCast(parentRow, BIBLView.BIBLRowView), parentRelation)
        ElseIf TypeOf parentRow Is BIBLView.BIBLTable.BIBLRow Then
          Return New BIBLST01View(DirectCast(parentRow, BIBLView.BIBLTable.BIBLRow), parentRelation)
        ElseIf TypeOf parentRow Is BIBLST01RowView Then
          Return New BIBLST01View(DirectCast(parentRow, BIBLST01RowView), parentRelation)
        ElseIf TypeOf parentRow Is BIBLST01Table.BIBLST01Row Then
          Return New BIBLST01View(DirectCast(parentRow, BIBLST01Table.BIBLST01Row), parentRelation)
        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New BIBLST01Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(BIBLST01Row)
        End Get
      End Property


      Public Class BIBLST01Row
        Inherits BaseTypes.PI.BIBL.BIBLST01View.BIBLST01Table.BIBLST01Row
        Public Sub New(ByVal table As BIBLST01Table)
          MyBase.new(table)
        End Sub
      End Class

    End Class

    Public Class BIBLST01RowView
      Inherits BaseTypes.PI.BIBL.BIBLST01View.BIBLST01RowView
      Public Sub New(ByVal container As BIBLST01View, ByVal innerRow As BIBLST01Table.BIBLST01Row)
        MyBase.new(container, innerRow)
      End Sub
    End Class

  End Class

End Namespace
