Imports System.Text

Public NotInheritable Class StreamFactory

    Private Sub New()
    End Sub

    ''' <summary>
    ''' A stream holding <paramref name="content"/> in UTF-8 (without byte order mark), with UTF-8 as its
    ''' preferred encoding.
    ''' </summary>
    Public Shared Function CreateFromString(content As String) As System.IO.Stream
        Return CreateFromString(content, New UTF8Encoding(False))
    End Function

    ''' <summary>
    ''' A stream holding <paramref name="content"/> in <paramref name="encoding"/>, which it keeps as
    ''' its preferred encoding for readers.
    ''' </summary>
    Public Shared Function CreateFromString(content As String, encoding As Encoding) As System.IO.Stream
        If encoding Is Nothing Then encoding = New UTF8Encoding(False)
        Return New EncodableMemoryStream(encoding.GetBytes(If(content, String.Empty)), encoding, "text/plain")
    End Function

End Class

''' <summary>
''' A <see cref="System.IO.StreamWriter"/> (UTF-8 without byte order mark) that leaves its stream open,
''' so the written content can be read afterwards.
''' </summary>
Public Class StreamWriter
    Inherits System.IO.StreamWriter

    Public Sub New(stream As System.IO.Stream)
        Me.New(stream, New UTF8Encoding(False))
    End Sub

    Public Sub New(stream As System.IO.Stream, encoding As Encoding)
        MyBase.New(stream, encoding, 1024, True)
    End Sub

    Public Overloads Function WriteAsync(value As String, cancellationToken As Global.System.Threading.CancellationToken) As Task
        cancellationToken.ThrowIfCancellationRequested()
        Return MyBase.WriteAsync(value)
    End Function

End Class
