Imports System.IO
Imports MELVANIA.Security
Imports MELVANIA.Security.Cryptography
Imports Xunit

Public Class SecurityTests
    <Fact>
    Public Sub SecureStringConvertsBothWaysAndCompares()
        Dim secure = MELVANIA.Security.SecureString.ConvertToSecureString("Pa55")
        Assert.Equal("Pa55", MELVANIA.Security.SecureString.ConvertToString(secure))
        Dim comparer As New SecureStringEqualityComparer()
        Assert.True(comparer.Equals(secure, MELVANIA.Security.SecureString.ConvertToSecureString("Pa55")))
        Assert.False(comparer.Equals(secure, MELVANIA.Security.SecureString.ConvertToSecureString("pa55")))
        comparer.StringComparison = StringComparison.OrdinalIgnoreCase
        Assert.True(comparer.Equals(secure, MELVANIA.Security.SecureString.ConvertToSecureString("pa55")))
        Assert.False(comparer.Equals(secure, Nothing))
    End Sub

    Public Class Credentials
        Public Property User As String
        Public Property Password As SerializableSecureString
    End Class

    <Fact>
    Public Sub SerializableSecureStringIsEncryptedInXmlAndRoundTrips()
        Dim writer As New StringWriter()
        MELVANIA.Xml.Serialization.XmlSerializer.Serialize(writer, New Credentials With {.User = "u", .Password = New SerializableSecureString("s3cret")})
        Assert.DoesNotContain("s3cret", writer.ToString())

        Dim copy = MELVANIA.Xml.Serialization.XmlSerializer.Deserialize(Of Credentials)(New StringReader(writer.ToString()))
        Assert.Equal("u", copy.User)
        Assert.True(copy.Password.Equals(MELVANIA.Security.SecureString.ConvertToSecureString("s3cret")))
    End Sub

    <Fact>
    Public Sub SerializableSecureStringRoundTripsTextBeyondLatin1()
        Dim password = "Gr" & ChrW(252) & "ne 5" & ChrW(&H20AC)
        Dim writer As New StringWriter()
        MELVANIA.Xml.Serialization.XmlSerializer.Serialize(writer, New Credentials With {.User = "u", .Password = New SerializableSecureString(password)})
        Dim copy = MELVANIA.Xml.Serialization.XmlSerializer.Deserialize(Of Credentials)(New StringReader(writer.ToString()))
        Assert.Equal(password, MELVANIA.Security.SecureString.ConvertToString(copy.Password.SecureString))
    End Sub

    <Fact>
    Public Sub VersionTwoFallsBackToVersionOneCipher()
        Dim v1Cipher = New CryptoProviderV1().Encrypt("legacy")
        Dim decrypted = CryptoProvider.GetDefaultSecureStringCryptoProvider().Decrypt(v1Cipher)
        Assert.Equal("legacy", MELVANIA.Security.SecureString.ConvertToString(decrypted))
    End Sub

    <Fact>
    Public Sub Md5OfStreamIsUpperHexFromStart()
        Dim stream As New MemoryStream(Global.System.Text.Encoding.ASCII.GetBytes("abc"))
        stream.Position = 3
        Assert.Equal("900150983CD24FB0D6963F7D28E17F72", MD5.ComputeHash(stream))
        Assert.Null(MD5.ComputeHash(New MemoryStream()))
        Assert.Throws(Of ArgumentNullException)(Function() MD5.ComputeHash(CType(Nothing, Stream)))
    End Sub
End Class
