Imports System.IO
Imports System.Threading
Imports MELVANIA.Diagnostics.Logging

''' <summary>
''' A plain <see cref="IFile"/>: a path and/or a stream with a MIME type. Disposing it drops the
''' references only; the stream stays open for its owner.
''' </summary>
<DebuggerDisplay("Path={Path}, MimeType={MimeType}")>
Public Class File
    Implements IFile

    ''' <summary>
    ''' A file without path, stream and MIME type.
    ''' </summary>
    Public Shared ReadOnly Property Empty As IFile
        Get
            Return New File(String.Empty, String.Empty)
        End Get
    End Property

    Private _Path As String
    Private _Stream As System.IO.Stream
    Private _MimeType As String

    Public Sub New(path As String)
        Me.New(path, Documents.Mapping.FileTypes.Types.GetMimeTypeByFileName(path, True))
    End Sub

    Public Sub New(path As String, mimeType As String)
        _Path = path
        _MimeType = mimeType
    End Sub

    Public Sub New(stream As System.IO.Stream, mimeType As String)
        Me.New(stream, mimeType, String.Empty)
    End Sub

    Public Sub New(stream As System.IO.Stream, mimeType As String, path As String)
        _Stream = stream
        _MimeType = mimeType
        _Path = path
    End Sub

    Public Sub New(file As IFile)
        Me.New(file.Stream, file.MimeType, file.Path)
    End Sub

    Public ReadOnly Property Path As String Implements IPathProvider.Path
        Get
            Return _Path
        End Get
    End Property

    Public ReadOnly Property Stream As System.IO.Stream Implements IStreamProvider.Stream
        Get
            Return _Stream
        End Get
    End Property

    Public ReadOnly Property MimeType As String Implements IMimeTypeProvider.MimeType
        Get
            Return _MimeType
        End Get
    End Property

    Protected Overridable Sub Dispose(disposing As Boolean)
        _Stream = Nothing
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
    End Sub

#Region "Shared"

    ''' <summary>
    ''' The path of the file: its Path, or else the path of the file its stream is reading.
    ''' </summary>
    Public Shared Function GetPath(file As IFile) As String
        If file Is Nothing Then Return String.Empty
        If Not String.IsNullOrEmpty(file.Path) Then Return file.Path
        Dim path As String = Nothing
        If file.Stream IsNot Nothing AndAlso StreamExtensions.StreamExtensions.TryGetPath(file.Stream, path) Then Return path
        Return String.Empty
    End Function

    ''' <summary>
    ''' The content of the file: its Stream, or else the file at its Path read into memory.
    ''' </summary>
    Public Shared Function GetStream(file As IFile) As System.IO.Stream
        If file.Stream IsNot Nothing Then Return file.Stream
        Return ReadFile(file.Path)
    End Function

    ''' <summary>
    ''' Throws an <see cref="InsufficientFileException"/> when the file has neither a stream nor an
    ''' existing path.
    ''' </summary>
    Public Shared Sub ThrowIfFileIsInvalid(file As IFile)
        If file Is Nothing Then Throw New ArgumentNullException(NameOf(file))
        If file.Stream Is Nothing AndAlso Not System.IO.File.Exists(file.Path) Then Throw New InsufficientFileException(file)
    End Sub

    Public Shared Function ReadFile(path As String) As System.IO.Stream
        Return ReadFile(path, FileShare.Read)
    End Function

    ''' <summary>
    ''' Reads the file into a <see cref="MemoryFileStream"/> positioned at its start.
    ''' </summary>
    Public Shared Function ReadFile(path As String, share As FileShare) As System.IO.Stream
        Dim result As New MemoryFileStream(path)
        ReadFile(path, result, share)
        Return result
    End Function

    Public Shared Sub ReadFile(path As String, destination As System.IO.Stream)
        ReadFile(path, destination, FileShare.Read)
    End Sub

    Public Shared Sub ReadFile(path As String, destination As System.IO.Stream, share As FileShare)
        Using source As New FileStream(path, FileMode.Open, FileAccess.Read, share)
            IO.Stream.Copy(source, destination)
        End Using
    End Sub

    Public Shared Function ReadFileAsync(path As String, ct As CancellationToken) As Task(Of System.IO.Stream)
        Return ReadFileAsync(path, FileShare.Read, ct)
    End Function

    Public Shared Async Function ReadFileAsync(path As String, share As FileShare, ct As CancellationToken) As Task(Of System.IO.Stream)
        Dim result As New MemoryFileStream(path)
        Await ReadFileAsync(path, result, share, ct)
        Return result
    End Function

    Public Shared Function ReadFileAsync(path As String, destination As System.IO.Stream, ct As CancellationToken) As Task
        Return ReadFileAsync(path, destination, FileShare.Read, ct)
    End Function

    Public Shared Async Function ReadFileAsync(path As String, destination As System.IO.Stream, share As FileShare, ct As CancellationToken) As Task
        Using source As New FileStream(path, FileMode.Open, FileAccess.Read, share, IO.Stream.DefaultFileStreamBufferSize, True)
            Await IO.Stream.CopyAsync(source, destination, ct)
        End Using
    End Function

    ''' <summary>
    ''' Writes the content of <paramref name="file"/> to <paramref name="path"/>; a file without stream
    ''' is copied from its own path.
    ''' </summary>
    Public Shared Sub Write(file As IStreamProvider, path As String)
        If file Is Nothing Then Throw New ArgumentNullException(NameOf(file))
        If file.Stream IsNot Nothing Then
            Write(file.Stream, path)
        Else
            System.IO.File.Copy(GetSourcePath(file), path, True)
        End If
    End Sub

    Public Shared Sub Write(stream As System.IO.Stream, path As String)
        If stream Is Nothing Then Throw New ArgumentNullException(NameOf(stream))
        If String.IsNullOrEmpty(path) Then Throw New EmptyPathException
        Using target As New FileStream(path, FileMode.Create, FileAccess.Write, FileShare.None)
            IO.Stream.Copy(stream, target)
        End Using
    End Sub

    Public Shared Function WriteAsync(file As IStreamProvider, path As String, ct As CancellationToken) As Task
        If file Is Nothing Then Throw New ArgumentNullException(NameOf(file))
        If file.Stream IsNot Nothing Then Return WriteAsync(file.Stream, path, ct)
        Dim sourcePath = GetSourcePath(file)
        Return Task.Run(Sub() System.IO.File.Copy(sourcePath, path, True), ct)
    End Function

    Public Shared Async Function WriteAsync(stream As System.IO.Stream, path As String, ct As CancellationToken) As Task
        If stream Is Nothing Then Throw New ArgumentNullException(NameOf(stream))
        If String.IsNullOrEmpty(path) Then Throw New EmptyPathException
        Using target As New FileStream(path, FileMode.Create, FileAccess.Write, FileShare.None, IO.Stream.DefaultFileStreamBufferSize, True)
            Await IO.Stream.CopyAsync(stream, target, ct)
        End Using
    End Function

    Private Shared Function GetSourcePath(file As IStreamProvider) As String
        Dim sourcePath = TryCast(file, IPathProvider)?.Path
        If String.IsNullOrEmpty(sourcePath) Then Throw New EmptyPathException
        Return sourcePath
    End Function

    ''' <summary>
    ''' Deletes the file; returns False instead of throwing. A missing file counts as deleted.
    ''' </summary>
    ''' <param name="logException">Whether a failure is written to the log.</param>
    Public Shared Function TryDelete(path As String, logException As Boolean) As Boolean
        Dim ex As Exception = Nothing
        Dim result = TryDelete(path, ex)
        If ex IsNot Nothing AndAlso logException Then Logger.Log(ex)
        Return result
    End Function

    Public Shared Function TryDelete(path As String, ByRef exception As Exception) As Boolean
        Try
            If Not String.IsNullOrEmpty(path) AndAlso System.IO.File.Exists(path) Then
                ThrowIfInUse(path)
                System.IO.File.Delete(path)
            End If
            Return True
        Catch ex As Exception
            exception = ex
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Throws an IOException while another handle holds the file open. Windows refuses to delete such
    ''' a file by itself; Unix would unlink it, so the check keeps both alike.
    ''' </summary>
    Private Shared Sub ThrowIfInUse(path As String)
        Try
            Using New FileStream(path, FileMode.Open, FileAccess.ReadWrite, FileShare.None)
            End Using
        Catch ex As UnauthorizedAccessException
            ' A read-only file cannot be probed this way; Delete decides.
        End Try
    End Sub

    ''' <summary>
    ''' Deletes all files; True when every one is gone.
    ''' </summary>
    Public Shared Function TryDelete(paths As IEnumerable(Of String), logException As Boolean) As Boolean
        Dim result = True
        For Each filePath As String In paths
            result = TryDelete(filePath, logException) AndAlso result
        Next
        Return result
    End Function

    ''' <summary>
    ''' The size in bytes of the file at <paramref name="path"/>.
    ''' </summary>
    Public Shared Function GetFileSize(path As String) As Long
        Return New FileInfo(path).Length
    End Function

    ''' <summary>
    ''' The total size in bytes of the files.
    ''' </summary>
    Public Shared Function GetFileSize(file As IFile) As Long
        Return GetFileSize(file, FileSizeUnit.Byte)
    End Function

    Public Shared Function GetFileSize(files As IEnumerable(Of IFile)) As Long
        Return files.Sum(Function(f) GetFileSize(f, FileSizeUnit.Byte))
    End Function

    ''' <summary>
    ''' The size of the file at its Path or, without one, of its Stream; -1 when neither can be measured.
    ''' </summary>
    Public Shared Function GetFileSize(file As IFile, unit As FileSizeUnit) As Long
        Dim length As Long = -1
        Try
            If Not String.IsNullOrEmpty(file.Path) AndAlso System.IO.File.Exists(file.Path) Then
                length = GetFileSize(file.Path)
            ElseIf file.Stream IsNot Nothing Then
                length = file.Stream.Length
            End If
        Catch ex As Exception
            Logger.Log(ex)
            length = -1
        End Try
        If length < 0 Then Return length
        Return GetFileSize(length, unit)
    End Function

    Public Shared Function GetFileSize(sizeInBytes As Long, unit As FileSizeUnit) As Long
        Dim remainder As Long
        Return GetFileSize(sizeInBytes, unit, remainder)
    End Function

    ''' <summary>
    ''' Converts bytes to <paramref name="unit"/> (1024 based); <paramref name="remainder"/> gets the bytes left over.
    ''' </summary>
    Public Shared Function GetFileSize(sizeInBytes As Long, unit As FileSizeUnit, ByRef remainder As Long) As Long
        Dim divisor = CLng(Global.System.Math.Pow(1024, CInt(unit)))
        Return Global.System.Math.DivRem(sizeInBytes, divisor, remainder)
    End Function

#End Region

End Class
