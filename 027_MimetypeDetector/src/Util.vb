''' <summary>
''' Shared helpers that turn strings into UTF-8 bytes and unsigned bytes into signed ones.
''' </summary>
Public Class Util
    Public Shared Function Byte2SByte(ByVal inp As Byte()) As SByte()
        ' Null or empty input yields Nothing rather than an empty array.
        If inp Is Nothing OrElse inp.Count < 1 Then
            Return Nothing
        End If

        Dim result(inp.Count - 1) As SByte

        For i As Integer = 0 To inp.Count - 1
            Dim value As Integer = inp(i)
            ' Two's-complement wrap, e.g. 200 becomes -56, so ToSByte never overflows.
            If value > 127 Then
                value = value - 256
            End If
            result(i) = Convert.ToSByte(value)
        Next

        Return result

    End Function



    Public Shared Function Str2Byte(ByVal str As String) As Byte()
        Return Text.Encoding.UTF8.GetBytes(str)
    End Function
End Class
