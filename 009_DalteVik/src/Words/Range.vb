Imports DalteVik.Words.Replacing
Imports Aspose.Words
Imports System.Text.RegularExpressions

Namespace Words
	''' <summary>
	''' Wraps a document's range. After Dispose the document is dropped, so Text returns Nothing and
	''' Replace returns 0.
	''' </summary>
	Public Class Range
		Implements IDisposable

#Region "Fields"

		Private disposedValue As Boolean ' To detect redundant calls

		Private _NestedObject As Aspose.Words.Document

#End Region

#Region "Methods"

		'Dispose methods

		Protected Overridable Sub Dispose(disposing As Boolean)
			If disposedValue Then
				Return
			End If

			_NestedObject = Nothing

			disposedValue = True
		End Sub

		Public Sub Dispose() Implements IDisposable.Dispose
			Dispose(True)
		End Sub

		' Constructor methods

		Friend Sub New(document As Aspose.Words.Document)
			_NestedObject = document
		End Sub

		Private ReadOnly Property NestedObject As Aspose.Words.Document
			Get
				Return _NestedObject
			End Get
		End Property

		Private ReadOnly Property AsposeRange As Aspose.Words.Range
			Get
				Return NestedObject?.Range
			End Get
		End Property

		Public ReadOnly Property Text As String
			Get
				Return Invoker.Invoke(Function() AsposeRange?.Text)
			End Get
		End Property

		''' <summary>
		''' Superior text replacement operator.
		''' </summary>
		''' <param name="pattern">The text to replace.</param>
		''' <param name="replacement">The text to insert.</param>
		''' <returns>The number of replacements made.</returns>
		Public Function Replace(pattern As String, replacement As String) As Integer
			Return Replace(pattern, replacement, New ReplacingOptions())
		End Function

		''' <summary>
		''' Superior text replacement operator.
		''' </summary>
		''' <param name="pattern">The text to replace.</param>
		''' <param name="replacement">The text to insert.</param>
		''' <param name="replacingOptions">Set of options that influence how the replace operation is performed.</param>
		''' <returns>The number of replacements made.</returns>
		Public Function Replace(pattern As String, replacement As String, replacingOptions As ReplacingOptions) As Integer
			' With no range, 0 is returned before the options are checked, so Nothing options are
			' accepted here.
			If AsposeRange Is Nothing Then
				Return 0
			End If

			If replacingOptions Is Nothing Then
				Throw New ArgumentNullException("replacingOptions")
			End If

			' Each call installs a new callback, overwriting any callback on the options, so
			' page-break state never carries over between calls.
			replacingOptions.ReplacingCallback = New ReplacingCallback(pattern)
			Return ReplaceCore(replacingOptions, Function(replacingArgument) AsposeRange.Replace(pattern, replacement, replacingArgument))
		End Function

		''' <summary>
		''' Superior text replacement operator.
		''' </summary>
		''' <param name="pattern">The text to replace.</param>
		''' <param name="replacement">The text to insert.</param>
		''' <returns>The number of replacements made.</returns>
		Public Function Replace(pattern As Regex, replacement As String) As Integer
			Return Replace(pattern, replacement, New ReplacingOptions())
		End Function

		''' <summary>
		''' Superior text replacement operator.
		''' </summary>
		''' <param name="pattern">The text to replace.</param>
		''' <param name="replacement">The text to insert.</param>
		''' <param name="replacingOptions">Set of options that influence how the replace operation is performed.</param>
		''' <returns>The number of replacements made.</returns>
		Public Function Replace(pattern As Regex, replacement As String, replacingOptions As ReplacingOptions) As Integer
			If AsposeRange Is Nothing Then
				Return 0
			End If

			If replacingOptions Is Nothing Then
				Throw New ArgumentNullException("replacingOptions")
			End If

			replacingOptions.ReplacingCallback = New ReplacingCallback(pattern)
			Return ReplaceCore(replacingOptions, Function(replacingArgument) AsposeRange.Replace(pattern, replacement, replacingArgument))
		End Function

		''' <summary>
		''' Replaces in two passes. The first skips page breaks inside table rows and bookmarks
		''' those rows; the tables are then split there and a second pass without the callback
		''' replaces the skipped matches. The result is the sum of both counts.
		''' </summary>
		Private Function ReplaceCore(replacingOptions As ReplacingOptions, replaceAction As Func(Of Aspose.Words.Replacing.FindReplaceOptions, Integer)) As Integer
			Dim count As Integer = Invoker.Invoke(replaceAction, replacingOptions?.ToAsposeReplacingOptions())

			' The second pass runs only when a page break was requested inside a table row.
			If replacingOptions.ReplacingCallback.ContainsTablePageBreaks Then
				replacingOptions.ReplacingCallback.ReplaceBookmarkWithPageBreak(NestedObject)
				count += Invoker.Invoke(replaceAction, replacingOptions?.ToAsposeReplacingOptionsWithoutCallback())
			End If

			Return count
		End Function

#End Region

	End Class
End Namespace
