' Turns a stream or an IFile into a MemoryStream that takes the source's mime type and path and
' holds a copy of its content. The instance methods wrap their arguments in a temporary File and
' pass it to the shared Create or CreateAsync. The Using block disposes that wrapper once copying
' ends, while the returned MemoryStream lives on. The shared methods build the target through
' CreateCore, then copy from file.Stream or, when that is Nothing, read the bytes from file.Path.
Imports System.Threading
Imports System.Threading.Tasks
Imports MELVANIA.Core
Imports MELVANIA.IO.Documents.Mapping
Public Class MemoryStreamFactory
	Implements IFileFactory

	''' <summary>
	''' Creates a <see cref="MemoryStream"/> object from the specific stream
	''' </summary>
	''' <param name="stream">The stream that holds the content of the content fileItem.file</param>
	''' <returns></returns>
	Public Function Create(ByVal stream As System.IO.Stream, ByVal mimeType As String, ByVal path As String) As IFile Implements IFileFactory.Create
		Using file = New File(stream, mimeType, path)
			Return Create(file)
		End Using
	End Function

#Region "Shared"
	Public Shared Function Create(ByVal file As IFile) As MemoryStream
		Dim result = CreateCore(file)
		' CreateCore runs first, so a null file throws ArgumentNullException before file.Stream is
		' read.
		If file.Stream Is Nothing Then
			IO.File.ReadFile(file.Path, result)
		Else
			IO.Stream.Copy(file.Stream, result)
		End If

		Return result
	End Function
#End Region

#Region "Async"
	Public Async Function CreateAsync(ByVal stream As System.IO.Stream, ByVal mimeType As String, ByVal path As String, ByVal cancellationToken As CancellationToken) As Task(Of IFile) Implements IFileFactory.CreateAsync
		Using file = New File(stream, mimeType, path)
			' The Await sits inside the Using block, so the wrapper and its stream are disposed
			' only after the asynchronous copy completes.
			Return Await CreateAsync(file, cancellationToken)
		End Using
	End Function
	Public Shared Function CreateAsync(ByVal file As IFile) As Task(Of MemoryStream)
		Return CreateAsync(file, CancellationToken.None)
	End Function

	Public Shared Async Function CreateAsync(ByVal file As IFile, ByVal ct As CancellationToken) As Task(Of MemoryStream)
		Dim result = CreateCore(file)
		If file.Stream Is Nothing Then
			Await IO.File.ReadFileAsync(file.Path, result, ct)
		Else
			Await IO.Stream.CopyAsync(file.Stream, result, ct)
		End If

		Return result
	End Function
#End Region

#Region "Helpers"
	Private Shared Function CreateCore(ByVal file As IFile) As MemoryStream
		If file Is Nothing Then Throw New ArgumentNullException(NameOf(file))
		Return New MemoryStream(file.MimeType, file.Path)
	End Function
#End Region
End Class
