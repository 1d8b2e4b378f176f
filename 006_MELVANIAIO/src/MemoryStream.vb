Imports System.IO.MemoryStream

<DebuggerDisplay("MimeType={MimeType}")>
Public Class MemoryStream
    'No need for the use of WeakReference as this explicitly ensures the removal of any tracking to objects this references and thus will avoid collection later by the GC based only upon references of objects it holds.
    Inherits System.IO.MemoryStream
    Implements IFile

    Private disposedValue As Boolean
    Private _Path As String

    ''' <summary>
    ''' The base stream is released first. Path and MIME type are blanked only on explicit disposal,
    ''' and the flag turns repeat calls into no-ops.
    ''' </summary>
    Protected Overrides Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            MyBase.Dispose(disposing)
            If disposing Then
                _Path = String.Empty
                _MimeType = String.Empty
            End If
        End If
        Me.disposedValue = True
    End Sub

    Public Sub New()
        Me.New("application/octet-stream")
    End Sub
    ''' <summary>
    ''' Public constructors leave Path as Nothing; only the protected constructors set it.
    ''' </summary>
    Public Sub New(ByVal mimeType As String)
        MyBase.New()
        _MimeType = mimeType
    End Sub
    Public Sub New(ByVal buffer() As Byte)
        Me.New(buffer, "application/octet-stream")
    End Sub
    Public Sub New(ByVal buffer() As Byte, ByVal mimeType As String)
        MyBase.New(buffer)
        _MimeType = mimeType
    End Sub

    Protected Friend Sub New(ByVal mimeType As String, ByVal path As String)
        Me.New(mimeType)
        _Path = path
    End Sub
    Protected Sub New(ByVal buffer() As Byte, ByVal mimeType As String, ByVal path As String)
        Me.New(buffer, mimeType)
        _Path = path
    End Sub

    Protected Overridable ReadOnly Property Path As String Implements IPathProvider.Path
        Get
            Return _Path
        End Get
    End Property
    ''' <summary>
    ''' This returns the instance itself, so disposing the stream obtained through IStreamProvider
    ''' disposes this object.
    ''' </summary>
    Protected Overridable ReadOnly Property Stream As System.IO.Stream Implements IStreamProvider.Stream
        Get
            Return Me
        End Get
    End Property

    Public Overridable ReadOnly Property MimeType As String Implements IMimeTypeProvider.MimeType

End Class
