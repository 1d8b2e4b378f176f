Imports System.IO
Imports System.Security.Cryptography
Imports System.Text


Namespace Cryptography

    ''' <summary>
    ''' Diese Klasse ist veraltet und sollte nicht weiter verwendet werden!
    ''' </summary>
    Public Class CryptoProviderV1
        Implements ICryptoProvider(Of System.Security.SecureString, String)
        Implements ICryptoProvider(Of String, String)

        ''' <summary>
        ''' Passphrase for the PBKDF2 derivation in Encrypt and Decrypt. Both methods must use the
        ''' same value, or nothing stored earlier can be read back.
        ''' </summary>
        Private Const CNST_CRYPTER As String = "CRYPTER_PASSWORD_PLACEHOLDER"



#Region " ICryptoProvider(Of SecureString, String) "

        ''' <summary>
        ''' Turns the SecureString into a plain string, hands it to the String overload, and drops
        ''' the local reference in Finally whether Encrypt returns or throws. A null or empty
        ''' SecureString becomes String.Empty, so it encrypts to String.Empty.
        ''' </summary>
        Public Function Encrypt(decryptedValue As System.Security.SecureString) As String Implements ICryptoProvider(Of System.Security.SecureString, String).Encrypt


            Dim secureValue As String = SecureString.ConvertToString(decryptedValue)
            Try
                Return Encrypt(secureValue)
            Finally
                secureValue = Nothing
            End Try

        End Function

        ''' <summary>
        ''' Reverse of the SecureString Encrypt. Null or empty input decrypts to String.Empty, which
        ''' gives a new, empty SecureString. CryptoProviderV2.Decrypt calls this when its own path
        ''' fails.
        ''' </summary>
        Public Function DecryptToSecureString(encryptedValue As String) As System.Security.SecureString
            Dim secureValue As String = Decrypt(encryptedValue)
            Try
                Return SecureString.ConvertToSecureString(secureValue)
            Finally
                secureValue = Nothing
            End Try
        End Function

        ''' <summary>
        ''' This is an explicit implementation under another name because the public Decrypt(String)
        ''' As String has the same parameter list, and VB cannot overload on return type alone.
        ''' </summary>
        Private Function IDecryptor_Decrypt(encryptedValue As String) As System.Security.SecureString Implements IDecryptor(Of String, System.Security.SecureString).Decrypt
            Return DecryptToSecureString(encryptedValue)
        End Function

#End Region

#Region " ICryptoProvider(Of String, String) "

        Public Function Encrypt(decryptedValue As String) As String Implements ICryptoProvider(Of String, String).Encrypt

            If String.IsNullOrEmpty(decryptedValue) Then
                Return String.Empty
            End If

            ' UTF-16 gives two bytes per character, so "ab" becomes 4 bytes. Decrypt must decode
            ' with the same encoding.
            Dim DataToEncrypt() As Byte = Encoding.Unicode.GetBytes(decryptedValue)
            Dim encryptedByteData() As Byte
            ' A fixed passphrase and salt make the derivation return the same bytes on every call.
            ' The first GetBytes call yields the 32-byte key and the second yields the next 16
            ' bytes as the IV, so Decrypt must request them in the same order and sizes.
            Using derivedPasswordAndIV = New Rfc2898DeriveBytes(CNST_CRYPTER, Encoding.ASCII.GetBytes("SALT_PLACEHOLDER"))
                encryptedByteData = EncryptCore(DataToEncrypt, derivedPasswordAndIV.GetBytes(32), derivedPasswordAndIV.GetBytes(16))
            End Using

            ' Rijndael's default 128-bit block and PKCS7 padding pad the 4 bytes of "ab" to 16,
            ' which Base64 writes as 24 characters.
            Return Convert.ToBase64String(encryptedByteData)

        End Function

        Public Function Decrypt(encryptedValue As String) As String Implements ICryptoProvider(Of String, String).Decrypt

            If String.IsNullOrEmpty(encryptedValue) Then
                Return String.Empty
            End If

            ' Invalid Base64 throws FormatException here, before any decryption.
            Dim DataToDecrypt() As Byte = Convert.FromBase64String(encryptedValue)

            Dim decryptedByteData() As Byte
            Using derivedPasswordAndIV = New Rfc2898DeriveBytes(CNST_CRYPTER, Encoding.ASCII.GetBytes("SALT_PLACEHOLDER"))
                decryptedByteData = DecryptCore(DataToDecrypt, derivedPasswordAndIV.GetBytes(32), derivedPasswordAndIV.GetBytes(16))
            End Using

            Return Encoding.Unicode.GetString(decryptedByteData)

        End Function

#End Region

#Region " Core "

        Private Function EncryptCore(decryptedValue() As Byte, Key() As Byte, IV() As Byte) As Byte()
            Dim encryptedStream As New MemoryStream()
            Using aes As Rijndael = Rijndael.Create()
                Using cryptoStream As New CryptoStream(encryptedStream, aes.CreateEncryptor(Key, IV), CryptoStreamMode.Write)
                    cryptoStream.Write(decryptedValue, 0, decryptedValue.Length)
                    ' Closing writes the final padded block. ToArray below still works on the
                    ' closed MemoryStream.
                    cryptoStream.Close()
                End Using
            End Using

            Return encryptedStream.ToArray()
        End Function

        Private Function DecryptCore(encryptedValue() As Byte, Key() As Byte, IV() As Byte) As Byte()
            Using decryptedStream As New MemoryStream()
                Using aes As Rijndael = Rijndael.Create()
                    Using cryptoStream As New CryptoStream(decryptedStream, aes.CreateDecryptor(Key, IV), CryptoStreamMode.Write)
                        cryptoStream.Write(encryptedValue, 0, encryptedValue.Length)
                        ' Writes the last block and strips the padding. A wrong key or damaged
                        ' data can throw CryptographicException here.
                        cryptoStream.FlushFinalBlock()

                        Return decryptedStream.ToArray()

                    End Using
                End Using
            End Using
        End Function

#End Region


    End Class

End Namespace
