Imports System.Data
Imports ObroFen.Data

Namespace Common

    ' What each typed factory makes.
    Partial Public MustInherit Class GenericFactory

        Public MustOverride Function CreateColumn(column As DataColumn, Optional defaultValue As Object = Nothing, Optional isPKey As Boolean = False) As ModelColumn
        Public MustOverride Function CreateColumn(column As Data.DataSource.JSONProvider.Column, Optional defaultValue As Object = Nothing, Optional isPKey As Boolean = False) As ModelColumn
        Public MustOverride Function CreateColumn(columnName As String, displayName As String, Optional defaultValue As Object = Nothing, Optional isPKey As Boolean = False) As ModelColumn
        Public MustOverride Function CreateColumn(columnName As String, innerColumn As ModelColumn, converter As Interfaces.IValueConverter, defaultValue As Object) As ModelColumn
        Protected MustOverride Function CreateColumn(Of TOuter)(columnName As String, innerColumn As ModelColumn, converter As Interfaces.IValueConverter, defaultValue As Object) As ModelColumn
        Public MustOverride Function CreateExistsExpression(innerColumn As ModelColumn, foreignKeyExpression As ModelExpression, addRef As Boolean) As ModelExpression
        Public MustOverride Function CreateForeignKeyExpression(column As ModelColumn, addRef As Boolean) As ModelExpression
        Public MustOverride Function CreateModelProperty() As ModelProperty
        Public MustOverride Function CreateModelPropertyProxy(innerProperty As ModelProperty) As ModelProperty
        Public MustOverride Function CreateParentColumnExpression(table As ModelTable, parentColumn As ModelColumn, addRef As Boolean) As ModelExpression
        Public MustOverride Function GetParentColumnExpressionName(parentColumn As ModelColumn) As String

    End Class

End Namespace
