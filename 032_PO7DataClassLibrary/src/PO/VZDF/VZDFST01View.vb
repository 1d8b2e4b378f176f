' Specialises the VZDFST01 view, its table and its row types for GUI use. The table's CreateView
' picks a view constructor from the runtime type of the parent row. A view therefore hangs under a
' VZDF row or row view, or under a VZDFST01 row or row view, or stands alone when no parent row is
' given. The view's NewRow wraps each table row in a VZDFST01RowView. On the table, Clone and
' NewRow pass newly built instances through the base InitClone and InitRow.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace PO.VZDF
  Public Class VZDFST01View
    Inherits BaseTypes.PO.VZDF.VZDFST01View

    ''' <summary>
    ''' This constructor builds a root view over the whole table and is the one CreateView uses when
    ''' parentRow is Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As VZDFST01Table)
      MyBase.New(mt)
    End Sub

    Public Sub New(ByVal parentRow As VZDFView.VZDFRowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As VZDFView.VZDFTable.VZDFRow, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' A VZDFST01 row, or a row view, can itself act as the parent. This supports relations that
    ''' lead from this table back to itself.
    ''' </summary>
    Public Sub New(ByVal parentRow As VZDFST01View.VZDFST01RowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As VZDFST01View.VZDFST01Table.VZDFST01Row, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' CType throws InvalidCastException if innerRow is not a VZDFST01Row. RowType below must name
    ''' the wrapper type created here.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New VZDFST01RowView(Me, CType(innerRow, VZDFST01Table.VZDFST01Row))
    End Function

    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(VZDFST01RowView)
      End Get
    End Property

    Public Class VZDFST01Table
      Inherits BaseTypes.PO.VZDF.VZDFST01View.VZDFST01Table

      ''' <summary>
      ''' This constructor is protected and takes no arguments, so that Clone can create a bare
      ''' instance and pass it to InitClone.
      ''' </summary>
      Protected Sub New()
      End Sub

      Public Sub New(ByVal parentTable As VZDFView.VZDFTable)
        MyBase.New(parentTable)
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New VZDFST01Table())
      End Function

      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        ' The branches are tested in order. Nothing yields a root view, and each typed branch
        ' forwards parentRelation to the matching constructor. For example, a VZDFRowView parent
        ' reaches the VZDFRowView overload. Any other row type falls through to the base
        ' CreateView.
        If parentRow Is Nothing Then
          Return New VZDFST01View(Me)
        ElseIf TypeOf parentRow Is VZDFView.VZDFRowView Then
          Return New VZDFST01View(DirectCast(parentRow, VZDFView.VZDFRowView), parentRelation)
        ElseIf TypeOf parentRow Is VZDFView.VZDFTable.VZDFRow Then
          Return New VZDFST01View(DirectCast(parentRow, VZDFView.VZDFTable.VZDFRow), parentRelation)
        ElseIf TypeOf parentRow Is VZDFST01View.VZDFST01RowView Then
          Return New VZDFST01View(DirectCast(parentRow, VZDFST01View.VZDFST01RowView), parentRelation)
        ElseIf TypeOf parentRow Is VZDFST01View.VZDFST01Table.VZDFST01Row Then
          Return New VZDFST01View(DirectCast(parentRow, VZDFST01View.VZDFST01Table.VZDFST01Row), parentRelation)
        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        ' The new row is bound to this table before InitRow receives it. RowType below must match
        ' this class.
        Return InitRow(New VZDFST01Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(VZDFST01Row)
        End Get
      End Property

      Public Class VZDFST01Row
        Inherits BaseTypes.PO.VZDF.VZDFST01View.VZDFST01Table.VZDFST01Row

        Public Sub New(ByVal table As VZDFST01Table)
          MyBase.New(table)
        End Sub

      End Class 'VZDFST01Row

    End Class 'VZDFST01Table

    Public Class VZDFST01RowView
      Inherits BaseTypes.PO.VZDF.VZDFST01View.VZDFST01RowView

      Public Sub New(ByVal container As VZDFST01View, ByVal innerRow As VZDFST01Table.VZDFST01Row)
        MyBase.New(container, innerRow)
      End Sub

    End Class 'VZDFST01RowView

  End Class 'VZDFST01View

End Namespace
