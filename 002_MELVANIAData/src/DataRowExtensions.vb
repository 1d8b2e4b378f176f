' Reads typed values out of DataRow cells with fallbacks, and copies cell values between rows. The
' Get methods expect the column to be in the row's table and only replace DBNull with a fallback.
' The TryGet methods first check that the column belongs to the row's table, by reference or by
' name, and return the fallback when it does not. Typed overloads pass the raw cell or the
' fallback through CTypeDynamic, so conversion errors still surface there. Columns can also be
' found by a column function through the table's GetColumnByColumnFunction.
Imports System.Runtime.CompilerServices

Public Module DataRowExtensions
	<Extension> Public Function TryGetIdValue(ByVal row As DataRow) As String
		' The column tagged with function KEY is preferred; only when that gives Nothing (no such
		' column, or a DBNull cell) does it fall back to a column literally named PKEY.
		Return _
			CStr(If(TryGetValueByColumnFunction(row, "KEY"),
			        TryGetValue(row, "PKEY")))
	End Function
	
	<Extension> Public Function TryGetDescriptionValue(ByVal row As DataRow) As String
		Return CStr(TryGetValueByColumnFunction(row, "DESC"))
	End Function

	<Extension> Public Function TryGetValueByColumnFunction(ByVal row As DataRow, ByVal columnFunction As String) As Object
		' The row must not be Nothing because its Table is read first; a column the lookup does
		' not find ends up as the fallback Nothing inside TryGetValue.
		Dim column = row.Table.GetColumnByColumnFunction(columnFunction)
		Return TryGetValue(row, column, Nothing)
	End Function

	<Extension> Public Function TryGetValueByColumnFunction(Of RT)(ByVal row As DataRow, ByVal columnFunction As String) As RT
		Dim column = row.Table.GetColumnByColumnFunction(columnFunction)
		Return TryGetValue(Of RT)(row, column, Nothing)
	End Function
	
	<Extension> Public Function GetValue(ByVal row As DataRow, ByVal column As DataColumn,
	                                Optional ByVal fallbackValue As Object = Nothing) As Object
		Return GetValueCore(Of Object)(row, column, fallbackValue)
	End Function

	<Extension> Public Function GetValue(Of RT)(ByVal row As DataRow, ByVal column As DataColumn,
	                                       Optional ByVal fallbackValue As RT = Nothing) As RT
		' Example: GetValue(Of Integer)(row, col, -1) on a DBNull cell returns -1, and on a cell
		' holding the string "42" CTypeDynamic converts it to 42.
		Return CTypeDynamic(Of RT)(GetValueCore(Of RT)(row, column, fallbackValue))
	End Function

	Private Function GetValueCore(Of RT)(ByVal row As DataRow, ByVal column As DataColumn,
	                                            Optional ByVal fallbackValue As RT = Nothing) As Object
		' row.IsNull throws when the column is not part of the row's table; the TryGet variants
		' check for that before they get here.
		If row.IsNull(column) Then Return fallbackValue
		Return row(column)
	End Function

	<Extension> Public Function GetValue(ByVal row As DataRow, ByVal columnName As String,
	                                Optional ByVal fallbackValue As Object = Nothing) As Object
		Return GetValueCore(Of Object)(row, columnName, fallbackValue)
	End Function

	<Extension> Public Function GetValue(Of RT)(ByVal row As DataRow, ByVal columnName As String,
	                                       Optional ByVal fallbackValue As RT = Nothing) As RT
		Return CTypeDynamic(Of RT)(GetValueCore(Of RT)(row, columnName, fallbackValue))
	End Function

	Private Function GetValueCore(Of RT)(ByVal row As DataRow, ByVal columnName As String,
	                                            Optional ByVal fallbackValue As RT = Nothing) As Object
		If row.IsNull(columnName) Then Return fallbackValue
		Return row(columnName)
	End Function

	<Extension> Public Function TryGetValue(ByVal row As DataRow, ByVal column As DataColumn,
	                                   Optional ByVal fallbackValue As Object = Nothing) As Object
		Return TryGetValueCore(Of Object)(row, column, fallbackValue)
	End Function

	<Extension> Public Function _
		TryGetValue(Of RT)(ByVal row As DataRow, ByVal column As DataColumn,
		                   Optional ByVal fallbackValue As RT = Nothing) As RT
		Return CTypeDynamic(Of RT)(TryGetValueCore(Of RT)(row, column, fallbackValue))
	End Function

	Private Function TryGetValueCore(Of RT)(ByVal row As DataRow, ByVal column As DataColumn,
	                                               Optional ByVal fallbackValue As RT = Nothing) _
		As Object
		' The tables are compared by reference, so a column with the same name from another table
		' counts as absent and gives the fallback.
		If row IsNot Nothing AndAlso column IsNot Nothing AndAlso row.Table Is column.Table Then
			Return GetValueCore(Of RT)(row, column, fallbackValue)
		End If
		Return fallbackValue
	End Function

	<Extension> Public Function TryGetValue(ByVal row As DataRow, ByVal columnName As String,
	                                   Optional ByVal fallbackValue As Object = Nothing) As Object
		Return TryGetValueCore(Of Object)(row, columnName, fallbackValue)
	End Function

	<Extension> Public Function _
		TryGetValue(Of RT)(ByVal row As DataRow, ByVal columnName As String,
		                   Optional ByVal fallbackValue As RT = Nothing) As RT
		Return CTypeDynamic(Of RT)(TryGetValueCore(Of RT)(row, columnName, fallbackValue))
	End Function

	Private Function TryGetValueCore(Of RT)(ByVal row As DataRow, ByVal columnName As String,
	                                               Optional ByVal fallbackValue As RT = Nothing) _
		As Object
		' The null-conditional chain turns a Nothing row or table into a False comparison, so the
		' fallback is returned instead of an exception.
		If row?.Table?.Columns?.Contains(columnName) = True Then
			' This goes through the typed GetValue, so the value is converted here and again by
			' the caller's CTypeDynamic.
			Return GetValue(Of RT)(row, columnName, fallbackValue)
		End If
		Return fallbackValue
	End Function

	<Extension> Public Function GetStringValue(ByVal row As DataRow, ByVal column As DataColumn) As String
		' DBNull becomes an empty string; any other cell value is converted by CStr.
		Return CStr(GetValueCore(Of String)(row, column, String.Empty))
	End Function

	<Extension> Public Function GetStringValue(ByVal row As DataRow, ByVal columnName As String) As String
		Return CStr(GetValueCore(Of String)(row, columnName, String.Empty))
	End Function

	<Extension> Public Function GetByteValue(ByVal row As DataRow, ByVal column As DataColumn) As Byte
		' DBNull gives 0.
		Return CByte(GetValueCore(Of Byte)(row, column, 0))
	End Function

	<Extension> Public Function GetByteValue(ByVal row As DataRow, ByVal columnName As String) As Byte
		Return CByte(GetValueCore(Of Byte)(row, columnName, 0))
	End Function

	<Extension> Public Function GetDecimalValue(ByVal row As DataRow, ByVal column As DataColumn) As Decimal
		' No fallback is passed, so DBNull yields Nothing, which CDec turns into 0; the Integer
		' type argument only types that absent fallback.
		Return CDec(GetValueCore(Of Integer)(row, column))
	End Function

	<Extension> Public Function GetDecimalValue(ByVal row As DataRow, ByVal columnName As String) As Decimal
		Return CDec(GetValueCore(Of Integer)(row, columnName))
	End Function

	<Extension> Public Function GetDoubleValue(ByVal row As DataRow, ByVal column As DataColumn) As Double
		' This works like the decimal pair: DBNull becomes 0, and any other value goes through
		' CDbl.
		Return CDbl(GetValueCore(Of Integer)(row, column))
	End Function

	<Extension> Public Function GetDoubleValue(ByVal row As DataRow, ByVal columnName As String) As Double
		Return CDbl(GetValueCore(Of Integer)(row, columnName))
	End Function

	<Extension> Public Function GetDateValue(ByVal row As DataRow, ByVal column As DataColumn) As Date
		' DBNull yields Nothing, which CDate turns into the default Date value.
		Return CDate(GetValueCore(Of Date)(row, column, Nothing))
	End Function

	<Extension> Public Function GetDateValue(ByVal row As DataRow, ByVal columnName As String) As Date
		Return CDate(GetValueCore(Of Date)(row, columnName, Nothing))
	End Function

	<Extension> Public Function GetIntegerValue(ByVal row As DataRow, ByVal column As DataColumn) As Integer
		' Integer.MinValue marks DBNull, so callers can tell an empty cell from a stored 0.
		Return CInt(GetValueCore(Of Integer)(row, column, Integer.MinValue))
	End Function

	<Extension> Public Function GetIntegerValue(ByVal row As DataRow, ByVal columnName As String) As Integer
		Return CInt(GetValueCore(Of Integer)(row, columnName, Integer.MinValue))
	End Function

	<Extension> Public Function GetTimeSpanValue(ByVal row As DataRow, ByVal column As DataColumn) As TimeSpan
		' The cell is read as a tick count. For example, 10000000 becomes one second after CDbl
		' and CLng, and DBNull gives TimeSpan.Zero.
		Return TimeSpan.FromTicks(CLng(CDbl(GetValueCore(Of Integer)(row, column))))
	End Function

	<Extension> Public Function GetTimeSpanValue(ByVal row As DataRow, ByVal columnName As String) As TimeSpan
		Return TimeSpan.FromTicks(CLng(CDbl(GetValueCore(Of Integer)(row, columnName))))
	End Function

	Private Delegate Function GetStringValueIgnoreException(ByVal row As DataRow, ByVal columnName As String) As String

	Private Function IgnoreException(Of T)(ByVal GetStringValueIgnoreException As Object) As T
	End Function

	<Extension> Public Function TryGetStringValue(ByVal row As DataRow, ByVal column As DataColumn) As String
		' Unlike GetStringValue, this also returns an empty string for a Nothing row or for a
		' column from another table.
		Return CStr(TryGetValueCore(Of String)(row, column, String.Empty))
	End Function

	<Extension> Public Function TryGetStringValue(ByVal row As DataRow, ByVal columnName As String) As String
		Return CStr(TryGetValueCore(Of String)(row, columnName, String.Empty))
	End Function

	''' <summary>
	''' Copies values from source into target, matching columns by name. Columns missing in source
	''' and DBNull source cells leave the target untouched, columns that exist only in source are
	''' ignored, and a Nothing source changes nothing.
	''' </summary>
	<Extension> Public Sub MergeRow(ByVal source As DataRow, ByVal target As DataRow)
		If target Is Nothing Then Throw New ArgumentNullException("target")
		If source IsNot Nothing Then
			For Each column As DataColumn In target.Table.Columns
				Dim sourceColumn = source.Table.Columns(column.ColumnName)
				' Example: target has A, B and C, and source has A=1, B=DBNull and D=5; only A is
				' overwritten, with 1.
				If sourceColumn IsNot Nothing AndAlso Not source.IsNull(sourceColumn) Then
					target(column) = source(sourceColumn)
				End If
			Next
		End If
	End Sub

	<Extension> Public Sub MergeRow(ByVal source As DataRow, ByVal target As DataRow,
	                           ByVal excludedColumnNames As IEnumerable(Of String))
		For Each column As DataColumn In target.Table.Columns
			' Excluded names are matched with Contains on the given sequence, which for plain
			' string sequences is case-sensitive; unlike the first overload, this one needs
			' source, target and the list to be set.
			If Not excludedColumnNames.Contains(column.ColumnName) Then
				Dim sourceColumn = source.Table.Columns(column.ColumnName)
				If sourceColumn IsNot Nothing AndAlso Not source.IsNull(sourceColumn) Then
					target(column) = source(sourceColumn)
				End If
			End If
		Next
	End Sub

End Module
