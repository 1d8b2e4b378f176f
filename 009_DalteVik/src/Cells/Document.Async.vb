' Task-based counterparts of the document's text extraction and loading. Content is saved through
' the async save path into an in-memory stream and read back as text. The load overloads forward
' to the base LoadAsync, wrapping a bare format in LoadOptions that live only for the awaited
' load.
Namespace Cells
	Partial Public NotInheritable Class Document

		''' <summary>
		''' Shadows hides any base GetContentAsync instead of overriding it, so calls through a
		''' base-typed reference do not reach this method.
		''' </summary>
		Public Shadows Async Function GetContentAsync(ct As Threading.CancellationToken) As Task(Of String)
			Using ms As New System.IO.MemoryStream()
				Await SaveAsync(ms, Saving.TextSaveOptions.BlankTextSaveOptions, ct)
				' Rewinding is required, because after saving the position sits at the end and the
				' reader would return an empty string.
				ms.Position = 0

				Using stRead As New System.IO.StreamReader(ms)
					Return Await stRead.ReadToEndAsync()
				End Using
			End Using
		End Function

		Public Overloads Async Function LoadFileAsync(path As String) As Task
			Await LoadAsync(path)
		End Function

		Public Overloads Async Function LoadFileAsync(path As String, mimeType As String) As Task
			Await LoadAsync(path, mimeType)
		End Function

		Public Overloads Async Function LoadFileAsync(path As String, mimeType As String, cancellationToken As Threading.CancellationToken) As Task
			Await LoadAsync(path, mimeType, cancellationToken)
		End Function

		Public Overloads Async Function LoadFileAsync(path As String, loadFormat As LoadFormat) As Task
			Await LoadFileAsync(path, loadFormat, Threading.CancellationToken.None)
		End Function

		Public Overloads Async Function LoadFileAsync(path As String, loadFormat As LoadFormat, cancellationToken As Threading.CancellationToken) As Task
			' Using disposes the options only after the awaited load completes or throws.
			Using loadOptions = New LoadOptions(loadFormat)
				Await LoadAsync(path, loadOptions, cancellationToken)
			End Using
		End Function

		Public Overloads Async Function LoadStreamAsync(stream As IO.Stream, loadFormat As LoadFormat) As Task
			Await LoadStreamAsync(stream, loadFormat, Threading.CancellationToken.None)
		End Function

		Public Overloads Async Function LoadStreamAsync(stream As IO.Stream, loadFormat As LoadFormat, cancellationToken As Threading.CancellationToken) As Task
			Using loadOptions = New LoadOptions(loadFormat)
				Await LoadAsync(stream, loadOptions, cancellationToken)
			End Using
		End Function

	End Class
End Namespace
