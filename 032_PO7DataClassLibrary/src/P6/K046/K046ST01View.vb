' Specializes the K046ST01 view, table, row and row-view base types so that objects created
' through the overrides come back as these subclasses. The table builds its child table when
' asked, and hands out views through CreateView, which picks a constructor by the runtime type of
' the parent row. The view turns each inner table row into a K046ST01RowView through NewRow. A
' K046ST01 view can sit under a K046 row or under another K046ST01 row, so it has four parent-row
' constructors alongside the one over a whole table.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace P6.K046
  Public Class K046ST01View


    Inherits PO7DataClassLibrary.BaseTypes.P6.K046.K046ST01View

    ''' <summary>
    ''' Builds a view over the whole table, with no parent row or relation to filter by.
    ''' </summary>
    Public Sub New(ByVal mt As K046ST01Table)

      MyBase.New(mt)

    End Sub


    Public Sub New(ByVal parentRow As K046View.K046RowView, ByVal relation As ModelRelation)

      MyBase.New(parentRow, relation)

    End Sub

    Public Sub New(ByVal parentRow As K046View.K046Table.K046Row, ByVal relation As ModelRelation)

      MyBase.New(parentRow, relation)

    End Sub

    Public Sub New(ByVal parentRow As K046ST01RowView, ByVal relation As ModelRelation)

      MyBase.New(parentRow, relation)

    End Sub

    Public Sub New(ByVal parentRow As K046ST01Table.K046ST01Row, ByVal relation As ModelRelation)

      MyBase.New(parentRow, relation)

    End Sub


    Public Overrides ReadOnly Property IsGUICompatible As Boolean

      Get

        Return True

      End Get

    End Property


    ''' <summary>
    ''' Wraps an inner row of this view's table in a row view. CType throws InvalidCastException if
    ''' the inner row is not a K046ST01Row, so the table and view types must stay paired.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase

      Return New K046ST01RowView(Me, CType(innerRow, K046ST01Table.K046ST01Row))

    End Function

    ''' <summary>
    ''' Kept in step with NewRow above, since both name K046ST01RowView.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type

      Get

        Return GetType(K046ST01RowView)

      End Get

    End Property


    Public Class K046ST01Table


      Inherits PO7DataClassLibrary.BaseTypes.P6.K046.K046ST01View.K046ST01Table

      ''' <summary>
      ''' Parameterless constructor used by Clone below, which passes the empty instance to
      ''' InitClone.
      ''' </summary>
      Protected Sub New()
      End Sub

      Public Sub New(ByVal parentTable As K046View.K046Table)

        MyBase.New(parentTable)

      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable

        Return InitClone(New K046ST01Table)

      End Function


      ''' <summary>
      ''' Builds the BEAROLLENID child table with this table as its parent. The local variable is
      ''' not read afterwards.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()

        Dim childBearollenid As New PO7DataClassLibrary.BaseTypes.P6.K046.K046ST01View.BEAROLLENIDTable(Me)

      End Sub

      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView

        ' The checks run from the outer K046 types to the self-referencing K046ST01 types. With no
        ' parent row the view covers the whole table, and an unrecognised row type falls back to
        ' the base implementation.
        If parentRow Is Nothing Then
          Return New K046ST01View(Me)
        ElseIf TypeOf parentRow Is K046View.K046RowView Then
          Return New K046ST01View(CType(parentRow, K046View.K046RowView), parentRelation)
        ElseIf TypeOf parentRow Is K046View.K046Table.K046Row Then
          Return New K046ST01View(CType(parentRow, K046View.K046Table.K046Row), parentRelation)
        ElseIf TypeOf parentRow Is K046ST01RowView Then
          Return New K046ST01View(CType(parentRow, K046ST01RowView), parentRelation)
        ElseIf TypeOf parentRow Is K046ST01Table.K046ST01Row Then
          Return New K046ST01View(CType(parentRow, K046ST01Table.K046ST01Row), parentRelation)
        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If

      End Function


      Public Overrides Function NewRow() As ModelRowBase

        ' The new row is created with this table and passed through InitRow before it is returned,
        ' matching RowType below.
        Return InitRow(New K046ST01Row(Me))

      End Function


      Public Overrides ReadOnly Property RowType As System.Type

        Get

          Return GetType(K046ST01Row)

        End Get

      End Property


      Public Class K046ST01Row

        Inherits PO7DataClassLibrary.BaseTypes.P6.K046.K046ST01View.K046ST01Table.K046ST01Row

        Public Sub New(ByVal table As K046ST01Table)

          MyBase.New(table)

        End Sub


      End Class


    End Class


    Public Class K046ST01RowView


      Inherits PO7DataClassLibrary.BaseTypes.P6.K046.K046ST01View.K046ST01RowView

      Public Sub New(ByVal container As K046ST01View, ByVal innerRow As K046ST01Table.K046ST01Row)

        MyBase.New(container, innerRow)

      End Sub


    End Class


  End Class
End Namespace
