' Specialises the GRUPPENIDBER view below the BIBL level, with no child tables of its own. The
' nested table builds GRUPPENIDBERRow objects, and the view presents them as GRUPPENIDBERRowView
' through its NewRow override. To open a view, the table's CreateView matches the parent row's
' type against BIBL and GRUPPENIDBER row and row-view types and calls the corresponding
' constructor. Any other parent type is handled by the base class.
Namespace PI.BIBL
  Public Class GRUPPENIDBERView
    Inherits BaseTypes.PI.BIBL.GRUPPENIDBERView

    Public Sub New(ByVal mt As GRUPPENIDBERTable)
      MyBase.new(mt)
    End Sub
    ''' <summary>
    ''' The two BIBL overloads cover a parent given as a row view and as a plain row.
    ''' </summary>
    Public Sub New(ByVal parentRow As BIBLView.BIBLRowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.new(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As BIBLView.BIBLTable.BIBLRow, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.new(parentRow, relation)
    End Sub
    ''' <summary>
    ''' Overloads for this level's own row types let a GRUPPENIDBER view hang below a GRUPPENIDBER
    ''' row.
    ''' </summary>
    Public Sub New(ByVal parentRow As GRUPPENIDBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.new(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As GRUPPENIDBERTable.GRUPPENIDBERRow, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.new(parentRow, relation)
    End Sub
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' The DirectCast throws InvalidCastException for anything other than a GRUPPENIDBERRow, the
    ''' type the table's NewRow creates.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New GRUPPENIDBERRowView(Me, DirectCast(innerRow, GRUPPENIDBERTable.GRUPPENIDBERRow))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(GRUPPENIDBERRowView)
      End Get
    End Property

    Public Class GRUPPENIDBERTable
      Inherits BaseTypes.PI.BIBL.GRUPPENIDBERView.GRUPPENIDBERTable
      ''' <summary>
      ''' The constructor is protected and parameterless so Clone can create a fresh instance with
      ''' no parent table.
      ''' </summary>
      Protected Sub New()
      End Sub
      Public Sub New(ByVal parentTable As BIBLView.BIBLTable)
        MyBase.New(parentTable)
      End Sub
      ''' <summary>
      ''' A blank GRUPPENIDBERTable is passed to InitClone, and InitClone's result is what callers
      ''' receive.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New GRUPPENIDBERTable())
      End Function
      ''' <summary>
      ''' A Nothing parent yields a top-level view; the listed types yield a parented view; anything
      ''' else goes to MyBase.CreateView.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New GRUPPENIDBERView(Me)
        ElseIf TypeOf parentRow Is BIBLView.BIBLRowView Then
          Return New GRUPPENIDBERView(DirectCast(parentRow, BIBLView.BIBLRowView), parentRelation)
        ElseIf TypeOf parentRow Is BIBLView.BIBLTable.BIBLRow Then
          Return New GRUPPENIDBERView(DirectCast(parentRow, BIBLView.BIBLTable.BIBLRow), parentRelation)
        ElseIf TypeOf parentRow Is GRUPPENIDBERRowView Then
          Return New GRUPPENIDBERView(DirectCast(parentRow, GRUPPENIDBERRowView), parentRelation)
        ElseIf TypeOf parentRow Is GRUPPENIDBERTable.GRUPPENIDBERRow Then
          Return New GRUPPENIDBERView(DirectCast(parentRow, GRUPPENIDBERTable.GRUPPENIDBERRow), parentRelation)
        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      ''' <summary>
      ''' The row is created for this table and then passed through InitRow before it is returned.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New GRUPPENIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(GRUPPENIDBERRow)
        End Get
      End Property


      Public Class GRUPPENIDBERRow
        Inherits BaseTypes.PI.BIBL.GRUPPENIDBERView.GRUPPENIDBERTable.GRUPPENIDBERRow
        Public Sub New(ByVal table As GRUPPENIDBERTable)
          MyBase.new(table)
        End Sub
      End Class

    End Class

    Public Class GRUPPENIDBERRowView
      Inherits BaseTypes.PI.BIBL.GRUPPENIDBERView.GRUPPENIDBERRowView
      Public Sub New(ByVal container As GRUPPENIDBERView, ByVal innerRow As GRUPPENIDBERTable.GRUPPENIDBERRow)
        MyBase.new(container, innerRow)
      End Sub
    End Class

  End Class

End Namespace
