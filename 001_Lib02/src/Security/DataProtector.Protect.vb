Imports PatConstants
Imports System.IO
Imports System.Text

Namespace Security
Partial Public Class DataProtector

    ''' <summary>
    ''' Counterpart of Unprotect(headers, data, objectType): serializes the object (a String as UTF-8,
    ''' a Byte() or MemoryStream as it is, anything else as XML), compresses and encrypts it with the
    ''' session's modes, signs it where authentication is required and returns the text to transmit
    ''' (Base64, or the plain text when the session neither compresses nor encrypts).
    ''' </summary>
    Public Shared Function Protect(headers As Lib02.Communication.Headers, [object] As Object) As String
        If [object] Is Nothing Then Return Nothing

        Dim _sessionSetting As SessionSetting = Nothing
        If headers IsNot Nothing Then _sessionSetting = SessionManager.SessionSetting(headers.SessionId)
        If _sessionSetting Is Nothing Then
            If headers IsNot Nothing Then headers.ErrorCode = enumReturnCode.SessionNotEstablished
            Return Nothing
        End If

        Dim isBinary As Boolean = TypeOf [object] Is Byte() OrElse TypeOf [object] Is MemoryStream
        Dim stream As MemoryStream
        If TypeOf [object] Is Byte() Then
            stream = New MemoryStream(DirectCast([object], Byte()))
        ElseIf TypeOf [object] Is MemoryStream Then
            stream = New MemoryStream(DirectCast([object], MemoryStream).ToArray())
        Else
            stream = InternalSerialize([object])
        End If
        If stream Is Nothing Then Return Nothing

        Dim compressionMode As enumCompressionMode = _sessionSetting.CompressionMode
        Dim outputData As Byte()
        Dim result As String
        If compressionMode = enumCompressionMode.none AndAlso _sessionSetting.CryptoMode = enumCryptoMode.none AndAlso Not isBinary Then
            outputData = stream.ToArray()
            result = Encoding.UTF8.GetString(outputData)
        Else
            If compressionMode <> enumCompressionMode.none Then
                stream.Position = 0
                If compressionMode = enumCompressionMode.gZip Then
                    stream = Zip(stream)
                Else
                    stream = LZ4Compress(stream, False)
                End If
            End If
            If _sessionSetting.CryptoMode <> enumCryptoMode.none Then
                stream.Position = 0
                stream = InternalEncrypt(stream, _sessionSetting.CryptoProvider)
                If stream Is Nothing Then Return Nothing
            End If
            outputData = stream.ToArray()
            result = Convert.ToBase64String(outputData)
        End If

        If BaseSecuritySetting.AppSecuritySetting._authenticationRequired Then
            Dim signature = BaseSecuritySetting.AppSecuritySetting.SignData(outputData)
            headers(Communication.Headers.enumKeys.Signature) = If(signature Is Nothing, Nothing, Convert.ToBase64String(signature))
        End If
        Return result
    End Function

End Class
End Namespace
