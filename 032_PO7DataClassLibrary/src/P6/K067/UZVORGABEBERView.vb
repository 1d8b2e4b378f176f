' Specializes the UZVORGABEBER view, table, row and row-view base types, which sit beneath a K067
' table. K067Table constructs UZVORGABEBERTable with itself as the parent.
' UZVORGABEBERTable.CreateView builds a view whose constructor is chosen by the runtime type of
' the parent row, and the view's NewRow wraps each inner row as a UZVORGABEBERRowView. The parent
' may be a K067 row or a UZVORGABEBER row, which gives four parent-row constructors beside the one
' over a whole table.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace P6.K067
  Public Class UZVORGABEBERView

    Inherits PO7DataClassLibrary.BaseTypes.P6.K067.UZVORGABEBERView


    Public Sub New(ByVal mt As UZVORGABEBERTable)

      MyBase.New(mt)

    End Sub

    Public Sub New(ByVal parentRow As K067View.K067RowView, ByVal relation As ModelRelation)

      MyBase.New(parentRow, relation)

    End Sub

    Public Sub New(ByVal parentRow As K067View.K067Table.K067Row, ByVal relation As ModelRelation)

      MyBase.New(parentRow, relation)

    End Sub

    Public Sub New(ByVal parentRow As UZVORGABEBERRowView, ByVal relation As ModelRelation)

      MyBase.New(parentRow, relation)

    End Sub

    Public Sub New(ByVal parentRow As UZVORGABEBERTable.UZVORGABEBERRow, ByVal relation As ModelRelation)

      MyBase.New(parentRow, relation)

    End Sub


    Public Overrides ReadOnly Property IsGUICompatible As Boolean

      Get

        Return True

      End Get

    End Property


    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase

      ' CType throws InvalidCastException if the inner row is not a UZVORGABEBERRow, so this must
      ' stay paired with the table's NewRow.
      Return New UZVORGABEBERRowView(Me, CType(innerRow, UZVORGABEBERTable.UZVORGABEBERRow))

    End Function

    Public Overrides ReadOnly Property RowType As System.Type

      Get

        ' Kept in step with NewRow above, since both name UZVORGABEBERRowView.
        Return GetType(UZVORGABEBERRowView)

      End Get

    End Property


    Public Class UZVORGABEBERTable


      Inherits PO7DataClassLibrary.BaseTypes.P6.K067.UZVORGABEBERView.UZVORGABEBERTable

      ''' <summary>
      ''' Parameterless constructor used by Clone below, which passes the empty instance to
      ''' InitClone.
      ''' </summary>
      Protected Sub New()
      End Sub

      Public Sub New(ByVal parentTable As K067View.K067Table)

        MyBase.New(parentTable)

      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable

        Return InitClone(New UZVORGABEBERTable)

      End Function


      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView

        ' The K067 parent types are tested before the self-referencing UZVORGABEBER types. A
        ' Nothing parent gives a view over the whole table, and any other row type is left to the
        ' base implementation.
        If parentRow Is Nothing Then
          Return New UZVORGABEBERView(Me)
        ElseIf TypeOf parentRow Is K067View.K067RowView Then
          Return New UZVORGABEBERView(CType(parentRow, K067View.K067RowView), parentRelation)
        ElseIf TypeOf parentRow Is K067View.K067Table.K067Row Then
          Return New UZVORGABEBERView(CType(parentRow, K067View.K067Table.K067Row), parentRelation)
        ElseIf TypeOf parentRow Is UZVORGABEBERRowView Then
          Return New UZVORGABEBERView(CType(parentRow, UZVORGABEBERRowView), parentRelation)
        ElseIf TypeOf parentRow Is UZVORGABEBERTable.UZVORGABEBERRow Then
          Return New UZVORGABEBERView(CType(parentRow, UZVORGABEBERTable.UZVORGABEBERRow), parentRelation)
        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If

      End Function


      Public Overrides Function NewRow() As ModelRowBase

        ' The row is created with this table and passed through InitRow, matching RowType below.
        Return InitRow(New UZVORGABEBERRow(Me))

      End Function


      Public Overrides ReadOnly Property RowType As System.Type

        Get

          Return GetType(UZVORGABEBERRow)

        End Get

      End Property


      Public Class UZVORGABEBERRow

        Inherits PO7DataClassLibrary.BaseTypes.P6.K067.UZVORGABEBERView.UZVORGABEBERTable.UZVORGABEBERRow

        Public Sub New(ByVal table As UZVORGABEBERTable)

          MyBase.New(table)

        End Sub


      End Class


    End Class


    Public Class UZVORGABEBERRowView


      Inherits PO7DataClassLibrary.BaseTypes.P6.K067.UZVORGABEBERView.UZVORGABEBERRowView

      Public Sub New(ByVal container As UZVORGABEBERView, ByVal innerRow As UZVORGABEBERTable.UZVORGABEBERRow)

        MyBase.New(container, innerRow)

      End Sub


    End Class


  End Class
End Namespace
