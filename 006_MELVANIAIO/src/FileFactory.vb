' Decides whether an IFile's content should become an in-memory stream file or a
' temporary-file-backed file, by comparing its size in megabytes with a threshold. Every Create,
' TryCreate and async overload funnels into the measuring CreateCore. That call either yields a
' fallback File, for HTTP paths or negative sizes, or a length that picks TemporaryFileFactory or
' MemoryFileStreamFactory. Create variants reject Nothing, while TryCreate variants return
' IO.File.Empty for input with neither path nor stream.
Option Strict On
Option Explicit On
Option Infer Off

Imports MELVANIA.Documents.Mapping
Imports System.Threading

Public NotInheritable Class FileFactory
	Implements IFileFactory

#Region " Properties "

#Region " Static "

#Region " DefaultMemoryThreshold "

	''' <summary>
	''' Shared default threshold in megabytes, used by every static overload without a threshold
	''' argument and copied by the parameterless constructor.
	''' </summary>
	Private Shared _DefaultMemoryThreshold As Int32

	Public Shared Property DefaultMemoryThreshold() As Integer
		Get
			Return _DefaultMemoryThreshold
		End Get
		Set( ByVal value As Integer )
			_DefaultMemoryThreshold = value
		End Set
	End Property

#End Region

#Region " MemoryThreshold (Obsolete) "

	''' <summary>
	''' Forwards both ways to DefaultMemoryThreshold, so it reads and writes the same shared field
	''' instead of keeping its own value.
	''' </summary>
	<Obsolete( "08.02.2022 xyz: Use DefaultMemoryThreshold instead!" )>
	Public Shared Property MemoryThreshold() As Integer
		Get
			Return DefaultMemoryThreshold
		End Get
		Set
			DefaultMemoryThreshold = Value
		End Set
	End Property

#End Region

#End Region

#Region " Instance "

#Region " InstanceMemoryThreshold "

	''' <summary>
	''' Per-instance threshold, read only by the IFileFactory implementations below; the static
	''' overloads ignore it.
	''' </summary>
	Private _InstanceMemoryThreshold As Int32

	Protected Property InstanceMemoryThreshold() As Integer
		Get
			Return _InstanceMemoryThreshold
		End Get
		Set( ByVal value As Integer )
			_InstanceMemoryThreshold = value
		End Set
	End Property

#End Region

#End Region

#End Region

#Region " Construction "

	Shared Sub New()
		DefaultMemoryThreshold = 5
	End Sub

	''' <summary>
	''' Copies the default at construction time: an instance built while the default is 5 keeps 5
	''' even if DefaultMemoryThreshold later becomes 10.
	''' </summary>
	Public Sub New()
		Me.New( DefaultMemoryThreshold )
	End Sub

	Public Sub New( ByVal memoryThreshold As Integer )
		Me.InstanceMemoryThreshold = memoryThreshold
	End Sub

#End Region

#Region " Methods "

#Region " Static "

#Region " Create "

#Region " Argument Validation "

	''' <summary>
	''' Checks only for Nothing, so a file with an empty path and no stream still reaches length
	''' measurement on the Create paths.
	''' </summary>
	Private Shared Sub CreateArgumentValidation( ByVal file As IFile )
		If file Is Nothing Then Throw New ArgumentNullException( "file" )
	End Sub

	''' <summary>
	''' Valid means non-Nothing plus a non-empty path or a stream: an empty path with a stream
	''' passes, and an empty path without a stream fails.
	''' </summary>
	Private Shared Function TryCreateArgumentValidation( ByVal file As IFile ) As Boolean
		Return file IsNot Nothing AndAlso ( Not String.IsNullOrEmpty( file.Path ) OrElse
			   file.Stream IsNot Nothing )
	End Function

#End Region

