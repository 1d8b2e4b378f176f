Imports System.IO

''' <summary>
''' This wraps a caller-supplied stream instead of deriving from one. Disposal only drops the
''' reference and never disposes that stream, so the caller keeps ownership.
''' </summary>
Public Class UnboundMemoryStream
    Implements IFile

    Protected disposedValue As Boolean
    Private _Path As String

    Protected Overridable Overloads Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            ' No constructor sets _Path, so Path is Nothing before disposal and empty after it.
            _Path = String.Empty
            _MimeType = String.Empty
            _Stream = Nothing
        End If
        Me.disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
    End Sub

    Public Sub New(stream As Global.System.IO.Stream)
        Me.New(stream, "application/octet-stream")
    End Sub
    Public Sub New(stream As Global.System.IO.Stream, mimeType As String)
        _Stream = stream
        _MimeType = mimeType
    End Sub

    ''' <remarks>Unused but required to satisfy interface contracrs that will never do anything useful with the Path; this type is for in memory uses only and can never be stored on disk.</remarks>
    Protected Overridable ReadOnly Property Path As String Implements IPathProvider.Path
        Get
            Return _Path
        End Get
    End Property

    Public Overridable ReadOnly Property Stream As Global.System.IO.Stream Implements IStreamProvider.Stream

    ''' <summary>
    ''' Derived types can swap the stream here. The previous stream is not disposed.
    ''' </summary>
    Protected Overridable Sub SetStream(value As Global.System.IO.Stream)
        _Stream = value
    End Sub

    Public Overridable ReadOnly Property MimeType As String Implements IMimeTypeProvider.MimeType

End Class
