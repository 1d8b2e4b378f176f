' Turns strings into Base64 ciphertext and back with Rijndael, using a key and IV derived from a
' fixed password by Rfc2898DeriveBytes. The public pair handles the UTF-16 bytes and the Base64,
' and the private pair runs a CryptoStream over a MemoryStream. Both directions derive the key and
' IV the same way, so Decrypt undoes Encrypt.
Imports System.Security.Cryptography
Imports System.Text

Namespace OmniPageHlp
Class Encryption

    Private Shared _password As String = "<password>"

    Public Shared Function Encrypt(s As String) As String
        If String.IsNullOrEmpty(s) Then Return String.Empty
        Dim b() As Byte = System.Text.Encoding.Unicode.GetBytes(s)
        Dim oPassword As New Rfc2898DeriveBytes(_password, New Byte() {&H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0})
        ' Both GetBytes calls read one continuous derived stream: the first 32 bytes become the
        ' key and the next 16 the IV. Decrypt must request them in this same order.
        Dim bEncrypted() As Byte = Encrypt(b, oPassword.GetBytes(32), oPassword.GetBytes(16))
        Return Global.System.Convert.ToBase64String(bEncrypted)
    End Function

    Private Shared Function Encrypt(ByVal b() As Byte, ByVal Key() As Byte, ByVal IV() As Byte) As Byte()
        Dim oStream As New IO.MemoryStream()
        Dim oAlg As Rijndael = Rijndael.Create()
        Dim oCryptStream As CryptoStream = New CryptoStream(oStream, oAlg.CreateEncryptor(Key, IV), CryptoStreamMode.Write)
        oCryptStream.Write(b, 0, b.Length)
        ' Closing the CryptoStream writes the final padded block; reading the MemoryStream before
        ' this would lose the tail.
        oCryptStream.Close()
        Return oStream.ToArray()
    End Function

    Public Shared Function Decrypt(s As String) As String
        ' Empty input gives empty output, as in Encrypt. Text that is not valid Base64 makes
        ' FromBase64String throw.
        If String.IsNullOrEmpty(s) Then Return String.Empty
        Dim b() As Byte = Global.System.Convert.FromBase64String(s)
        Dim oPw As New Rfc2898DeriveBytes(_password, New Byte() {&H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0})
        Dim bDecrypted() As Byte = Decrypt(b, oPw.GetBytes(32), oPw.GetBytes(16))
        Return System.Text.Encoding.Unicode.GetString(bDecrypted)
    End Function

    Private Shared Function Decrypt(ByVal b() As Byte, ByVal Key() As Byte, ByVal IV() As Byte) As Byte()
        Dim oStream As New IO.MemoryStream()
        Dim oAlg As Rijndael = Rijndael.Create()
        Dim oCryptStream As CryptoStream = New CryptoStream(oStream, oAlg.CreateDecryptor(Key, IV), CryptoStreamMode.Write)
        oCryptStream.Write(b, 0, b.Length)
        oCryptStream.Close()
        Return oStream.ToArray()
    End Function

End Class
End Namespace
