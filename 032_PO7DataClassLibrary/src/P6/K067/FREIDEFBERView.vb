' Specializes the FREIDEFBER view, table, row and row-view base types, which sit beneath a K067
' table. K067Table constructs FREIDEFBERTable with itself as the parent.
' FREIDEFBERTable.CreateView then builds a view whose constructor is chosen by the runtime type of
' the parent row, and the view's NewRow wraps each inner row as a FREIDEFBERRowView. The parent
' may be a K067 row or a FREIDEFBER row, which gives four parent-row constructors beside the one
' over a whole table.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace P6.K067
  Public Class FREIDEFBERView

    Inherits PO7DataClassLibrary.BaseTypes.P6.K067.FREIDEFBERView


    Public Sub New(ByVal mt As FREIDEFBERTable)

      MyBase.New(mt)

    End Sub

    Public Sub New(ByVal parentRow As K067View.K067RowView, ByVal relation As ModelRelation)

      MyBase.New(parentRow, relation)

    End Sub

    Public Sub New(ByVal parentRow As K067View.K067Table.K067Row, ByVal relation As ModelRelation)

      MyBase.New(parentRow, relation)

    End Sub

    Public Sub New(ByVal parentRow As FREIDEFBERRowView, ByVal relation As ModelRelation)

      MyBase.New(parentRow, relation)

    End Sub

    Public Sub New(ByVal parentRow As FREIDEFBERTable.FREIDEFBERRow, ByVal relation As ModelRelation)

      MyBase.New(parentRow, relation)

    End Sub


    Public Overrides ReadOnly Property IsGUICompatible As Boolean

      Get

        Return True

      End Get

    End Property


    ''' <summary>
    ''' CType throws InvalidCastException if the inner row is not a FREIDEFBERRow, so this must stay
    ''' paired with the table's NewRow.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase

      Return New FREIDEFBERRowView(Me, CType(innerRow, FREIDEFBERTable.FREIDEFBERRow))

    End Function

    ''' <summary>
    ''' Kept in step with NewRow above, since both name FREIDEFBERRowView.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type

      Get

        Return GetType(FREIDEFBERRowView)

      End Get

    End Property


    Public Class FREIDEFBERTable


      Inherits PO7DataClassLibrary.BaseTypes.P6.K067.FREIDEFBERView.FREIDEFBERTable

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

        Return InitClone(New FREIDEFBERTable)

      End Function


      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView

        ' The K067 parent types are tested before the self-referencing FREIDEFBER types. A Nothing
        ' parent gives a view over the whole table, and any other row type is left to the base
        ' implementation.
        If parentRow Is Nothing Then
          Return New FREIDEFBERView(Me)
        ElseIf TypeOf parentRow Is K067View.K067RowView Then
          Return New FREIDEFBERView(CType(parentRow, K067View.K067RowView), parentRelation)
        ElseIf TypeOf parentRow Is K067View.K067Table.K067Row Then
          Return New FREIDEFBERView(CType(parentRow, K067View.K067Table.K067Row), parentRelation)
        ElseIf TypeOf parentRow Is FREIDEFBERRowView Then
          Return New FREIDEFBERView(CType(parentRow, FREIDEFBERRowView), parentRelation)
        ElseIf TypeOf parentRow Is FREIDEFBERTable.FREIDEFBERRow Then
          Return New FREIDEFBERView(CType(parentRow, FREIDEFBERTable.FREIDEFBERRow), parentRelation)
        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If

      End Function


      Public Overrides Function NewRow() As ModelRowBase

        ' The row is created with this table and passed through InitRow, matching RowType below.
        Return InitRow(New FREIDEFBERRow(Me))

      End Function


      Public Overrides ReadOnly Property RowType As System.Type

        Get

          Return GetType(FREIDEFBERRow)

        End Get

      End Property


      Public Class FREIDEFBERRow

        Inherits PO7DataClassLibrary.BaseTypes.P6.K067.FREIDEFBERView.FREIDEFBERTable.FREIDEFBERRow

        Public Sub New(ByVal table As FREIDEFBERTable)

          MyBase.New(table)

        End Sub


      End Class


    End Class


    Public Class FREIDEFBERRowView


      Inherits PO7DataClassLibrary.BaseTypes.P6.K067.FREIDEFBERView.FREIDEFBERRowView

      Public Sub New(ByVal container As FREIDEFBERView, ByVal innerRow As FREIDEFBERTable.FREIDEFBERRow)

        MyBase.New(container, innerRow)

      End Sub


    End Class


  End Class
End Namespace
