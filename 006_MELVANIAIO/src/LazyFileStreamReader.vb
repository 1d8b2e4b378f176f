' Holds a path and MIME type and opens the file's stream only on the first read of Stream, caching
' it so later reads reuse it. Dispose releases that stream and clears the fields, after which
' Stream routes to Disposable.ThrowObjectDisposedException.
Imports System.IO
Imports MELVANIA.Core

''' <summary>
''' <see cref="LazyFileStreamReader"/> - <see cref="IFile"/> Implementator that lazily reads a file upon accessing it's <see cref="IStreamProvider.Stream"/> value
''' </summary>
Public Class LazyFileStreamReader
    Implements IFile, IDisposable

#Region " IDisposable "

    Private disposedValue As Boolean

    Protected Overridable Sub Dispose(disposing As Boolean)

        If Not disposedValue Then

            If disposing Then
                ' If Stream was never read, _stream is Nothing and the ?. skips the call.
                _stream?.Dispose()
            End If

            _Path = String.Empty
            _MimeType = String.Empty
            _stream = Nothing
            _streamSyncLock = Nothing

        End If

        ' Set even on repeat calls, so a second Dispose does nothing further.
        disposedValue = True

    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(disposing:=True)
    End Sub

#End Region

    Private _MimeType As String
    Private _Path As String
    Private _streamSyncLock As New Object
    Private _stream As Global.System.IO.Stream

    Public Sub New(path As String)
        ' When no MIME type is given, it is looked up from the path's file name.
        Me.New(path, Documents.Mapping.FileTypes.Types.GetMimeTypeByFileName(path, False))
    End Sub

    Public Sub New(path As String, mimeType As String)
        _Path = path
        _MimeType = mimeType
    End Sub

    Public ReadOnly Property MimeType As String Implements IMimeTypeProvider.MimeType
        Get
            Return _MimeType
        End Get
    End Property

    Public ReadOnly Property Path As String Implements IPathProvider.Path
        Get
            Return _Path
        End Get
    End Property

    Public ReadOnly Property Stream As Global.System.IO.Stream Implements IStreamProvider.Stream
        Get

            If disposedValue Then
                Disposable.ThrowObjectDisposedException(Me)
            End If

            ' Double-checked: the outer test skips the lock once the stream is cached, and the
            ' inner test stops a thread that waited on the lock from reading the file a second
            ' time.
            If _stream Is Nothing Then
                SyncLock _streamSyncLock
                    If _stream Is Nothing Then _stream = File.ReadFile(Me.Path)
                End SyncLock
            End If

            Return _stream

        End Get
    End Property

End Class
