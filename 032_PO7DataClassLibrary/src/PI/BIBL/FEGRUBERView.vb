' Specialises the FEGRUBER view, which sits below the BIBL level and defines no child tables of
' its own. The nested table creates FEGRUBERRow objects, and the view wraps each one as a
' FEGRUBERRowView. The table's CreateView inspects the runtime type of the parent row to pick a
' constructor, falling back to the base class for unknown types. Both RowType properties name the
' concrete types that the two NewRow methods produce.
Namespace PI.BIBL
  Public Class FEGRUBERView
    Inherits BaseTypes.PI.BIBL.FEGRUBERView

    Public Sub New(ByVal mt As FEGRUBERTable)
      MyBase.new(mt)
    End Sub
    ''' <summary>
    ''' BIBL parents may be passed as a row view or a raw row; each has an overload so no cast to a
    ''' common base is needed.
    ''' </summary>
    Public Sub New(ByVal parentRow As BIBLView.BIBLRowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.new(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As BIBLView.BIBLTable.BIBLRow, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.new(parentRow, relation)
    End Sub
    ''' <summary>
    ''' A FEGRUBER row can itself be the parent, allowing a FEGRUBER view below a FEGRUBER row
    ''' through a relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As FEGRUBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.new(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As FEGRUBERTable.FEGRUBERRow, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.new(parentRow, relation)
    End Sub
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' The cast expects the FEGRUBERRow built by the table's NewRow; any other row raises
    ''' InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New FEGRUBERRowView(Me, DirectCast(innerRow, FEGRUBERTable.FEGRUBERRow))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(FEGRUBERRowView)
      End Get
    End Property

    Public Class FEGRUBERTable
      Inherits BaseTypes.PI.BIBL.FEGRUBERView.FEGRUBERTable
      ''' <summary>
      ''' Clone uses this protected constructor, which takes no parent, to get a blank table for
      ''' InitClone.
      ''' </summary>
      Protected Sub New()
      End Sub
      Public Sub New(ByVal parentTable As BIBLView.BIBLTable)
        MyBase.New(parentTable)
      End Sub
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New FEGRUBERTable())
      End Function
      ''' <summary>
      ''' The checks are tested in order and the first match returns. A Nothing parent means an
      ''' unparented view over this table.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New FEGRUBERView(Me)
        ElseIf TypeOf parentRow Is BIBLView.BIBLRowView Then
          Return New FEGRUBERView(DirectCast(parentRow, BIBLView.BIBLRowView), parentRelation)
        ElseIf TypeOf parentRow Is BIBLView.BIBLTable.BIBLRow Then
          Return New FEGRUBERView(DirectCast(parentRow, BIBLView.BIBLTable.BIBLRow), parentRelation)
        ElseIf TypeOf parentRow Is FEGRUBERRowView Then
          Return New FEGRUBERView(DirectCast(parentRow, FEGRUBERRowView), parentRelation)
        ElseIf TypeOf parentRow Is FEGRUBERTable.FEGRUBERRow Then
          Return New FEGRUBERView(DirectCast(parentRow, FEGRUBERTable.FEGRUBERRow), parentRelation)
        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      ''' <summary>
      ''' The new row is constructed against this table and then passed through InitRow, whose
      ''' result is returned.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New FEGRUBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(FEGRUBERRow)
        End Get
      End Property


      Public Class FEGRUBERRow
        Inherits BaseTypes.PI.BIBL.FEGRUBERView.FEGRUBERTable.FEGRUBERRow
        Public Sub New(ByVal table As FEGRUBERTable)
          MyBase.new(table)
        End Sub
      End Class

    End Class

    Public Class FEGRUBERRowView
      Inherits BaseTypes.PI.BIBL.FEGRUBERView.FEGRUBERRowView
      Public Sub New(ByVal container As FEGRUBERView, ByVal innerRow As FEGRUBERTable.FEGRUBERRow)
        MyBase.new(container, innerRow)
      End Sub
    End Class

  End Class

End Namespace
