' Counts, for each row of a table, the rows matched by a row filter expression, using the index
' lookup and change observation of IndexObserverExpression. The filter expression is the selector,
' so the observed index is keyed on its Boolean result.
Imports ObroFen.Data.Expressions.Generic
Imports ObroFen.Data.Collections

Namespace Data.Expressions
Public Class CountExpression
  Inherits IndexObserverExpression(Of Integer)

  Public Shared Function CreateName(ByVal rowFilterExpression As RowFilterExpression) As String
    ' Builds names such as Count[Orders](Qty > 0), which the base also returns as RowFilter and
    ' FullName.
    Return String.Concat("Count[", rowFilterExpression.Table.Name, "](", rowFilterExpression.RowFilter, ")")
  End Function

  Public Sub New(
    ByVal table As ModelTable,
    ByVal rowFilterExpression As RowFilterExpression,
    ByVal rowState As System.Data.DataViewRowState,
    ByVal addRef As Boolean)

    MyBase.New(table, rowFilterExpression, CountExpression.CreateName(rowFilterExpression), rowState, addRef)
  End Sub

  Private Sub New(ByVal template As CountExpression, ByVal addRef As Boolean)
    MyBase.New(template, addRef)
  End Sub

  Public Overrides Function Copy(ByVal addRef As Boolean) As ModelExpression
    Return New CountExpression(Me, addRef)
  End Function

#Region "  EvaluateCore    "

  Public Overrides Function Equals(x As Integer, y As Integer) As Boolean
    Return x = y
  End Function

  Protected Overrides Function EvaluateCore(row As ModelRow, rows As ModelRowCollection) As Integer
    Return If(rows Is Nothing, 0, rows.Count)
  End Function
#End Region

#Region "GetSelectorExpressionKey"
  Protected Overrides Function GetSelectorExpressionKey(row As ModelRow) As Object
    ' The constant True selects the index entries where the filter holds, so rows where it is
    ' False are never counted.
    Return True
  End Function

#End Region


End Class

End Namespace
