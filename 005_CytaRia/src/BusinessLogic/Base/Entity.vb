Namespace BusinessLogic.Base
  ''' <summary>
  ''' Typed access to one main row and its child rows, which are reached through a named relation
  ''' and the container's index on the child column.
  ''' </summary>
  Public MustInherit Class Entity(Of TRow As ObroFen.Data.ModelRow)

    Protected _firm As String
    Protected _mr As TRow
    Protected _generalDataProvider As GeneralDataProvider

    Protected Sub New(firm As String, mr As TRow, generalDataProvider As GeneralDataProvider)
      _firm = firm
      _mr = mr
      _generalDataProvider = generalDataProvider
    End Sub

    Public ReadOnly Property MainRow As TRow
      Get
        Return _mr
      End Get
    End Property

    ''' <summary>
    ''' The child row number idx of the main row under the relation, or Nothing when the container
    ''' has no index on the child column or there is no such row.
    ''' </summary>
    Protected Function GetChildRow(relationName As String, idx As Integer) As ObroFen.Data.ModelRow
      Dim re As ObroFen.Data.ModelRelation = _mr.Table.ChildRelations.FirstOrDefault(Function(r) r.Name = relationName)
      If re Is Nothing Then Return Nothing
      Dim index As ObroFen.Data.Indices.Index = _mr.Container.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {re.ChildColumn})
      If index Is Nothing Then Return Nothing
      Dim rc As ObroFen.Data.Collections.ModelRowCollection = index.Rows(_mr.Item(re.ParentColumn))
      If rc Is Nothing OrElse idx < 0 OrElse idx >= rc.Count Then Return Nothing
      Return rc(idx)
    End Function

    ''' <summary>
    ''' The column of child row idx as text; Nothing for a missing row or a null value.
    ''' </summary>
    Protected Function GetTableValue(relationName As String, idx As Integer, columnName As String) As String
      Dim row As ObroFen.Data.ModelRow = GetChildRow(relationName, idx)
      If row Is Nothing Then Return Nothing
      Dim value As Object = row(columnName)
      If value Is Nothing OrElse IsDBNull(value) Then Return Nothing
      Return CStr(value)
    End Function

    ''' <summary>
    ''' Writes the column of child row idx; Nothing writes a null value. A missing row is left
    ''' alone.
    ''' </summary>
    Protected Sub SetTableValue(relationName As String, idx As Integer, columnName As String, value As Object)
      Dim row As ObroFen.Data.ModelRow = GetChildRow(relationName, idx)
      If row Is Nothing Then Return
      row(columnName) = If(value, DBNull.Value)
    End Sub
    ''' <summary>
    ''' The row reached from the main row along the path: each step names a relation and the position
    ''' (from 0) of the child row under it. Nothing when a step finds no row.
    ''' </summary>
    Default Public ReadOnly Property Item(first As KeyValuePair(Of String, Integer), ParamArray path As KeyValuePair(Of String, Integer)()) As ObroFen.Data.ModelRow
      Get
        Return Walk(_mr, {first}.Concat(path))
      End Get
    End Property

    ''' <summary>
    ''' The row reached from row along the path, as above.
    ''' </summary>
    Default Public ReadOnly Property Item(row As ObroFen.Data.ModelRow, ParamArray path As KeyValuePair(Of String, Integer)()) As ObroFen.Data.ModelRow
      Get
        Return Walk(row, path)
      End Get
    End Property

    Private Shared Function Walk(row As ObroFen.Data.ModelRow, path As IEnumerable(Of KeyValuePair(Of String, Integer))) As ObroFen.Data.ModelRow
      For Each [step] In path
        If row Is Nothing Then Return Nothing
        Dim re As ObroFen.Data.ModelRelation = row.Table.ChildRelations.FirstOrDefault(Function(r) r.Name = [step].Key)
        If re Is Nothing Then Return Nothing
        Dim children = row.GetChildRows(re)
        row = If([step].Value >= 0 AndAlso [step].Value < children.Count, children([step].Value), Nothing)
      Next
      Return row
    End Function

    ''' <summary>
    ''' Whether the column of the row may be edited: neither read-only nor marked noEdit. A missing row
    ''' cannot be edited.
    ''' </summary>
    Public Function AllowEditColumn(columnName As String, row As ObroFen.Data.ModelRow) As Boolean
      If row Is Nothing Then Return False
      Return (row.ColumnConstraints(columnName) And (PatConstants.enumConstraints.ReadOnly Or PatConstants.enumConstraints.noEdit)) = PatConstants.enumConstraints.None
    End Function

    Public Function AllowEditColumn(columnName As String, ParamArray path As KeyValuePair(Of String, Integer)()) As Boolean
      Return AllowEditColumn(columnName, Walk(_mr, path))
    End Function

    ''' <summary>
    ''' The position (from 1) of the lNr-th child row under the relation whose IDDB is id (case ignored);
    ''' 0 when there is none.
    ''' </summary>
    Protected Function GetIdxForId(relationName As String, id As String, lNr As Integer) As Integer
      Dim rows = _mr.GetChildRows(_mr.Table.ChildRelations.First(Function(r) r.Name = relationName))
      Dim found As Integer = 0
      For idx As Integer = 0 To rows.Count - 1
        If String.Equals(CStr(If(IsDBNull(rows(idx)("IDDB")), Nothing, rows(idx)("IDDB"))), id, StringComparison.OrdinalIgnoreCase) Then
          found += 1
          If found >= Math.Max(lNr, 1) Then Return idx + 1
        End If
      Next
      Return 0
    End Function

    ''' <summary>
    ''' The column of the lNr-th child row whose IDDB is id; Nothing when there is no such row.
    ''' </summary>
    Protected Function GetTableValue4Id(relationName As String, id As String, columnName As String, lNr As Integer) As String
      Dim idx As Integer = GetIdxForId(relationName, id, lNr)
      If idx = 0 Then Return Nothing
      Return GetTableValue(relationName, idx - 1, columnName)
    End Function

    ''' <summary>
    ''' Writes the column of the lNr-th child row whose IDDB is id (0 or 1: the first); a missing row is
    ''' left alone.
    ''' </summary>
    Protected Sub SetTableValue(relationName As String, id As String, columnName As String, value As Object, lNr As Integer)
      Dim idx As Integer = GetIdxForId(relationName, id, lNr)
      If idx = 0 Then Return
      SetTableValue(relationName, idx - 1, columnName, value)
    End Sub

    ''' <summary>
    ''' The column of the row reached along the path as text; Nothing for a missing row or a null value.
    ''' </summary>
    Protected Function GetTableValue(columnName As String, path As KeyValuePair(Of String, Integer)()) As String
      Dim row As ObroFen.Data.ModelRow = Walk(_mr, path)
      If row Is Nothing Then Return Nothing
      Dim value As Object = row(columnName)
      If value Is Nothing OrElse IsDBNull(value) Then Return Nothing
      Return CStr(value)
    End Function

    Protected Sub SetTableValue(columnName As String, value As Object, path As KeyValuePair(Of String, Integer)())
      Dim row As ObroFen.Data.ModelRow = Walk(_mr, path)
      If row Is Nothing Then Return
      row(columnName) = If(value, DBNull.Value)
    End Sub
  End Class
End Namespace
