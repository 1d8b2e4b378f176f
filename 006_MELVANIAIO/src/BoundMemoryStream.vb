''' <summary>
''' Wraps a given stream, with an optional MIME type. When disposed with disposing set, it also
''' disposes that wrapped stream and then runs the base disposal.
''' </summary>
<DebuggerDisplay("MimeType={MimeType}")>
Public Class BoundMemoryStream
	Inherits UnboundMemoryStream

	Protected Overrides Sub Dispose(disposing As Boolean)
           ' The disposedValue flag lets the wrapped stream be disposed once, even if Dispose is
           ' called again.
           If Not Me.disposedValue Then
               If disposing Then
                   Me.Stream?.Dispose()
               End If

               Me.disposedValue = True
           End If

           MyBase.Dispose(disposing)
	End Sub

	Public Sub New(stream As System.IO.Stream)
           MyBase.New(stream)
	End Sub

	Public Sub New(stream As System.IO.Stream, mimeType As String)
		MyBase.New(stream, mimeType)
	End Sub

End Class
