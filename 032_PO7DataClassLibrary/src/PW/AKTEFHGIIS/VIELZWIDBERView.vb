' Specialises a base VIELZWIDBER view, its table and its row types, so that objects created
' through them carry the derived types. The table's CreateView chooses a view constructor by the
' runtime type of the parent row and falls back to the base for any other type. The table's NewRow
' builds derived rows through InitRow. The view's NewRow wraps each inner table row in a
' VIELZWIDBERRowView.
Imports ObroFen.Data

Namespace PW.AKTEFHGIIS


  Public Class VIELZWIDBERView

	Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.VIELZWIDBERView

    ''' <summary>
    ''' Builds a view over the whole table with no parent row; CreateView uses this constructor when
    ''' parentRow is Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As VIELZWIDBERTable)
      MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' Each parent-scoped constructor hands a P5AKTE or VIELZWIDBER row or row view, together with
    ''' its relation, straight to the base.
    ''' </summary>
    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As VIELZWIDBERView.VIELZWIDBERRowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' The cast requires the inner row to be a VIELZWIDBERRow; any other row type raises an
    ''' InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New VIELZWIDBERRowView(Me, CType(innerRow, VIELZWIDBERTable.VIELZWIDBERRow))
    End Function

    ''' <summary>
    ''' Matches the type that NewRow creates, so both report VIELZWIDBERRowView.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(VIELZWIDBERRowView)
      End Get
    End Property


    Public Class VIELZWIDBERTable
      Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.VIELZWIDBERView.VIELZWIDBERTable

      Protected Sub New()
        MyBase.New()
      End Sub

      Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
        MyBase.New(parentTable)
      End Sub

      ''' <summary>
      ''' Starts from an empty table with no parent and copies only this table's expressions and
      ''' extended properties into it.
      ''' </summary>
      Public Overrides Function Clone() As ModelTable
        Dim d As ModelTable = New VIELZWIDBERTable
        Expressions.CopyTo(d.Expressions)
        ExtendedProperties.CopyTo(DirectCast(d, ModelRowContainer).ExtendedProperties)
        Return d
      End Function

      ''' <summary>
      ''' Example: given a P5AKTERowView, this returns a view scoped to that row through
      ''' parentRelation. A parentRow of Nothing gives an unscoped view over this table.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView

        If parentRow Is Nothing Then
          Return New VIELZWIDBERView(Me)
        ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
          Return New VIELZWIDBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
        ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
          Return New VIELZWIDBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
        ElseIf TypeOf parentRow Is VIELZWIDBERView.VIELZWIDBERRowView Then
          Return New VIELZWIDBERView(CType(parentRow, VIELZWIDBERView.VIELZWIDBERRowView), parentRelation)
        ElseIf TypeOf parentRow Is VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow Then
          Return New VIELZWIDBERView(CType(parentRow, VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow), parentRelation)
        End If

        ' Reached only when parentRow matches none of the four types above.
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      ''' <summary>
      ''' Creates a row bound to this table and returns it after it has passed through InitRow.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New VIELZWIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(VIELZWIDBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Adds no members; it gives table rows the type that RowType reports and that the view's
      ''' NewRow casts to.
      ''' </summary>
      Public Class VIELZWIDBERRow
        Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow

        Public Sub New(ByVal table As VIELZWIDBERView.VIELZWIDBERTable)
          MyBase.New(table)
        End Sub

      End Class

    End Class

    ''' <summary>
    ''' Wraps one VIELZWIDBERRow for its containing view.
    ''' </summary>
    Public Class VIELZWIDBERRowView
      Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.VIELZWIDBERView.VIELZWIDBERRowView

      Public Sub New(ByVal container As VIELZWIDBERView, ByVal innerRow As VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
        MyBase.New(container, innerRow)
      End Sub

    End Class

  End Class

End Namespace
