Imports System.IO
Imports Lib02.Communication
Imports Lib02.Security
Imports PatConstants
Imports Xunit

Public Class DataProtectorTests

    Shared Sub New()
        If BaseSecuritySetting.AppSecuritySetting Is Nothing Then BaseSecuritySetting.AppSecuritySetting = New SecuritySetting()
    End Sub

    Private Shared Function NewProtocol(cryptoMode As enumCryptoMode, compressionMode As enumCompressionMode) As Protocol
        Dim session = SessionManager.CreateSession("F1", "user", "profile", "", compressionMode, cryptoMode,
                                                   enumDataRepresentationMode.Binary, Nothing, "", 5, Nothing)
        Return New Protocol(session.SessionId, "en")
    End Function

    Private Shared Function Sample() As DataSet
        Dim ds As New DataSet("Request")
        Dim dt = ds.Tables.Add("AKTE")
        dt.Columns.Add("PKEY", GetType(String))
        dt.Columns.Add("TITLE", GetType(String))
        dt.Rows.Add("P-1", "Ätzverfahren für Halbleiter")
        Return ds
    End Function

    ' A session knows two crypto modes: newCrypto, and oldCrypto for any other mode asked for.
    <Theory>
    <InlineData(enumCryptoMode.newCrypto, enumCompressionMode.none)>
    <InlineData(enumCryptoMode.oldCrypto, enumCompressionMode.gZip)>
    <InlineData(enumCryptoMode.none, enumCompressionMode.LZ4)>
    Public Sub ProtectedDataSetComesBackUnprotected(cryptoMode As enumCryptoMode, compressionMode As enumCompressionMode)
        Dim protocol = NewProtocol(cryptoMode, compressionMode)

        Dim text = DataProtector.Protect(protocol, Sample())
        Assert.False(String.IsNullOrEmpty(text))
        Assert.DoesNotContain("Halbleiter", text)

        Dim back = DirectCast(DataProtector.Unprotect(protocol, text, GetType(DataSet)), DataSet)
        Assert.Equal("Ätzverfahren für Halbleiter", back.Tables("AKTE").Rows(0)("TITLE"))
    End Sub

    <Fact>
    Public Sub BinaryPayloadRoundTrips()
        Dim protocol = NewProtocol(enumCryptoMode.AES, enumCompressionMode.LZ4)
        Dim payload = Enumerable.Range(0, 5000).Select(Function(i) CByte(i Mod 7)).ToArray()

        Dim text = DataProtector.Protect(protocol, payload)

        Assert.Equal(payload, DirectCast(DataProtector.Unprotect(protocol.Headers, text, GetType(Byte())), Byte()))
        Dim stream = DirectCast(DataProtector.Unprotect(protocol.Headers, text, GetType(MemoryStream)), MemoryStream)
        Assert.Equal(payload, stream.ToArray())
    End Sub

    <Fact>
    Public Sub UnknownSessionIsReportedInTheHeaders()
        Dim protocol As New Protocol(Guid.NewGuid().ToString(), "en")

        Assert.Null(DataProtector.Protect(protocol, "secret"))
        Assert.Null(DataProtector.Unprotect(protocol.Headers, "c2VjcmV0", GetType(String)))
        Assert.Equal(enumReturnCode.SessionNotEstablished, protocol.Headers.ErrorCode)
    End Sub

    <Fact>
    Public Sub TruncatedPayloadIsRejectedCleanly()
        Dim protocol = NewProtocol(enumCryptoMode.newCrypto, enumCompressionMode.gZip)
        Dim text = DataProtector.Protect(protocol, Sample())

        Dim truncated = text.Substring(0, (text.Length \ 4) * 4 - 1)

        Assert.Null(DataProtector.Unprotect(protocol.Headers, truncated, GetType(DataSet)))
    End Sub

    <Fact>
    Public Sub DeflateAndInflateRoundTripSerializableGraphs()
        Dim graph As New Dictionary(Of String, Object) From {{"Context", "P6.AKTE"}, {"Count", 3}}

        Dim zipped = DataProtector.Deflate(graph)
        Dim back = DirectCast(DataProtector.Inflate(zipped), Dictionary(Of String, Object))

        Assert.Equal("P6.AKTE", back("Context"))
        Assert.Equal(3, back("Count"))
        Assert.Null(DataProtector.Deflate(Nothing))
    End Sub

End Class
