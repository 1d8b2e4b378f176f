' Reads and writes strings on a stream as a two-byte big-endian length prefix followed by the
' string's UTF-16 bytes.
Namespace Pipes.Data
	Public Class StringStream
		Dim stream As System.IO.Stream
		Dim encoding As System.Text.Encoding
		Public Sub New(ByVal stream As System.IO.Stream)
			Me.stream = stream
			encoding = New System.Text.UnicodeEncoding()
		End Sub
		Public Function ReadString() As String
			Dim len As Integer
			Dim high As Integer = stream.ReadByte()
			Dim low As Integer = stream.ReadByte()
			' Nothing is returned only when the stream ends before the two prefix bytes are read.
			If high = -1 OrElse low = -1 Then
				Return Nothing
			End If
			' For example, prefix bytes 1 and 2 give 1 * 256 + 2 = 258 bytes of text to read.
			len = high * 256 + low
			Dim inBuffer(len - 1) As Byte
			Dim offset As Integer = 0
			While offset < len
				Dim count As Integer = stream.Read(inBuffer, offset, len - offset)
				If count <= 0 Then
					Throw New System.IO.EndOfStreamException()
				End If
				offset += count
			End While
			Return encoding.GetString(inBuffer)
		End Function
		Public Function WriteString(ByVal outString As String) As Integer
			Dim outBuffer() As Byte = encoding.GetBytes(outString)
			Dim len As Integer = outBuffer.Length
			' Longer encodings are cut to 65535 bytes so the length fits in two bytes; the return
			' value adds 2 for the prefix.
			If len > UInt16.MaxValue Then
				len = UInt16.MaxValue
			End If
			stream.WriteByte(CByte(len \ 256))
			stream.WriteByte(CByte(len And 255))
			stream.Write(outBuffer, 0, len)
			stream.Flush()
			Return len + 2
		End Function
	End Class

End Namespace
