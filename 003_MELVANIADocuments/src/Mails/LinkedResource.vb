' Wraps System.Net.Mail.LinkedResource so the project's interfaces can read its stream, MIME type
' and content id. It can be built from a path, with the MIME type taken from the file name, or
' from a stream.
Imports System.IO
Imports System.Net.Mail
Imports MELVANIA.Documents.Mapping.FileTypes
Imports MELVANIA.IO

Namespace Mails

    Public Class LinkedResource
        Inherits System.Net.Mail.LinkedResource
        Implements ILinkedResource

        ''' <summary>
        ''' An ObjectDisposedException thrown by the base dispose is swallowed, so disposing an
        ''' already disposed resource does not throw.
        ''' </summary>
        Protected Overrides Sub Dispose(disposing As Boolean)
            Try
                MyBase.Dispose(disposing)
            Catch ex As ObjectDisposedException

            End Try
        End Sub

        Public Sub New(path As String)
            ' The MIME type comes from the path's file name, not from the file contents.
            MyClass.New(path, Types.GetMimeTypeByFileName(path, False))
        End Sub

        Public Sub New(path As String, mimeType As String)
            MyBase.New(path, mimeType)
        End Sub

        Public Sub New(stream As System.IO.Stream, mimeType As String)
            MyBase.New(stream, mimeType)
        End Sub

        Private ReadOnly Property Stream As System.IO.Stream Implements IStreamProvider.Stream
            Get
                Return ContentStream
            End Get
        End Property

        ''' <summary>
        ''' MediaType holds only the type and subtype, with no parameters such as a charset.
        ''' </summary>
        Public ReadOnly Property MimeType As String Implements IMimeTypeProvider.MimeType
            Get
                Return ContentType.MediaType
            End Get
        End Property

        Private ReadOnly Property ILinkedResource_ContentId As String Implements ILinkedResource.ContentId
            Get
                Return ContentId
            End Get
        End Property

    End Class

End Namespace
