' Reads single values from mining result rows and returns an empty string whenever a value or
' column cannot be found. Columns are found by their column function (id, value, or a named
' function such as Person or Type), not by column name. Each failed lookup is logged together with
' the connection data given at construction. GetSource instead reads FIRM from the TARGETINFO
' table of the row's DataSet.
Imports System.Runtime.CompilerServices
Imports MELVANIA.Data
Imports MELVANIA.Diagnostics.Logging

Namespace Mining
Friend Class MiningResultGenerator

  Private ReadOnly _connectionData As ConnectionData

  Friend Sub New(ByVal connectionData As ConnectionData)
    _connectionData = connectionData
  End Sub

  Friend Function GetSource(row As DataRow) As String
    ' The row must belong to a table inside a DataSet. The value comes from TARGETINFO whatever
    ' table the row is in.
    Dim source = row.Table.DataSet.TryGetFirstValue("TARGETINFO", "FIRM")
    If source Is Nothing Then
      Logger.GetOrCreateLogger().Confirm(LogLevel.Warn)?.Log("Unable to find 'FIRM' in MiningResult.")
      Return String.Empty
    End If
    Return Convert.ToString(source)
  End Function

  Friend Function GetKey(row As DataRow) As String
    Dim idColumn = row.Table.GetIdColumnByColumnFunction()
    If idColumn Is Nothing Then
      ' "KEY" is the function name reported in the log, while the lookup itself uses the id-column
      ' function.
      ColumnFunctions.LogColumnFunctionNotFound(row, "KEY", _connectionData)
      Return String.Empty
    End If
    Return row.TryGetStringValue(idColumn)
  End Function

  Friend Function GetDescription(row As DataRow) As String
    Dim valueColumn = row.Table.GetValueColumnByColumnFunction()
    If valueColumn Is Nothing Then
      ColumnFunctions.LogColumnFunctionNotFound(row, "DESC", _connectionData)
      Return String.Empty
    End If
    Return row.TryGetStringValue(valueColumn)
  End Function

  Friend Function GetCaseDescription(row As DataRow) As String
    Return TryGetStringValue(row, "Person")
  End Function

  Friend Function GetPersonRecordType(row As DataRow) As String
    Return TryGetStringValue(row, "Type")
  End Function

  ''' <summary>
  ''' The compiler fills the caller parameters, so the log names the public getter that asked (for
  ''' example GetCaseDescription), not this helper.
  ''' </summary>
  Private Overloads Function TryGetStringValue(row As DataRow,
                                               columnFunction As String,
                                               <CallerMemberName> Optional callerMemberName As String = Nothing,
                                               <CallerFilePath> Optional callerFilePath As String = Nothing,
                                               <CallerLineNumber> Optional callerLineNumber As String = Nothing) As String
    Dim column = row.Table.GetColumnByColumnFunction(columnFunction)
    If column Is Nothing Then
      ColumnFunctions.LogColumnFunctionNotFound(row, columnFunction, _connectionData, NameOf(MiningResultGenerator),
                                                callerMemberName, callerFilePath, callerLineNumber)
      Return String.Empty
    End If
    Return row.TryGetStringValue(column)
  End Function

End Class
End Namespace
