' Specialises the VZDFST02 view, its table and its row types for GUI use, following the same
' layout as VZDFST01. It differs in that the table creates a FEGRUIDTable in CreateChildTables.
' CreateView chooses a constructor by the runtime type of the parent row: none, a VZDF row or row
' view, or a VZDFST02 row or row view. The view's NewRow then wraps each table row in a
' VZDFST02RowView. Table clones and new rows are finished by the base InitClone and InitRow.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace PO.VZDF
  Public Class VZDFST02View
    Inherits BaseTypes.PO.VZDF.VZDFST02View

    ''' <summary>
    ''' This constructor gives a standalone view over the table. CreateView returns it when there is
    ''' no parent row.
    ''' </summary>
    Public Sub New(ByVal mt As VZDFST02Table)
      MyBase.New(mt)
    End Sub

    Public Sub New(ByVal parentRow As VZDFView.VZDFRowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As VZDFView.VZDFTable.VZDFRow, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' These overloads let a VZDFST02 row or row view be the parent, for relations from this table
    ''' back to itself.
    ''' </summary>
    Public Sub New(ByVal parentRow As VZDFST02View.VZDFST02RowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As VZDFST02View.VZDFST02Table.VZDFST02Row, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' An innerRow of any type other than VZDFST02Row makes CType throw InvalidCastException. The
    ''' type created here must agree with RowType.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New VZDFST02RowView(Me, CType(innerRow, VZDFST02Table.VZDFST02Row))
    End Function

    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(VZDFST02RowView)
      End Get
    End Property

    Public Class VZDFST02Table
      Inherits BaseTypes.PO.VZDF.VZDFST02View.VZDFST02Table

      ''' <summary>
      ''' The empty protected constructor exists for Clone, which passes the bare instance to
      ''' InitClone.
      ''' </summary>
      Protected Sub New()
      End Sub

      Public Sub New(ByVal parentTable As VZDFView.VZDFTable)
        MyBase.New(parentTable)
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New VZDFST02Table())
      End Function

      Protected Overrides Sub CreateChildTables()
        Dim mt As ObroFen.Data.ModelTable
        ' The child table is constructed with this table as its argument. The local mt only holds
        ' the new instance inside this method.
        mt = New BaseTypes.PO.VZDF.VZDFST02View.FEGRUIDTable(Me)
      End Sub

      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        ' Nothing produces a root view, and each recognised parent type is cast and handed to its
        ' own constructor together with parentRelation. For example, a VZDFST02Row parent reaches
        ' the last typed overload. Unrecognised types fall through to MyBase.CreateView.
        If parentRow Is Nothing Then
          Return New VZDFST02View(Me)
        ElseIf TypeOf parentRow Is VZDFView.VZDFRowView Then
          Return New VZDFST02View(DirectCast(parentRow, VZDFView.VZDFRowView), parentRelation)
        ElseIf TypeOf parentRow Is VZDFView.VZDFTable.VZDFRow Then
          Return New VZDFST02View(DirectCast(parentRow, VZDFView.VZDFTable.VZDFRow), parentRelation)
        ElseIf TypeOf parentRow Is VZDFST02View.VZDFST02RowView Then
          Return New VZDFST02View(DirectCast(parentRow, VZDFST02View.VZDFST02RowView), parentRelation)
        ElseIf TypeOf parentRow Is VZDFST02View.VZDFST02Table.VZDFST02Row Then
          Return New VZDFST02View(DirectCast(parentRow, VZDFST02View.VZDFST02Table.VZDFST02Row), parentRelation)
        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        ' InitRow receives a VZDFST02Row already bound to this table. That type must stay in step
        ' with RowType below.
        Return InitRow(New VZDFST02Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(VZDFST02Row)
        End Get
      End Property

      Public Class VZDFST02Row
        Inherits BaseTypes.PO.VZDF.VZDFST02View.VZDFST02Table.VZDFST02Row

        Public Sub New(ByVal table As VZDFST02Table)
          MyBase.New(table)
        End Sub

      End Class 'VZDFST02Row

    End Class 'VZDFST02Table

    Public Class VZDFST02RowView
      Inherits BaseTypes.PO.VZDF.VZDFST02View.VZDFST02RowView

      Public Sub New(ByVal container As VZDFST02View, ByVal innerRow As VZDFST02Table.VZDFST02Row)
        MyBase.New(container, innerRow)
      End Sub

    End Class 'VZDFST02RowView

  End Class 'VZDFST02View

End Namespace
