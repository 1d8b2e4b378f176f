' Acts as a reusable cursor over the JSON row tokens of a Table. Assigning Current drops cached
' values and converts each ItemArray element through the column at the same position. This gives
' lookup both by column name and by position. Version arguments are accepted but do not change the
' result, and error queries return Nothing. GetChildRows moves one Row instance across the
' matching child tokens.
Imports System.Collections.Generic
Imports System.Data
Imports System.Linq
Imports Newtonsoft.Json.Linq


Namespace Data.DataSource.JSONProvider

  Public Class Row
    Private _table As Table
    Private _current As JToken
    Private _values As Dictionary(Of String, Object)
    Private _items As List(Of Object)

    Friend Sub New(table As Table)
      _table = table
    End Sub

    Friend Property Current As JToken
      Get
        Return _current
      End Get
      Set(value As JToken)
        ' Clears both caches before InitRow, because InitRow rebuilds them only when _values is
        ' Nothing.
        _current = value
        _values = Nothing
        _items = Nothing
        InitRow()
      End Set
    End Property

    Private Sub InitRow()
      If _values Is Nothing Then
        _values = New Dictionary(Of String, Object)
        _items = New List(Of Object)
        Dim i As Integer = 0
        ' Tokens are matched to columns by position, so ItemArray needs at least one element per
        ' column.
        Dim thisJtoken As JToken = _current("ItemArray").First
        For Each col In _table.Columns
          Dim value As Object = col.Convert(thisJtoken)
          ' Dictionary.Add throws if two columns share a name.
          _values.Add(col.ColumnName, value)
          _items.Add(value)
          thisJtoken = thisJtoken.Next
          i += 1
        Next
      End If
    End Sub

    Public ReadOnly Property ItemArray As Object()
      Get
        If _current Is Nothing Then Return Nothing
        InitRow()
        ' Returns a copy, so callers cannot change the cached values.
        Return _items.ToArray
      End Get
    End Property

    Default Public ReadOnly Property Item(column As Column) As Object
      Get
        If _current Is Nothing Then Return Nothing
        InitRow()
        Dim value As Object = Nothing
        ' Lookup is by name, so any Column with a matching name finds the value; an unknown name
        ' yields Nothing.
        If _values.TryGetValue(column.ColumnName, value) Then
          Return value
        Else
          Return Nothing
        End If
      End Get
    End Property
    Default Public ReadOnly Property Item(column As Column, version As DataRowVersion) As Object
      Get
        If _current Is Nothing Then Return Nothing
        InitRow()
        ' The version is ignored, and the only stored values are returned.
        Return Item(column)
      End Get
    End Property

    Public ReadOnly Property RowState As DataRowState
      Get
        ' Parsed ignoring case; without a current token, or without a RowState entry, Enum.Parse
        ' gets Nothing and throws.
        Return CType([Enum].Parse(GetType(DataRowState), CStr(_current?("RowState")), True), DataRowState)
      End Get
    End Property

    Public ReadOnly Property Table As Table
      Get
        Return Me._table
      End Get
    End Property

    Friend ReadOnly Property HasVersion(version As DataRowVersion) As Boolean
      Get
        Return True
      End Get
    End Property
    Public Function IsNull(column As Column, version As DataRowVersion) As Boolean
      InitRow()
      ' Unlike Item, this does not check for a current token, and an unknown column name throws
      ' KeyNotFoundException.
      Return _values(column.ColumnName) Is Nothing
    End Function

    Friend ReadOnly Property RowError As String
      Get
        Return Nothing
      End Get
    End Property

    Friend Function GetColumnError(columnName As String) As String
      Return Nothing
    End Function

    Friend Function GetColumnError(column As Column) As String
      Return Nothing
    End Function


    ''' <summary>
    ''' Runs lazily while it is enumerated, and yields the same Row object moved to each match, so a
    ''' kept reference shows only the last match. Matching compares strings: a parent value of 5
    ''' matches child tokens whose cell at the child column index renders as "5". A parent value of
    ''' Nothing throws.
    ''' </summary>
    Friend ReadOnly Iterator Property GetChildRows(relation As Relation) As IEnumerable(Of Row)
      Get
        Dim childTable As Table = relation.ChildTable
        Dim row As New Row(childTable)
        Dim parentColumn As Column = relation.ParentTable(relation.ParentColumns(0))
        Dim currentColumnValue As String = Item(parentColumn).ToString
        Dim childColumnIndex As Integer = childTable.IndexOfColumn(childTable(relation.ChildColumns(0)))
        For Each itm In childTable.JsonRows.Where(Function(r) r("ItemArray")(childColumnIndex).ToString.Equals(currentColumnValue)).
                                            Select(Function(r) r)
          row.Current = itm
          Yield row
        Next
      End Get
    End Property
  End Class

End Namespace
