Namespace BusinessLogic.Base
  ''' <summary>
  ''' Typed access to one main row and its child rows, which are reached through a named relation
  ''' and the container's index on the child column.
  ''' </summary>
  Public MustInherit Class Entity(Of TRow As ObroFen.Data.ModelRow)

    Protected _firm As String
    Protected _mr As TRow
    Protected _gdp As GeneralDataProvider

    Protected Sub New(firm As String, mr As TRow, generalDataProvider As GeneralDataProvider)
      _firm = firm
      _mr = mr
      _gdp = generalDataProvider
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
      Dim x As ObroFen.Data.Indices.Index = _mr.Container.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {re.ChildColumn})
      If x Is Nothing Then Return Nothing
      Dim rc As ObroFen.Data.Collections.ModelRowCollection = x.Rows(_mr.Item(re.ParentColumn))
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
  End Class
End Namespace
