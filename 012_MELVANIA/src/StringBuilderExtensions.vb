' Extension helpers that append "key: value" text and add values after newlines only when the
' builder already has content. This keeps the first item from starting with a blank line.
Imports System.Runtime.CompilerServices
Imports System.Text


Public Module StringBuilderExtensions

#Region "Constants"
	Public Const DefaultKeyValueSeparator As String = ": "
	Public Const DefaultNewLinesCount As Integer = 1
#End Region


	<Extension()>
	Public Function AppendKeyValue(builder As StringBuilder, key As String, value As String) As StringBuilder
		' A null value is written as "[NULL]", e.g. ("Id", Nothing) appends "Id: [NULL]".
		Return builder.Append(AppendKeyValue(key, value))
	End Function
	<Extension()>
	Public Function AppendKeyValue(builder As StringBuilder, key As String, value As String, preAppendLine As Boolean) As StringBuilder
		' The pair is never empty, so with preAppendLine a newline is added whenever the builder
		' already holds text.
		Dim keyValue = AppendKeyValue(key, value)

		If preAppendLine Then
			Return PrependLine(builder, keyValue)
		Else
			Return builder.Append(keyValue)
		End If
	End Function
	Private Function AppendKeyValue(key As String, value As String) As String
		Return key + DefaultKeyValueSeparator + (If(value, "[NULL]"))
	End Function

	<Extension()>
	Public Function PrependLine(builder As StringBuilder, value As String) As StringBuilder
		' A null or empty value leaves the builder untouched, with no newline either.
		If String.IsNullOrEmpty(value) Then
			Return builder
		Else
			Return builder.Append($"{If(builder.Length = 0, String.Empty, Environment.NewLine)}{value}")
		End If
	End Function
	''' <param name="newLinesCount">Wird dieser Wert kleiner 1 übergeben, wird 1 interpretiert.</param>
	<Extension()>
	Public Function PrependLine(builder As StringBuilder, value As String, newLinesCount As Integer) As StringBuilder
		' Counts of 0 or less are treated as 1, e.g. -3 adds one newline.
		If newLinesCount <= 0 Then
			newLinesCount = DefaultNewLinesCount
		End If

		If String.IsNullOrEmpty(value) Then
			Return builder
		Else
			' An empty builder gets no newlines regardless of the count.
			If builder.Length = 0 Then
			Else
				For i = 1 To newLinesCount
					builder.AppendLine()
				Next i
			End If

			Return builder.Append(value)
		End If
	End Function
End Module
