Imports System.ComponentModel
Imports ObroFen.Data.Generic

Namespace Data.Expressions.Generic
''' <summary>
''' Exposes the inner column's value unchanged as an expression, used as the selector of count and
''' exists expressions.
''' </summary>
Public Class ForeignKeyExpression(Of TProperty)
  Inherits ModelExpression(Of TProperty)

  Public Shared Function CreateName(ByVal innerColumn As ModelColumn(Of TProperty)) As String
    Return String.Concat("ForeignKeyOf(", innerColumn.Name, ")")
  End Function

  Public Sub New(ByVal column As ModelColumn(Of TProperty), ByVal addRef As Boolean)
    MyBase.New(CType(column.Root.Container, ModelTable), ForeignKeyExpression(Of TProperty).CreateName(column), addRef)
    Me._innerColumn = CType(column.Root, ModelColumn(Of TProperty))
  End Sub

  Public Overrides Function Copy(ByVal addRef As Boolean) As ModelExpression
    Dim result As New ForeignKeyExpression(Of TProperty)(Me._innerColumn, addRef)
    Me.ExtendedProperties.CopyTo(result.ExtendedProperties, False)
    Return result
  End Function

  Protected Overrides Function Evaluate(row As ModelRow, storeResult As Boolean) As TProperty
    ' Reads the inner column directly and never stores, whatever storeResult is.
    Return CType(row(Me._innerColumn), TProperty)
  End Function
  Private _innerColumn As ModelColumn(Of TProperty)

  Public Overrides ReadOnly Property InnerColumn As ModelColumn
    Get
      Return Me._innerColumn
    End Get
  End Property