#Region " Core "

	''' <summary>
	''' Measures once and reports through two channels: the megabyte length as the return value,
	''' and, for a negative length, a ready-made File in fallbackFile. fallbackFile is untouched
	''' otherwise, so callers pass it in as Nothing and test it before the length.
	''' </summary>
	Private Shared Function CreateCore( ByVal file As IFile,
										ByRef fallbackFile As IFile ) As Long
		Dim fileLenght As Long
		' HTTP paths are not measured; the sentinel -2 forces the fallback branch, so such a path
		' is never handed to either content factory.
		If FileTypes.Types.IsHttp( file.Path ) Then
			fileLenght = -2
		Else
			fileLenght = IO.File.GetFileSize( file, FileSizeUnit.MegaByte )
		End If

		' Any negative size, the HTTP sentinel or a negative GetFileSize result, lands here; the
		' fallback keeps only path and MIME type, not the stream.
		If fileLenght < 0 Then
			fallbackFile = New File( file.Path, file.MimeType )
		End If

		Return fileLenght
	End Function

#End Region

#Region " Sync "

	''' <summary>
	''' Returns a in-memory steam based file if [<paramref name="file"/>.<see cref="IFile.Length"/>] is equal or below
	''' <see cref="DefaultMemoryThreshold"/>; a temporary file stream based file otherwise.
	''' </summary>
	''' <param name="file">Source file.</param>
	''' <remarks>
	''' [<paramref name="file"/>.<see cref="IFile.Length"/>] is calculated on the <see cref="IFile.Path"/> or the
	''' <see cref="IStreamProvider.Stream"/>.<see cref="IO.Stream.Length">Length</see>. If the <see cref="IFile.Path"/>
	'''	is not empty, the value will be based on the length of the file at that location. Otherwise, it will be based on the
	'''	length of the data provided in the <see cref="IStreamProvider.Stream"/>.<see cref="IO.Stream">stream</see>.
	''' </remarks>
	Public Shared Function Create( ByVal file As IFile ) As IFile
		Return Create( file, DefaultMemoryThreshold )
	End Function

	''' <inheritdoc cref="Create(IFile)"/>
	''' <param name="memoryThreshold">The size threshold, in megabytes. Default is 5 MB.</param>
	Public Shared Function Create( ByVal file As IFile,
								   ByVal memoryThreshold As Integer ) As IFile
		CreateArgumentValidation( file )

		Return CreateCore( file, memoryThreshold )
	End Function

	Private Shared Function CreateCore( ByVal file As IFile,
										ByVal memoryThreshold As Integer ) As IFile
		Dim fallbackFile As IFile = Nothing

		Dim fileLenght As Long = CreateCore( file, fallbackFile )

		If fallbackFile IsNot Nothing Then
			Return fallbackFile
		ElseIf fileLenght > memoryThreshold Then
			Return TemporaryFileFactory.Create( file )
		Else
			Return MemoryFileStreamFactory.Create( file )
		End If
	End Function

	''' <summary>
	''' Maps by runtime type: a Stream is wrapped in UnboundMemoryStream, any String, even empty,
	''' becomes a path-based File, and anything else, including Nothing, yields Nothing. No
	''' threshold applies.
	''' </summary>
	Public Shared Function CreateByObject(ByVal file As Object, ByVal mimeType As String) As IFile
		Dim stream As System.IO.Stream = TryCast( file, System.IO.Stream )
		If stream IsNot Nothing Then
			Return New UnboundMemoryStream( stream, mimeType )
		ElseIf TypeOf file Is String Then
			Return New File( Convert.ToString( file ), mimeType )
		End If

		Return Nothing

	End Function

	''' <summary> Tries to create an <see cref="IFile"/>. Fails if the <paramref name="file"/> could not be validated.</summary>
	''' <remarks>If <paramref name="file"/> is <c>Nothing</c>, <see cref="File.Empty"/> will be returned.</remarks>
	''' <inheritdoc cref="Create(IFile)"/>
	Public Shared Function TryCreate( ByVal file As IFile ) As IFile
		Return TryCreate( file, DefaultMemoryThreshold )
	End Function

	''' <inheritdoc cref="TryCreate(IFile)"/>
	''' <inheritdoc cref="Create(IFile, Integer)"/>
	Public Shared Function TryCreate( ByVal file As IFile,
									  ByVal memoryThreshold As Integer ) As IFile
		' Invalid input returns the shared IO.File.Empty instead of throwing, so Nothing and a
		' file lacking both path and stream look the same to callers.
		If Not TryCreateArgumentValidation( file ) Then Return IO.File.Empty

		Return CreateCore( file, memoryThreshold )

	End Function

	''' <summary>
	''' Recognizes source in fixed order: IFile, then non-empty String, then Stream, and the first
	''' match wins. True means the type was recognized, not that content was produced, since the
	''' inner TryCreate may still return IO.File.Empty. On False, result is not assigned.
	''' </summary>
	Public Shared Function TryCreate( ByVal source As Object, ByRef result As IFile ) As Boolean
		Dim file As IFile = TryCast( source, IFile )
		If file IsNot Nothing Then
			result = TryCreate( file )
			Return True
		End If

		Dim filePath As String = TryCast( source, String )
		If Not String.IsNullOrEmpty( filePath ) Then
			result = TryCreate( New File( filePath, FileTypes.Types.GetMimeTypeByFileName( filePath, False ) ) )
			Return True
		End If

		Dim stream As System.IO.Stream = TryCast( source, System.IO.Stream )
		If stream IsNot Nothing Then
			result = TryCreate( New File( stream, stream.GetMimeType ) )
			Return True
		End If

		Return False
	End Function

	''' <summary>
	''' Builds a path-only File labelled text/html without measuring or copying anything.
	''' </summary>
	Public Shared Function CreateWebFile( ByVal path As String ) As File
		Return New File( path, "text/html" )
	End Function

	Public Shared Function CreateByFileLength( ByVal inputFileLength As Long ) As IFile
		Return CreateByFileLength( inputFileLength, "application/octet-stream" )
	End Function

	Public Shared Function CreateByFileLength( ByVal inputFileLength As Long,
											   ByVal mimeType As String ) As IFile
		Return CreateByFileLength(inputFileLength, mimeType,
								  Function(t) New TemporaryFileStream(t),
								  Function(t) New MemoryStream(t))
	End Function

	''' <summary>
	''' Compares against the shared DefaultMemoryThreshold, never an instance threshold.
	''' </summary>
	Public Shared Function CreateByFileLength(Of T)( ByVal inputFileLength As Long,
																	ByVal mimeType As T,
																	createFileFactory As Func(Of T, IFile),
																	createSteamFactory As Func(Of T, IFile)) As IFile
		' A negative length skips the size check and uses createSteamFactory; with the default 5,
		' a size of 5 also stays on the stream side and 6 goes to createFileFactory.
		If inputFileLength >= 0 AndAlso
		   File.GetFileSize(inputFileLength, FileSizeUnit.MegaByte) > DefaultMemoryThreshold Then
			Return createFileFactory(mimeType)
		Else
			Return createSteamFactory(mimeType)
		End If
	End Function

#End Region

#End Region

#End Region

#Region " Instance "

#Region " Create "

#Region " Create with Memory Threshold "

	''' <inheritdoc cref="Create(IFile)"/>
	Public Shared Async Function CreateAsync( ByVal file As IFile ) As Task(Of IFile)
		Return Await CreateAsync( file, CancellationToken.None )
	End Function

	''' <inheritdoc cref="Create(IFile)"/>
	Public Shared Async Function CreateAsync( ByVal file As IFile,
											  ByVal ct As CancellationToken ) As Task(Of IFile)
		Return Await CreateAsync( file, DefaultMemoryThreshold, ct )
	End Function

	''' <inheritdoc cref="CreateAsync(IFile, CancellationToken)"/>
	''' <inheritdoc cref="Create(IFile, Integer)"/>
	Public Shared Async Function CreateAsync( ByVal file As IFile,
											  ByVal memoryThreshold As Integer ) As Task(Of IFile)
		Return Await CreateAsync( file, memoryThreshold, CancellationToken.None )
	End Function

	''' <inheritdoc cref="CreateAsync(IFile, Integer)"/>
	''' <inheritdoc cref="CreateAsync(IFile, CancellationToken)"/>
	Public Shared Async Function CreateAsync( ByVal file As IFile,
											  ByVal memoryThreshold As Integer,
											  ByVal ct As CancellationToken ) As Task(Of IFile)
		Return Await CreateCoreAsync( file, memoryThreshold, ct )
	End Function

	''' <summary>
	''' Validation sits here, so every CreateAsync overload returns a task faulted with
	''' ArgumentNullException for Nothing. The length is measured synchronously before any await,
	''' and the fallback is returned without awaiting.
	''' </summary>
	Private Shared Async Function CreateCoreAsync( ByVal file As IFile,
												   ByVal memoryThreshold As Integer,
												   ByVal ct As CancellationToken) As Task(Of IFile)
		CreateArgumentValidation( file )

		Dim fallbackFile As IFile = Nothing
		Dim fileLenght As Long = CreateCore( file, fallbackFile )

		If fallbackFile IsNot Nothing Then
			Return fallbackFile
		ElseIf fileLenght > memoryThreshold Then
			Return Await TemporaryFileFactory.CreateAsync( file, ct )
		Else
			Return Await MemoryFileStreamFactory.CreateAsync( file, ct )
		End If
	End Function

