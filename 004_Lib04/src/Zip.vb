Imports System.IO
Imports System.IO.Compression

Public Class Zip

  Private Const _bufferLength As Integer = 4096

  Public Shared Function Compress(ByVal str As String) As String

    Dim r As String = ""

    Try
      If Not String.IsNullOrEmpty(str) Then
        Dim b() As Byte
        b = System.Text.Encoding.UTF8.GetBytes(str)
        Dim ms As New MemoryStream
        Dim zs As New GZipStream(ms, CompressionMode.Compress)
        zs.Write(b, 0, b.Length)
        zs.Close()

        r = Global.System.Convert.ToBase64String(ms.GetBuffer)
      End If
    Catch e As Exception
    End Try

    Return r
  End Function
  Public Shared Function Decompress(ByVal str As String) As String

    Dim r As String = ""

    Try
      Dim b() As Byte
      b = Global.System.Convert.FromBase64String(str)
      Dim ms As New MemoryStream(b)
      Dim zs As New GZipStream(ms, CompressionMode.Decompress)

      Using sr As New StreamReader(zs)
        r = sr.ReadToEnd
      End Using

      zs.Close()
    Catch e As Exception
    End Try

    Return r
  End Function
  Public Shared Function ZipStream(ByVal stream As MemoryStream) As MemoryStream
    Using ms As New MemoryStream()
      Using garbMs As New GZipStream(ms, CompressionMode.Compress)
        Dim length As Integer = CInt(Math.Min(4096L, stream.Length))
        Dim buffer(0 To length - 1) As Byte
        Dim bytes As Integer = length
        While bytes > 0 AndAlso bytes = length
          bytes = stream.Read(buffer, 0, length)
          If bytes > 0 Then garbMs.Write(buffer, 0, bytes)
        End While

        garbMs.Close()

        Dim retStream As New MemoryStream(ms.ToArray())
        retStream.Position = 0

        Return retStream
      End Using
    End Using
  End Function
  ''' <summary>
  ''' The name the callers use for ZipStream.
  ''' </summary>
  Public Shared Function Zip(ByVal stream As MemoryStream) As MemoryStream
    Return ZipStream(stream)
  End Function
  Public Shared Function UnZip(ByVal stream As MemoryStream) As MemoryStream

    Using resultStream As New MemoryStream()

      Using compressionStream As New GZipStream(stream, CompressionMode.Decompress, False)
        Dim buffer(0 To _bufferLength - 1) As Byte
        Dim count As Integer = _bufferLength
        While count = _bufferLength = True

          count = compressionStream.Read(buffer, 0, _bufferLength)
          If count > 0 Then
            ' Add the buffer to the result.
            resultStream.Write(buffer, 0, count)
          End If
        End While

        compressionStream.Close()

        Dim retStream As New MemoryStream(resultStream.ToArray())
        retStream.Position = 0

        Return retStream
      End Using
    End Using

  End Function

End Class
