' Extension methods look up, add, replace and clear the renditions of an IRenditionFile, kept in
' its Renditions dictionary keyed by mime type. For lookups, the file's own MimeType also counts
' as a match, compared without regard to case. GetRendition calls TryGetRendition and gives
' Nothing when nothing matches. AddOrUpdateRendition passes the work to RenditionFile's own method
' when the object is one, and otherwise edits the dictionary directly.
' RenditionFileFactory.GetOrCreate returns the file itself when it already is an IRenditionFile
' and wraps it in a new RenditionFile otherwise.
Imports MELVANIA.Core
Imports MELVANIA.Core.Collections
Imports MELVANIA.IO.Documents.Mapping

Public Module RenditionExtensions
	Public Function HasRendition(ByVal renditionFile As IRenditionFile, ByVal mimeType As String) As Boolean
		If renditionFile Is Nothing Then Return False
		' A null file gives False; the file's own type is checked first, then the dictionary keys.
		If String.Equals(renditionFile.MimeType, mimeType, StringComparison.OrdinalIgnoreCase) Then Return True
		Return renditionFile.Renditions.ContainsKey(mimeType)
	End Function
	''' <summary>
	''' Adds the rendition or updates it if rendition exists
	''' </summary>
	''' <param name="renditionFile"></param>
	''' <param name="file"></param>
	''' <remarks></remarks>
	<System.Runtime.CompilerServices.Extension> Public Sub AddOrUpdateRendition(ByVal renditionFile As IRenditionFile, ByVal file As IFile)
		AddOrUpdateRendition(renditionFile, file, IO.RenditionFile.DefaultAddOrUpdateRenditionDisposeOnUpdateValue)
	End Sub
	''' <summary>
	''' Adds the rendition or updates it if rendition exists
	''' </summary>
	''' <param name="renditionFile"></param>
	''' <param name="file"></param>
	''' <param name="disposeOnUpdate">specify whether the old rendition will be disposed while update, the default value is true</param>
	''' <remarks></remarks>
	<System.Runtime.CompilerServices.Extension> Public Sub AddOrUpdateRendition(ByVal renditionFile As IRenditionFile, ByVal file As IFile, ByVal disposeOnUpdate As Boolean)
		' A concrete RenditionFile applies its own add-or-update logic; any other implementation
		' is edited here.
		Dim cache As RenditionFile = TryCast(renditionFile, RenditionFile)
		If cache IsNot Nothing Then
			cache.AddOrUpdateRendition(file, disposeOnUpdate)
		Else
			Dim oldRendition As IFile = Nothing
			If renditionFile.Renditions.TryGetValue(file.MimeType, oldRendition) Then
				' The old rendition is disposed before the new one replaces it under the same mime
				' type key.
				If disposeOnUpdate AndAlso oldRendition IsNot Nothing Then
					oldRendition.Dispose()
				End If
				renditionFile.Renditions(file.MimeType) = file
			Else
				renditionFile.Renditions.Add(file.MimeType, file)
			End If

		End If
	End Sub
	<System.Runtime.CompilerServices.Extension> _
	Public Function GetRendition(ByVal renditionFile As IRenditionFile, ByVal mimeType As String) As IFile
		Dim result As IFile = Nothing
		TryGetRendition(renditionFile, mimeType, result)
		Return result
	End Function
	<System.Runtime.CompilerServices.Extension> _
	Public Function GetRendition(ByVal renditionFile As IRenditionFile, ByVal mimeTypes As IEnumerable(Of String)) As IFile
		Dim result As IFile = Nothing
		TryGetRendition(renditionFile, mimeTypes, result)
		Return result
	End Function
	<System.Runtime.CompilerServices.Extension> _
	Public Function TryGetRendition(ByVal renditionFile As IRenditionFile, ByVal mimeType As String, ByRef result As IFile) As Boolean
		' A null file or an empty mimeType returns False and leaves result as it was.
		If renditionFile Is Nothing OrElse String.IsNullOrEmpty(mimeType) Then Return False
		Dim value As IFile = Nothing

		' Stored renditions are checked before the file's own MimeType, so a stored entry wins
		' even when the types are equal.
		If renditionFile?.Renditions?.TryGetValue(mimeType, value) Then
			result = value
			Return True
		Else
			If String.Equals(renditionFile.MimeType, mimeType, StringComparison.OrdinalIgnoreCase) Then
				result = renditionFile
				Return True
			End If
		End If
		Return False
	End Function
	<System.Runtime.CompilerServices.Extension> _
	Public Function TryGetRendition(ByVal renditionFile As IRenditionFile, ByVal mimeTypes As IEnumerable(Of String), ByRef result As IFile) As Boolean
		If Not renditionFile.Renditions.IsNullOrEmpty AndAlso Not mimeTypes.IsNullOrEmpty Then
			Dim value As IFile = Nothing
			' The first entry of mimeTypes that has a stored rendition wins; for example, with
			' both "application/pdf" and "image/png" stored, the list {"application/pdf",
			' "image/png"} returns the PDF rendition.
			For Each item In mimeTypes
				If renditionFile.Renditions.TryGetValue(item, value) Then
					result = value
					Return True
				End If
			Next
		End If
		' The file itself is returned only if no stored rendition matched and its MimeType is in
		' the list, ignoring case.
		If mimeTypes.Contains(renditionFile.MimeType, StringComparer.OrdinalIgnoreCase) Then
			result = renditionFile
			Return True
		End If
		Return False
	End Function
	<System.Runtime.CompilerServices.Extension> _
	Public Sub ClearRenditions(ByVal renditionFile As IRenditionFile)
		If renditionFile IsNot Nothing Then
			' Each stored rendition is disposed before the dictionary is emptied, so none of them
			' can be used afterwards.
			For Each item In renditionFile.Renditions
				If item.Value IsNot Nothing Then item.Value.Dispose()
			Next
			renditionFile.Renditions.Clear()
		End If
	End Sub
End Module
Public Class RenditionFileFactory
	Public Shared Function GetOrCreate(ByVal [file] As IFile) As MELVANIA.Core.Disposable(Of IRenditionFile)
		Dim result As IRenditionFile = TryCast(file, IRenditionFile)
		If result Is Nothing Then
			' A new RenditionFile wraps the plain file; an existing IRenditionFile is passed on
			' unchanged with False as the second argument.
			Return New MELVANIA.Core.Disposable(Of IRenditionFile)(New RenditionFile([file]))
		End If
		Return New MELVANIA.Core.Disposable(Of IRenditionFile)(result, False)
	End Function
End Class
