Imports System.Collections.Generic
Imports Newtonsoft.Json.Linq

Namespace Data.DataSource.JSONProvider

  ''' <summary>
  ''' A table as ModelRowContainer.ToJSONTable writes it: {Name, Properties, PrimaryKey, Columns,
  ''' Rows}, each row {RowState, ItemArray}.
  ''' </summary>
  Public Class Table
    Private _src As Source
    Private _jsonSource As JToken
    Private _columns As NamedList(Of Column)
    Private _extendedProperties As Hashtable

    Friend Sub New(src As Source, jsonSource As JToken)
      _src = src
      _jsonSource = jsonSource
    End Sub

    Public ReadOnly Property Source As Source
      Get
        Return _src
      End Get
    End Property

    Public ReadOnly Property TableName As String
      Get
        Return _jsonSource("Name").ToString
      End Get
    End Property

    Public ReadOnly Property Columns As NamedList(Of Column)
      Get
        If _columns Is Nothing Then
          Dim result As New NamedList(Of Column)(Function(c) c.ColumnName)
          Dim jsonColumns = _jsonSource("Columns")
          If jsonColumns IsNot Nothing Then
            For Each jsonColumn In jsonColumns
              result.Add(New Column(Me, jsonColumn))
            Next
          End If
          _columns = result
        End If
        Return _columns
      End Get
    End Property

    ''' <summary>
    ''' The column named columnName (case-insensitive); Nothing where there is none.
    ''' </summary>
    Default Public ReadOnly Property Item(columnName As String) As Column
      Get
        Return Columns(columnName)
      End Get
    End Property

    Public Function IndexOfColumn(column As Column) As Integer
      Return Columns.IndexOf(column)
    End Function

    Public Function ContainsColumn(columnName As String) As Boolean
      Return Item(columnName) IsNot Nothing
    End Function

    ''' <summary>
    ''' A table of its own over a copy of the JSON, so readers of the copy never share this one.
    ''' </summary>
    Public Function Copy() As Table
      Return New Table(_src, _jsonSource.DeepClone())
    End Function

    ''' <summary>
    ''' A copy whose rows are ordered by the values of the column named columnName.
    ''' </summary>
    Public Function CopyAndSort(columnName As String) As Table
      Dim result = DirectCast(_jsonSource.DeepClone(), JObject)
      Dim index = IndexOfColumn(Item(columnName))
      Dim sorted = New JArray(JsonRows.OrderBy(Function(r) r("ItemArray")(index), New JTokenComparer()).Select(Function(r) r.DeepClone()))
      result("Rows") = sorted
      Return New Table(_src, result)
    End Function

    ''' <summary>
    ''' The rows that rowFilter (DataView.RowFilter syntax) selects, as a DataTable named as this one.
    ''' </summary>
    Public Function FilterTable(rowFilter As String) As DataTable
      Dim dt As New DataTable(TableName)
      For Each column In Columns
        dt.Columns.Add(column.ColumnName, If(column.DataType, GetType(String)))
      Next
      For Each row In Rows
        dt.Rows.Add(row.ItemArray.Take(dt.Columns.Count).ToArray())
      Next
      dt.AcceptChanges()
      Dim view As New DataView(dt) With {.RowFilter = rowFilter}
      Return view.ToTable(TableName)
    End Function

    Private Class JTokenComparer
      Implements IComparer(Of JToken)

      Public Function Compare(x As JToken, y As JToken) As Integer Implements IComparer(Of JToken).Compare
        Dim xv = TryCast(x, JValue)?.Value
        Dim yv = TryCast(y, JValue)?.Value
        If xv Is Nothing Then Return If(yv Is Nothing, 0, -1)
        If yv Is Nothing Then Return 1
        If TypeOf xv Is IComparable AndAlso xv.GetType() Is yv.GetType() Then Return DirectCast(xv, IComparable).CompareTo(yv)
        Return String.CompareOrdinal(xv.ToString(), yv.ToString())
      End Function
    End Class

    ''' <summary>
    ''' The key column, as GetPKeyColumn finds it in a DataTable: the column whose ColFunction is
    ''' KEY; in a LISTING table the ¤RowIdentifier; else PKEY, ID or ¤RowIdentifier, whichever
    ''' comes first in that order; Nothing where there is none.
    ''' </summary>
    Public Function GetPKeyColumn() As Column
      Dim result = Columns.FirstOrDefault(Function(c) c.ExtendedProperties IsNot Nothing AndAlso String.Equals(TryCast(c.ExtendedProperties("ColFunction"), String), "KEY"))
      If result Is Nothing AndAlso (String.Equals(TableName, "LISTING", StringComparison.OrdinalIgnoreCase) OrElse TableName.StartsWith("LISTINGST", StringComparison.OrdinalIgnoreCase)) Then
        result = Item("¤RowIdentifier")
      End If
      If result Is Nothing Then result = If(Item("PKEY"), If(Item("ID"), Item("¤RowIdentifier")))
      Return result
    End Function

    Public ReadOnly Property PrimaryKey As Column
      Get
        Dim name = _jsonSource("PrimaryKey")
        Return If(name Is Nothing OrElse name.Type = JTokenType.Null, Nothing, Item(name.ToString))
      End Get
    End Property

    Public ReadOnly Property ExtendedProperties As Hashtable
      Get
        If _extendedProperties Is Nothing Then
          _extendedProperties = New Hashtable
          If _jsonSource("Properties") IsNot Nothing Then
            For Each prop In _jsonSource("Properties")
              Converter.AddValueToPropertyList(_extendedProperties, prop)
            Next
          End If
        End If
        Return _extendedProperties
      End Get
    End Property

    ''' <summary>
    ''' The raw rows {RowState, ItemArray}.
    ''' </summary>
    Public ReadOnly Property JsonRows As IEnumerable(Of JToken)
      Get
        Return If(_jsonSource("Rows"), New JArray())
      End Get
    End Property

    ''' <summary>
    ''' Each row read through one Row object, which is moved on to the next row (copy what you keep).
    ''' </summary>
    Public ReadOnly Iterator Property Rows As IEnumerable(Of Row)
      Get
        Dim row As New Row(Me)
        For Each jsonRow In JsonRows
          row.Current = jsonRow
          Yield row
        Next
      End Get
    End Property

    Public ReadOnly Property ChildRelations As IEnumerable(Of Relation)
      Get
        Return _src.Relations.Where(Function(r) String.Equals(r.ParentTable?.TableName, TableName, StringComparison.OrdinalIgnoreCase))
      End Get
    End Property

    Public ReadOnly Property ParentRelations As IEnumerable(Of Relation)
      Get
        Return _src.Relations.Where(Function(r) String.Equals(r.ChildTable?.TableName, TableName, StringComparison.OrdinalIgnoreCase))
      End Get
    End Property
  End Class

End Namespace
