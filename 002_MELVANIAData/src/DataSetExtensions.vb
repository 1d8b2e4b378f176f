' Extension helpers that remove a DataSet's unwanted tables, turn a lookup table into a string
' dictionary and serialize a DataSet to XML. DefaultXmlWriteMode is shared module state that can
' be changed; the parameterless ToXml and the logging extensions read it, so changing it affects
' every such caller.
Imports System.IO
Imports System.Runtime.CompilerServices

Public Module DataSetExtensions
	Public DefaultXmlWriteMode As XmlWriteMode = XmlWriteMode.WriteSchema

	<Extension>
	Public Sub RemoveTablesExcept(ByVal data As DataSet, ByVal ParamArray exceptedTables As String())
		If data Is Nothing Then Throw New ArgumentNullException("data")
		' The loop runs backwards because RemoveAt shifts later indices. Names are compared
		' ignoring case, and an empty exception list removes every table.
		For i As Integer = data.Tables.Count - 1 To 0 Step -1
			Dim tableName = data.Tables(i).TableName
			If exceptedTables.Count(Function(exceptedTableName) _
				                        String.Compare(tableName, exceptedTableName, StringComparison.OrdinalIgnoreCase) = 0) = 0 Then
				data.Tables.RemoveAt(i)
			End If
		Next
	End Sub

	<Extension>
	Public Function ToDictionary(data As DataSet, tableName As String) As Dictionary(Of String, String)
		If data Is Nothing Then Throw New ArgumentNullException("data")
		Dim table = data.Tables(tableName)
		If table Is Nothing Then Throw New InvalidOperationException(String.Format("Table '{0}' does not exist in DataSet.", tableName))
		Dim idColumn = table.GetIdColumnByColumnFunction
		Dim valueColumn = table.GetValueColumnByColumnFunction
		' Keys and values come from the id and value columns found by column function, and DBNull
		' becomes an empty string. A repeated id makes ToDictionary throw.
		Return table.AsEnumerable().ToDictionary(Function(row) DataRowExtensions.GetStringValue(row, idColumn),
		                                         Function(row) DataRowExtensions.GetStringValue(row, valueColumn))
	End Function

	<Extension>
	Public Function _
		ToDictionary(data As DataSet, tableName As String, addEmptyPlaceholder As Boolean) _
		As Dictionary(Of String, String)
		Dim result = New Dictionary(Of String, String)
		If addEmptyPlaceholder Then
			result.Add(String.Empty, String.Empty)
		End If
		For Each entry In data.ToDictionary(tableName)
			' Empty keys from the table are skipped, so the placeholder remains the only empty key
			' and Add cannot collide with it.
			If Not String.IsNullOrEmpty(entry.Key) Then
				result.Add(entry.Key, entry.Value)
			End If
		Next
		Return result
	End Function

	<Extension>
	Public Function ToXml(ByVal dataSet As DataSet) As String
		Return dataSet.ToXml(DefaultXmlWriteMode)
	End Function

	<Extension>
	Public Function ToXml(ByVal dataSet As DataSet, ByVal xmlWriteMode As XmlWriteMode) As String
		Dim result = String.Empty
		Using xmlStream = New MemoryStream()
			dataSet.WriteXml(xmlStream, xmlWriteMode)
			' When nothing was written, the result stays an empty string.
			If xmlStream.Length <> 0 Then
				result = MELVANIA.IO.StreamReader.ReadToEnd(xmlStream)
			End If
		End Using
		Return result
	End Function
End Module
