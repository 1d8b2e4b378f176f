' Answers, for each row of a table, whether any row matched by a row filter expression exists,
' choosing a representation from how the two tables relate. CreateExpression returns the filter
' itself on the same table, a ParentColumnExpression that copies an ancestor's filter result down,
' or an index-observing ExistsExpression when the filter's table is nested inside this one. For
' other tables it builds one of these at an intermediate table and copies that result down.
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Indices
Imports ObroFen.Data.Storage
Imports ObroFen.Interfaces
Imports System.Runtime.CompilerServices
Imports ObroFen.Data.Collections

Namespace Data.Expressions
Public Class ExistsExpression
  Inherits Generic.IndexObserverExpression(Of Boolean)

  Public Shared Function CreateExpression(table As ModelTable, ByVal rowFilterExpression As RowFilterExpression, ByVal rowState As DataViewRowState, ByVal addRef As Boolean) As ModelExpression(Of Boolean)
    If table.IsNestedInOrSame(rowFilterExpression.Table) Then
      ' ancestors 
      If addRef Then rowFilterExpression.AddRef()
      If table Is rowFilterExpression.Table Then
        ' current Table rowFilterExpression.Table rows
        Return rowFilterExpression
      Else
        Return Generic.ParentColumnExpression(Of Boolean).CreateExpression(table, rowFilterExpression, addRef)
      End If

    ElseIf rowFilterExpression.Table.IsNestedIn(table) Then
      'descendants of current table
      Return New ExistsExpression(table, rowFilterExpression, rowState, addRef)

    Else

      Dim relationPath As ModelRelationPath = ModelRelationPath.GetRelationPath(table, rowFilterExpression.Table)
      ' excludes last Table when is Nested In direct parent
      If relationPath.Success Then
        ' Advances while each next step only climbs from the current table to the table it is
        ' nested in, so the inner expression is built at the last table reached by that climb.
        While relationPath.Next IsNot Nothing _
          AndAlso relationPath.Next.CurrentContainer Is relationPath.CurrentContainer.NestedIn
          relationPath = relationPath.Next
        End While
        ' The inner expression always takes a reference (addRef True); the caller's addRef applies
        ' only to the outer wrapper.
        Dim expr As ModelExpression(Of Boolean) = CreateExpression(CType(relationPath.CurrentContainer, ModelTable), rowFilterExpression, rowState, True)
        Return Generic.ParentColumnExpression(Of Boolean).CreateExpression(table, expr, addRef)
      End If
      ' No relation path links the tables, so no expression can be built.
      Return Nothing

    End If

  End Function

  Public Shared Function CreateName(ByVal expression As Interfaces.IRowFilterSupport) As String
    Return String.Concat("Exists[", expression.Table.Name, "](", expression.RowFilter, ")")
  End Function

  Private Sub New(ByVal table As ModelTable, ByVal expression As Interfaces.IRowFilterSupport, ByVal rowState As DataViewRowState, ByVal addRef As Boolean)
    MyBase.New(table, CType(expression, ModelExpression), ExistsExpression.CreateName(expression), rowState, addRef)
  End Sub

  Private Sub New(ByVal template As ExistsExpression, ByVal addRef As Boolean)
    MyBase.New(template, addRef)
  End Sub

  Public Overrides Function Copy(ByVal addRef As Boolean) As ModelExpression
    Return New ExistsExpression(Me, addRef)
  End Function

  Public Overrides Function Equals(x As Boolean, y As Boolean) As Boolean
    Return x = y
  End Function

  Protected Overrides Function EvaluateCore(ByVal row As ModelRow, ByVal rows As ModelRowCollection) As Boolean
    ' True when the lookup keyed on True found at least one matching row; a missing lookup counts
    ' as False.
    Return rows IsNot Nothing AndAlso rows.Count <> 0
  End Function

  Protected Overrides Function GetSelectorExpressionKey(row As ModelRow) As Object
    Return True
  End Function

End Class
End Namespace
