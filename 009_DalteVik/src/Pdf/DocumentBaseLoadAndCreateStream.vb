' Obsolete stream-loading wrappers, synchronous and asynchronous, that forward the same stream,
' MIME type, options and cancellation token to Load or LoadAsync. The asynchronous ones return the
' forwarded Task directly.
Imports System.IO
Imports MELVANIA.Documents.Loading

Namespace Pdf
	Partial Public Class DocumentBase

#Region " Load Stream "

		<Obsolete("31.08.2020 jdo: Use Load(...) instead!")>
		Public Overridable Overloads Sub LoadStream(ByVal stream As Stream)
			' MyBase.Load calls the base implementation directly, as the stream constructor does,
			' so any Load override declared in this class is bypassed for this overload.
			MyBase.Load(stream)
		End Sub

		<Obsolete("31.08.2020 jdo: Use Load(...) instead!")>
		Public Overridable Overloads Sub LoadStream(ByVal stream As Stream, ByVal loadOptions As LoadOptions)
			' Unlike the overload above, this call is virtual, so an overriding Load runs.
			Load(stream, loadOptions)
		End Sub

#End Region

#Region " Load Stream Async "

		<Obsolete("31.08.2020 jdo: Use Load(...) instead!")>
		Public Overloads Function LoadStreamAsync(ByVal stream As Stream) As Task
			Return LoadAsync(stream)
		End Function

		<Obsolete("31.08.2020 jdo: Use Load(...) instead!")>
		Public Overloads Function LoadStreamAsync(ByVal stream As Stream,
												ByVal cancellationToken As Threading.CancellationToken) As Task
			Return LoadAsync(stream, cancellationToken)
		End Function

		<Obsolete("31.08.2020 jdo: Use Load(...) instead!")>
		Public Overloads Function LoadStreamAsync(ByVal stream As Stream, ByVal mimeType As String) As Task
			Return LoadAsync(stream, mimeType)
		End Function

		<Obsolete("31.08.2020 jdo: Use Load(...) instead!")>
		Public Overloads Function LoadStreamAsync(ByVal stream As Stream, ByVal loadOptions As LoadOptions) As Task
			Return LoadAsync(stream, loadOptions)
		End Function

		<Obsolete("31.08.2020 jdo: Use Load(...) instead!")>
		Public Overloads Function LoadStreamAsync(ByVal stream As Stream, ByVal loadOptions As LoadOptions,
												ByVal cancellationToken As Threading.CancellationToken) As Task
			Return LoadAsync(stream, loadOptions, cancellationToken)
		End Function

#End Region

	End Class
End Namespace
