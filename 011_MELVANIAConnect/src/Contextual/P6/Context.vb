Namespace Contextual.P6
''' <summary>
''' Thin wrapper; both mappings are delegated to MELVANIA.Data.P6.Context.
''' </summary>
Public Class Context

  Public Shared Function GetContext(tableName As String) As String
    Return MELVANIA.Data.P6.Context.Create(tableName)
  End Function
  Public Shared Function GetTableName(context As String)
    Return MELVANIA.Data.P6.Context.GetTableName(context)
  End Function
End Class


End Namespace