#End Region

#Region " Try Create with Memory Threshold "

	Public Shared Async Function TryCreateAsync( ByVal file As IFile ) As Task(Of IFile)
		Return Await TryCreateAsync( file, CancellationToken.None )
	End Function

	Public Shared Async Function TryCreateAsync( ByVal file As IFile,
												 ByVal ct As CancellationToken) As Task(Of IFile)
		Return Await TryCreateAsync( file, DefaultMemoryThreshold, ct )
	End Function

	Public Shared Async Function TryCreateAsync( ByVal file As IFile,
												 ByVal memoryThreshold As Integer ) As Task(Of IFile)
		Return Await TryCreateAsync( file, memoryThreshold, CancellationToken.None )
	End Function

	Public Shared Async Function TryCreateAsync( ByVal file As IFile,
												 ByVal memoryThreshold As Integer,
												 ByVal ct As CancellationToken ) As Task(Of IFile)
		' Invalid input completes with IO.File.Empty instead of a faulted task.
		If Not TryCreateArgumentValidation( file ) Then Return IO.File.Empty

		Return Await CreateCoreAsync( file, memoryThreshold, ct )
	End Function

#End Region

#End Region

#End Region

#End Region

#Region " Interface Implementations "

#Region " IFileFactory "

#Region "CreateAsync"

	''' <summary>
	''' Wraps the arguments in a File and applies this instance's threshold. Using disposes the
	''' wrapper only after the awaited call completes. In the fallback case the result is a new File
	''' from path and MIME type, not the wrapper.
	''' </summary>
	Private Async Function IFileFactory_CreateAsync( ByVal stream As System.IO.Stream,
													 ByVal mimeType As String,
													 ByVal path As String,
													 ByVal cancellationToken As System.Threading.CancellationToken ) As Task(Of IFile) Implements IFileFactory.CreateAsync

		Using file As IFile = CreateFileFactoryParameter( stream, mimeType, path )
			Return Await FileFactory.CreateAsync( file, InstanceMemoryThreshold, cancellationToken )
		End Using
	End Function

#End Region

#Region "Create"

	Private Function CreateFileFactoryParameter( ByVal stream As System.IO.Stream,
												 ByVal mimeType As String,
												 ByVal path As String ) As IFile
		Return New File( stream, mimeType, path )
	End Function

	Private Function IFileFactory_Create( ByVal stream As System.IO.Stream,
										  ByVal mimeType As String,
										  ByVal path As String ) As IFile Implements IFileFactory.Create

		' Create finishes before the wrapper leaves the Using block and is disposed.
		Using file As IFile = CreateFileFactoryParameter( stream, mimeType, path )
			Return Create( file, InstanceMemoryThreshold )
		End Using
	End Function

#End Region

#End Region

#End Region

End Class