End Class
''' <summary>
''' Copies a column or expression value from an ancestor row down to each descendant row of the
''' table, kept current through PropertyChanged handlers along the nesting chain.
''' </summary>
Public Class ParentColumnExpression(Of TProperty)
  Inherits ModelExpression(Of TProperty)

  Public Shared Function CreateName(ByVal innerColumn As ModelColumn) As String
    Return String.Concat("ParentColumnOf(", innerColumn.FullName, ")")
  End Function

  ''' <summary>
  ''' Uses semantic rules specific for ModelColumnFilters of ParentNotEmptyEqualsTo to store a 
  ''' RowFilter/IIndex in Table.IndexContainer even though ParentColumnExpression(Of TProperty)
  ''' stores values of ParentColumn but Created for current Table.
  ''' </summary>
  Public Shared Function CreateExpression(ByVal table As ModelTable, ByVal parentColumn As ModelColumn, ByVal addRef As Boolean) As ParentColumnExpression(Of TProperty)
    ' Returns Nothing unless the parent column belongs to a table the given table is nested in;
    ' the constructor relies on this to reach that table by walking up.
    If TypeOf parentColumn.Container Is ModelTable AndAlso table.IsNestedIn(CType(parentColumn.Container, ModelTable)) Then
      Return New ParentColumnExpression(Of TProperty)(table, parentColumn, addRef)
    Else
      Return Nothing
    End If
  End Function


  Private Sub New(ByVal table As ModelTable, ByVal parentColumn As ModelColumn, ByVal addRef As Boolean)
    MyBase.New(table, ParentColumnExpression(Of TProperty).CreateName(parentColumn), addRef)
    Dim rp As PropertyChangedEventHandler = AddressOf _row_PropertyChanged
    Dim relations As New List(Of ModelRelation)
    Me._innerColumn = parentColumn.Root
    ' Register PropertyChanged of ParentRows of EquivTable/Table
    '  until equivTable reached
    '  ParentContainer is, or are ancestors of, the EquivTable
    While table IsNot Me._innerColumn.Container

      ' Each step registers for changes of the link column in the child table, so re-parenting a
      ' row re-evaluates it.
      Dim relation As ModelRelation = table.NestedInRelation
      relations.Add(relation)

      table.AddHandler(rp, Nothing, relation.ChildColumn)
      table = relation.ParentTable

    End While
    ' The ancestor table itself reports changes of the copied value.
    table.AddHandler(rp, Nothing, Me._innerColumn)
    ' Reversed so the path runs from the ancestor holding the value down to the own table; Dispose
    ' relies on element 0 having that ancestor as parent.
    If relations.Count > 1 Then relations.Reverse()
    Me._relationPath = relations.ToArray

  End Sub

#Region " Copy "
  Public Overrides Function Copy(ByVal addRef As Boolean) As ModelExpression
    Return New ParentColumnExpression(Of TProperty)(Me.Table, Me._innerColumn, addRef)
  End Function
#End Region

#Region " Dispose "
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing AndAlso Not Me._isDisposed Then
      ' all references released, remove handlers

      ' Remove PropertyChanged of ParentRows of EquivTable/Table
      '  until equivTable reached
      '  ParentContainer is, or are ancestors of, the EquivTable
      Dim rp As PropertyChangedEventHandler = AddressOf Me._row_PropertyChanged
      For i As Integer = 0 To Me._relationPath.Length - 1
        Dim relation As ModelRelation = Me._relationPath(i)
        relation.ChildTable.RemoveHandler(rp, Nothing, relation.ChildColumn)
        relation = Nothing
      Next
      ' Element 0 is the top relation after the reversal, so its parent table holds the handler
      ' for the inner column.
      Me._relationPath(0).ParentTable.RemoveHandler(rp, Nothing, Me._innerColumn)

    End If
    MyBase.Dispose(disposing)

  End Sub
#End Region

  Private Sub _row_PropertyChanged(sender As Object, e As System.ComponentModel.PropertyChangedEventArgs)
    Dim ancestorRow As ModelRow = CType(sender, ModelRow)
    ' if sender is valid table expression is always directly evaluated since is CalcExpr
    '  row is considered modified so updates result
    If ancestorRow.Table Is Me._table Then
      Me.Evaluate(ancestorRow, True)
      Return
    End If

    ' if PropertyChanged is ParentColum  row/childRowCol is considered modified and updates result values
    While ancestorRow IsNot Nothing _
      AndAlso ancestorRow.Container IsNot Me._innerColumn.Container
      ancestorRow = ancestorRow.ParentRow
    End While
    ' Only when an ancestor in the value's table exists are the child rows along the path updated
    ' with its value.
    If ancestorRow IsNot Nothing Then
      For Each row As ModelRow In ModelExpression.GetChildRows(CType(sender, ModelRow), Me._relationPath)
        Me.Evaluate(ancestorRow, row, True)
      Next
    End If
  End Sub

  Protected Overrides Function Evaluate(ByVal row As ModelRow, ByVal storeResult As Boolean) As TProperty
    ' if table has column in parent hierarchy value is copy of value otherwise is value of child nested column 

    Dim ancestorRow As ModelRow = row
    ' Climbs parent rows to the table holding the value; a row without such an ancestor gets
    ' Nothing and nothing is stored.
    While ancestorRow IsNot Nothing _
      AndAlso ancestorRow.Container IsNot Me._innerColumn.Container
      ' select ancestor rowIndex of row   
      ancestorRow = ancestorRow.ParentRow
    End While
    Return If(ancestorRow Is Nothing, Nothing, Me.Evaluate(ancestorRow, row, storeResult))
  End Function

  Private Overloads Function Evaluate(ByVal ancestorRow As ModelRow, ByVal row As ModelRow, ByVal storeResult As Boolean) As TProperty
    ' if table has column in parent hierarchy value is copy of value otherwise is value of child nested column 

    Dim ancestorDV As TProperty
    ' Expressions are read through their own getter and plain columns through the column getter;
    ' any other type yields Nothing without storing.
    If TypeOf Me._innerColumn Is ModelExpression(Of TProperty) Then
      ancestorDV = ancestorRow.Get(CType(Me._innerColumn, ModelExpression(Of TProperty)))

    ElseIf TypeOf Me._innerColumn Is ModelColumn(Of TProperty) Then
      ancestorDV = ancestorRow.Get(CType(Me._innerColumn, ModelColumn(Of TProperty)))

    Else
      Return Nothing
    End If

    If storeResult Then row.Set(Me, ancestorDV)
    Return ancestorDV

  End Function

  Private _innerColumn As ModelColumn
  Private _relationPath As ModelRelation()

End Class

End Namespace
