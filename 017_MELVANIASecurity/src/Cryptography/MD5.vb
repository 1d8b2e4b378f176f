Imports System.IO
Imports System.Security.Cryptography

Namespace Cryptography

    ''' <summary>
    ''' Eine Implementierung, die wahrhaftig unsicher ist: Hash.
    ''' </summary>
    Public Class MD5

        ''' <summary>
        ''' A null stream throws, and a zero-length stream returns Nothing rather than a string.
        ''' Otherwise the stream is rewound so the hash covers it from the start. Length and
        ''' Position need a seekable stream, and the stream is left at its end.
        ''' </summary>
        Public Shared Function ComputeHash(stream As Stream) As String
            If stream Is Nothing Then
                Throw New ArgumentNullException("stream")
            ElseIf stream.Length = 0 Then
                Return Nothing
            Else
                If stream.Position <> 0 Then
                    stream.Position = 0
                End If
                Using md5Provider As New MD5CryptoServiceProvider
                    Return ComputedHashToString(md5Provider.ComputeHash(stream))
                End Using
            End If
        End Function

        ''' <summary>
        ''' Same null and empty rules as the stream overload.
        ''' </summary>
        Public Shared Function ComputeHash(bytes As Byte()) As String
            If bytes Is Nothing Then
                Throw New ArgumentNullException("bytes")
            ElseIf bytes.Length = 0 Then
                Return Nothing
            Else
                Using md5Provider As New MD5CryptoServiceProvider
                    Return ComputedHashToString(md5Provider.ComputeHash(bytes))
                End Using
            End If
        End Function

        ''' <summary>
        ''' A 16-byte hash becomes 32 uppercase hex digits: "0A-1B-…" loses its dashes and becomes
        ''' "0A1B…".
        ''' </summary>
        Private Shared Function ComputedHashToString(hash As Byte()) As String
            Return BitConverter.ToString(hash).Replace("-", String.Empty).ToUpperInvariant
        End Function

    End Class

End Namespace
