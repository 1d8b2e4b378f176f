Imports System.IO
Imports System.IO.Compression

Public Class Zip

  ''' <summary>
  ''' This sets the chunk size for the copy loops and caps the buffer ZipStream allocates.
  ''' </summary>
  Private Const _bufferLength As Integer = 4096

  ''' <summary>
  ''' The result is UTF-8 bytes, gzipped, then Base64 encoded. Null, empty input or any exception
  ''' yields "".
  ''' </summary>
  Public Shared Function Compress(ByVal str As String) As String

    Dim result As String = ""

    Try
      If Not String.IsNullOrEmpty(str) Then
        Dim bytes() As Byte
        bytes = System.Text.Encoding.UTF8.GetBytes(str)
        Dim ms As New MemoryStream
        Dim compressionStream As New GZipStream(ms, CompressionMode.Compress)
        compressionStream.Write(bytes, 0, bytes.Length)
        ' Closing the gzip stream flushes its final block. ToArray still works on the closed
        ' MemoryStream.
        compressionStream.Close()

        result = Global.System.Convert.ToBase64String(ms.ToArray)
      End If
    Catch e As Exception
    End Try

    Return result
  End Function
  ''' <summary>
  ''' This reverses Compress. Null or invalid Base64, or data that is not gzip, is caught and yields
  ''' "".
  ''' </summary>
  Public Shared Function Decompress(ByVal str As String) As String

    Dim result As String = ""

    Try
      Dim bytes() As Byte
      bytes = Global.System.Convert.FromBase64String(str)
      Dim ms As New MemoryStream(bytes)
      Dim compressionStream As New GZipStream(ms, CompressionMode.Decompress)

      Using sr As New StreamReader(compressionStream)
        result = sr.ReadToEnd
      End Using

      compressionStream.Close()
    Catch e As Exception
    End Try

    Return result
  End Function
  ''' <summary>
  ''' Compression starts at the stream's current position. The result is a fresh MemoryStream at
  ''' position 0, because the working stream is disposed on return.
  ''' </summary>
  Public Shared Function ZipStream(ByVal stream As MemoryStream) As MemoryStream
    Using ms As New MemoryStream()
      Using compressionStream As New GZipStream(ms, CompressionMode.Compress)
        ' An empty stream gives a length of 0 and an empty buffer, so the loop never runs and the
        ' output holds only the gzip wrapper.
        Dim length As Integer = CInt(Math.Min(_bufferLength, stream.Length))
        Dim buffer(0 To length - 1) As Byte
        Dim bytes As Integer = length
        ' The loop stops after the first read shorter than the buffer. For example, 10000 bytes
        ' read as 4096, 4096 and 1808.
        While bytes > 0 AndAlso bytes = length
          bytes = stream.Read(buffer, 0, length)
          If bytes > 0 Then compressionStream.Write(buffer, 0, bytes)
        End While

        compressionStream.Close()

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
  ''' <summary>
  ''' The input is decompressed from its current position into a new MemoryStream at position 0.
  ''' </summary>
  Public Shared Function UnZip(ByVal stream As MemoryStream) As MemoryStream

    Using resultStream As New MemoryStream()

      ' Because leaveOpen is False, closing the gzip stream also closes the caller's input stream.
      Using compressionStream As New GZipStream(stream, CompressionMode.Decompress, False)
        Dim buffer(0 To _bufferLength - 1) As Byte
        Dim count As Integer = _bufferLength
        ' Reading continues until Read returns 0, which marks the end of the decompressed data.
        While count > 0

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
