Imports System.Runtime.CompilerServices
Imports System.IO
Imports System.Security.Cryptography

Namespace Cryptography

    ''' <summary>
    ''' Factory for the SecureString provider. Each call returns a new CryptoProviderV2, and
    ''' SerializableSecureString takes one per instance.
    ''' </summary>
    Public Class CryptoProvider

        Public Shared Function GetDefaultSecureStringCryptoProvider() As ICryptoProvider(Of System.Security.SecureString, String)
            Return New CryptoProviderV2
        End Function

    End Class

End Namespace


Namespace Cryptography

    ''' <summary>
    ''' Encrypts with DES under a key taken from CypherKey. Its Decrypt also reads values written by
    ''' CryptoProviderV1.
    ''' </summary>
    Public Class CryptoProviderV2
        Implements ICryptoProvider(Of System.Security.SecureString, String)

        ''' <summary>
        ''' Only the first 8 characters reach the DES key, as CreateKey shows. Each of them must be
        ''' at most U+00FF, or StrToByteArray throws.
        ''' </summary>
        Private Shared ReadOnly CypherKey As String = "CYPHER_KEY_PLACEHOLDER"

        ''' <summary>
        ''' An empty or null SecureString becomes String.Empty. That still encrypts to one 8-byte
        ''' padding block, a 12-character Base64 string, unlike CryptoProviderV1, which returns
        ''' String.Empty.
        ''' </summary>
        Public Function Encrypt(decryptedValue As System.Security.SecureString) As String Implements ICryptoProvider(Of System.Security.SecureString, String).Encrypt

            Dim secureValue As String = SecureString.ConvertToString(decryptedValue)

            Try
                Return EnCryptString(iText:=secureValue, encryptionKey:=CypherKey)
            Finally
                secureValue = Nothing
            End Try

        End Function

        ''' <summary>
        ''' A CryptographicException from the DES path triggers a second attempt with
        ''' CryptoProviderV1, so values in the older format still load. Other exceptions, such as
        ''' FormatException for invalid Base64, pass to the caller. Null or empty input yields an
        ''' empty SecureString.
        ''' </summary>
        Public Function Decrypt(encryptedValue As String) As System.Security.SecureString Implements ICryptoProvider(Of System.Security.SecureString, String).Decrypt
            Try
                Dim secureValue As String = DeCryptStringCore(value:=encryptedValue, decryptionKey:=CypherKey)
                Try
                    Return SecureString.ConvertToSecureString(secureValue)
                Finally
                    secureValue = Nothing
                End Try
            Catch ex As CryptographicException
                Dim crypter As CryptoProviderV1 = New CryptoProviderV1
                Return crypter.DecryptToSecureString(encryptedValue:=encryptedValue)
            End Try
        End Function

#Region " Mehtoden zum Ver- und Entschlüsseln eines Strings "

#Region " Decrypt "

        ''' <summary>
        ''' Swallows every exception and returns String.Empty, so a failed decryption looks the same
        ''' as empty input.
        ''' </summary>
        Public Function DeCryptString(iText As String, decryptionKey As String) As String
            Try
                Return DeCryptStringCore(iText, decryptionKey)
            Catch ex As Exception
                Return String.Empty
            End Try
        End Function

        Private Function DeCryptStringCore(value As String, decryptionKey As String) As String
            If Not String.IsNullOrEmpty(value) Then
                ' CreateKey must run first, because Decrypt reads SymmetricKey and InitVector from
                ' instance fields.
                CreateKey(decryptionKey)
                Return Utf8OrLegacyToStr(Decrypt(Convert.FromBase64String(value)))
            Else
                Return String.Empty
            End If
        End Function

#End Region

#Region " Encrypt "

        ''' <summary>
        ''' A null iText throws ArgumentNullException from Any. Example: "é" (code 233) encodes as
        ''' the single byte E9, while "é€" switches to UTF-8 and gives C3 A9 E2 82 AC.
        ''' </summary>
        Public Function EnCryptString(iText As String, encryptionKey As String) As String
            CreateKey(encryptionKey)
            ' Text that fits one byte per char keeps its stored form; only other text is UTF-8.
            Return Convert.ToBase64String(Encrypt(If(iText.Any(Function(c) AscW(c) > 255), System.Text.Encoding.UTF8.GetBytes(iText), StrToByteArray(iText))))
        End Function

#End Region

        ''' <summary>
        ''' Maps each character to one byte with the same code. Convert.ToByte throws
        ''' OverflowException for any character above 255.
        ''' </summary>
        Private Function StrToByteArray(aText As String) As Byte()
            Dim chars As Char() = aText.ToCharArray()
            Dim length As Integer = chars.Length
            Dim bytes As Byte() = New Byte(length - 1) {}
            Dim i As Integer = 0
            While (i <= length - 1)
                bytes(i) = Convert.ToByte(chars(i))
                i += 1
            End While
            Return bytes
        End Function

        ''' <summary>
        ''' Inverse of StrToByteArray: each byte from 0 to 255 becomes the character with that code.
        ''' </summary>
        Private Function ByteArrayToStr(theBytes As Byte()) As String
            Dim b As Byte
            Dim text As String = String.Empty
            For Each b In theBytes
                text = (text & Convert.ToChar(b))
            Next
            Return text
        End Function

        ''' <summary>
        ''' Undoes the choice EnCryptString made. The strict UTF-8 decoder throws ArgumentException
        ''' on invalid bytes, and valid UTF-8 is accepted only when it contains a character above
        ''' 255. Example: the byte E9 is invalid UTF-8 and falls back to "é". "abc" decodes but has
        ''' no such character, so it also goes through ByteArrayToStr, with the same result.
        ''' </summary>
        Private Function Utf8OrLegacyToStr(theBytes As Byte()) As String
            Try
                Dim text As String = New System.Text.UTF8Encoding(False, True).GetString(theBytes)
                If text.Any(Function(c) AscW(c) > 255) Then Return text
            Catch ex As ArgumentException
            End Try
            Return ByteArrayToStr(theBytes)
        End Function

        ''' <summary>
        ''' Current DES key and IV, 8 bytes each as DES requires. CreateKey overwrites both before
        ''' each Encrypt or Decrypt.
        ''' </summary>
        Private SymmetricKey As Byte() = New Byte(7) {}
        Private InitVector As Byte() = New Byte(7) {}

        ''' <summary>
        ''' Pads short seeds with spaces or cuts long ones to 8 characters: "abc" becomes "abc     "
        ''' and "abcdefghij" becomes "abcdefgh". The key and the IV get the same bytes.
        ''' </summary>
        Private Sub CreateKey(seedStr As String)
            Dim seedString As String
            If (seedStr.Length < 8) Then
                seedString = seedStr.PadRight(8)
            Else
                seedString = seedStr.Substring(0, 8)
            End If
            SymmetricKey = StrToByteArray(seedString)
            InitVector = StrToByteArray(seedString)
        End Sub

        Private Function Encrypt(source As Byte()) As Byte()
            ' DESCryptoServiceProvider defaults to CBC with PKCS7 padding, so the output is the
            ' next multiple of 8 above the input length: 0 bytes give 8, 5 give 8, and 8 give 16.
            Using des As DESCryptoServiceProvider = New DESCryptoServiceProvider
                Using encryptor As ICryptoTransform = des.CreateEncryptor(SymmetricKey, InitVector)
                    Return PerformCryptoTransform(source, encryptor)
                End Using
            End Using
        End Function

        Private Function Decrypt(source As Byte()) As Byte()
            Using des As DESCryptoServiceProvider = New DESCryptoServiceProvider
                Using decryptor As ICryptoTransform = des.CreateDecryptor(SymmetricKey, InitVector)

                    Return PerformCryptoTransform(source, decryptor)
                End Using
            End Using
        End Function

        Private Function PerformCryptoTransform(source As Byte(), crypter As ICryptoTransform) As Byte()
            ' The array has 4097 slots, but each Read asks for at most 4096 bytes.
            Dim buffer As Byte() = New Byte(4096) {}
            Dim bytesRead As Integer = 0
            Using sourceStream As MemoryStream = New MemoryStream(source),
                resultStream As MemoryStream = New MemoryStream,
                cryptStream As CryptoStream = New CryptoStream(sourceStream, crypter, CryptoStreamMode.Read)
                ' Reads until the CryptoStream returns 0, so the final pass writes nothing.
                ' Padding is added or checked at the end of the source, so bad padding throws
                ' CryptographicException from Read.
                Do
                    bytesRead = cryptStream.Read(buffer, 0, 4096)
                    resultStream.Write(buffer, 0, bytesRead)
                Loop While (bytesRead > 0)
                Return resultStream.ToArray
            End Using
        End Function

#End Region

    End Class

End Namespace
