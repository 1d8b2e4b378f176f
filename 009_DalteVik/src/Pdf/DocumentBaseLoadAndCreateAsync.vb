' Obsolete asynchronous path-loading wrappers; each returns the Task of the LoadAsync overload it
' forwards to, without awaiting it.
Imports MELVANIA.Documents.Loading

Namespace Pdf
	Partial Public Class DocumentBase

#Region " Load Async "

		<Obsolete("31.08.2020 jdo: Use Load(...) instead!")>
		Public Overloads Function LoadFileAsync(ByVal path As String) As Task
			Return LoadAsync(path)
		End Function

		<Obsolete("31.08.2020 jdo: Use Load(...) instead!")>
		Public Overloads Function LoadFileAsync(ByVal path As String, ByVal mimeType As String) As Task
			Return LoadAsync(path, mimeType)
		End Function

		<Obsolete("31.08.2020 jdo: Use Load(...) instead!")>
		Public Overloads Function LoadAsync(ByVal path As String, ByVal mimeType As String,
										  ByVal cancellationToken As Threading.CancellationToken) As Task
			' This class declares this exact signature, so the body must call MyBase.LoadAsync; an
			' unqualified LoadAsync call would recurse into this method.
			Return MyBase.LoadAsync(path, mimeType, cancellationToken)
		End Function

		<Obsolete("31.08.2020 jdo: Use Load(...) instead!")>
		Public Overloads Function LoadFileAsync(ByVal path As String, ByVal loadOptions As LoadOptions) As Task
			Return LoadAsync(path, loadOptions)
		End Function

		<Obsolete("31.08.2020 jdo: Use Load(...) instead!")>
		Public Overloads Function LoadFileAsync(ByVal path As String, ByVal loadOptions As LoadOptions, ByVal cancellationToken As Threading.CancellationToken) As Task
			' The overload with options and a token also goes straight to the base implementation,
			' skipping any LoadAsync overloads declared in this class.
			Return MyBase.LoadAsync(path, loadOptions, cancellationToken)
		End Function

#End Region

	End Class
End Namespace
