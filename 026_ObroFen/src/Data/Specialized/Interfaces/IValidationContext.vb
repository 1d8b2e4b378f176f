Imports ObroFen.Data.Validation

Namespace Data.Specialized.Interfaces
  ''' <summary>
  ''' Gathers the reference checks of a validation: a request per referencing value, and the
  ''' failed ones afterwards.
  ''' </summary>
  Public Interface IValidationContext

    Sub AddRequest(rowBL As ModelRow, columnInfo As ColumnInfoCollection.ColumnInfo, refId As String, isIdFI As Boolean)
    Sub AddRequestIndirect(rowBL As ModelRow, ciId As ColumnInfoCollection.ColumnInfo, id As String, ciValue As ColumnInfoCollection.ColumnInfo, value As String)
    Function GetFailures() As IEnumerable(Of Request)

  End Interface
End Namespace
