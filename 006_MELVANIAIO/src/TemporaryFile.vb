Imports System.IO

''' <summary>
''' A file in the temporary folder. The path is taken at construction (the file is written there
''' by the caller or created on first access of the stream), and disposing deletes the file.
''' </summary>
<DebuggerDisplay("Path={Path}, MimeType={MimeType}")>
Public Class TemporaryFile
    Implements ITemporaryFile

    Private ReadOnly _Path As String
    Private ReadOnly _MimeType As String
    Private _Stream As System.IO.Stream
    Private ReadOnly _streamSyncLock As New Object
    Private disposedValue As Boolean

    Public Sub New(pathFactory As Func(Of String), mimeType As String)
        If pathFactory Is Nothing Then Throw New ArgumentNullException(NameOf(pathFactory))
        _Path = pathFactory()
        _MimeType = mimeType
    End Sub

    Public ReadOnly Property Path As String Implements IPathProvider.Path
        Get
            Return _Path
        End Get
    End Property

    Public ReadOnly Property MimeType As String Implements IMimeTypeProvider.MimeType
        Get
            Return _MimeType
        End Get
    End Property

    Public ReadOnly Property Stream As System.IO.Stream Implements IStreamProvider.Stream
        Get
            If disposedValue Then Throw New ObjectDisposedException(Me.GetType().Name)
            If _Stream Is Nothing Then
                SyncLock _streamSyncLock
                    If _Stream Is Nothing Then _Stream = New FileStream(_Path, FileMode.OpenOrCreate, FileAccess.ReadWrite, FileShare.ReadWrite Or FileShare.Delete)
                End SyncLock
            End If
            Return _Stream
        End Get
    End Property

    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not disposedValue Then
            If disposing Then _Stream?.Dispose()
            _Stream = Nothing
            File.TryDelete(_Path, True)
            disposedValue = True
        End If
    End Sub

    Protected Overrides Sub Finalize()
        Dispose(False)
        MyBase.Finalize()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

End Class
