' Specialises the BIBLST09 view, which sits below the BIBL level and is itself parent to the
' BIBLST09ST01 and BIBLST09ST02 levels and a FAMAPLAND table. The table creates BIBLST09Row
' objects and child tables, and the view wraps rows as BIBLST09RowView. CreateView maps the parent
' row type to the matching constructor. The row view adds a read-only BIBLST09_FAMAPLANDNUMBER
' value formed from two existing columns.
Namespace PI.BIBL
  Public Class BIBLST09View
    Inherits BaseTypes.PI.BIBL.BIBLST09View

    Public Sub New(ByVal mt As BIBLST09Table)
      MyBase.new(mt)
    End Sub
    Public Sub New(ByVal parentRow As BIBLView.BIBLRowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.new(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As BIBLView.BIBLTable.BIBLRow, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.new(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As BIBLST09RowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.new(parentRow, relation)
    End Sub
    ''' <summary>
    ''' Taking this level's own row as parent allows a BIBLST09 view to be opened below a BIBLST09
    ''' row through a relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As BIBLST09Table.BIBLST09Row, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.new(parentRow, relation)
    End Sub
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' Only BIBLST09Row passes this DirectCast; any other row raises InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New BIBLST09RowView(Me, DirectCast(innerRow, BIBLST09Table.BIBLST09Row))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(BIBLST09RowView)
      End Get
    End Property

    Public Class BIBLST09Table
            Inherits BaseTypes.PI.BIBL.BIBLST09View.BIBLST09Table

      ''' <summary>
      ''' The constructor takes no parent, which lets Clone create a blank instance for InitClone.
      ''' </summary>
      Protected Sub New()
      End Sub
      Public Sub New(ByVal parentTable As BIBLView.BIBLTable)
        MyBase.New(parentTable)
      End Sub
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New BIBLST09Table())
      End Function
      ''' <summary>
      ''' The two child levels use this project's derived table classes, so their rows get the extra
      ''' members defined in those files. FAMAPLAND comes straight from BaseTypes. Each one receives
      ''' this table as its parent.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()
        ' Here Place new Tables
        Dim BIBLST09ST01View As New BIBLST09ST01View.BIBLST09ST01Table(Me)
        Dim BIBLST09ST02View As New BIBLST09ST02View.BIBLST09ST02Table(Me)
        Dim FAMAPLANDTable As New BaseTypes.PI.BIBL.BIBLST09View.FAMAPLANDTable(Me)
      End Sub
      ''' <summary>
      ''' A Nothing parent gives a top-level view; BIBL or BIBLST09 rows get a parented view; any
      ''' other type goes to the base class.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New BIBLST09View(Me)
        ElseIf TypeOf parentRow Is BIBLView.BIBLRowView Then
          Return New BIBLST09View(DirectCast(parentRow, BIBLView.BIBLRowView), parentRelation)
        ElseIf TypeOf parentRow Is BIBLView.BIBLTable.BIBLRow Then
          Return New BIBLST09View(DirectCast(parentRow, BIBLView.BIBLTable.BIBLRow), parentRelation)
        ElseIf TypeOf parentRow Is BIBLST09RowView Then
          Return New BIBLST09View(DirectCast(parentRow, BIBLST09RowView), parentRelation)
        ElseIf TypeOf parentRow Is BIBLST09Table.BIBLST09Row Then
          Return New BIBLST09View(DirectCast(parentRow, BIBLST09Table.BIBLST09Row), parentRelation)
        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      ''' <summary>
      ''' The row is bound to this table before InitRow, and its type must match what view NewRow
      ''' casts to.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New BIBLST09Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(BIBLST09Row)
        End Get
      End Property


      Public Class BIBLST09Row
        Inherits BaseTypes.PI.BIBL.BIBLST09View.BIBLST09Table.BIBLST09Row
        Public Sub New(ByVal table As BIBLST09Table)
          MyBase.new(table)
        End Sub
      End Class

    End Class

    Public Class BIBLST09RowView
      Inherits BaseTypes.PI.BIBL.BIBLST09View.BIBLST09RowView
      Public Sub New(ByVal container As BIBLST09View, ByVal innerRow As BIBLST09Table.BIBLST09Row)
        MyBase.new(container, innerRow)
      End Sub

      ''' <summary>
      ''' Concatenates the two values with no separator, so "AB" and "123" give "AB123". Unlike the
      ''' BIBLST09ST01 row view, no error or constraint merging exists here for this combined value.
      ''' </summary>
      Public ReadOnly Property BIBLST09_FAMAPLANDNUMBER() As String
        Get
          Return FAMAPLAND_VALUEDB & BIBLST09_FAMAPNUMBER
        End Get
      End Property
    End Class

  End Class

End Namespace
