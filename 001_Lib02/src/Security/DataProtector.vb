Imports PatConstants
Imports StringHlp.GZip
Imports ETWLogging
Imports System.IO.Compression
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Imports System.Xml
Imports System.Xml.Serialization
Imports ICSharpCode

Namespace Security
''' <summary>
''' This class provides encryption, decryption, compression and decompression characteristics.
''' </summary>
Partial Public Class DataProtector

#Region "Defining Constants"
    ''' <summary>
    ''' The buffer length to be used for compression and decompression and zip and unzipping facilities
    ''' </summary>
    Private Const _bufferLength As Integer = 4096
#End Region
#Region "Defining Properties"
#End Region
#Region "Defining Variables"
    ''' <summary>
    ''' Helps to extract base64 string or detect non base64 strings
    ''' </summary>
    Private Shared _base64RegEx As New System.Text.RegularExpressions.Regex("[^A-Za-z0-9/\s\+]")
#End Region
#Region "Defining Methods"

    ''' <summary>
    ''' Serializes the graph with BinaryFormatter into a scratch stream, rewinds it and hands it to
    ''' Zip. Zip copies the compressed bytes into a new stream, so the result is still usable after
    ''' the Using block disposes memStream. A Nothing graph returns Nothing, and Inflate reverses
    ''' the steps.
    ''' </summary>
    Public Shared Function Deflate(graph As Object) As MemoryStream
        If graph Is Nothing Then
            Return Nothing
        End If
        Dim formatter As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter

        'try serialzing to memory stream...
        Using memStream As New MemoryStream
            formatter.Serialize(memStream, graph)
            memStream.Position = 0
            Return Zip(memStream)
        End Using

    End Function

    ''' <summary>
    ''' Reads from the stream's current position without rewinding it first. Any deserialization
    ''' exception is swallowed and turned into Nothing, unlike Inflate, where exceptions reach the
    ''' caller.
    ''' </summary>
    Public Shared Function DeserializeBinary(data As MemoryStream) As Object
        'try de serialzing from memory stream...
        Dim formatter As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
        Try
            Return formatter.Deserialize(data)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Public Shared Function Deserialize(data As String, objectType As Type) As Object
        ' VB string comparison treats Nothing as equal to "", so both a null and an empty input
        ' return Nothing.
        If data = "" Then
            Return Nothing
        End If

        ' The text is handed over as UTF-8 bytes. InternalDeserialize returns it unchanged when
        ' objectType is String and reads it as XML otherwise.
        Dim stream = New MemoryStream(Encoding.UTF8.GetBytes(data))
        Dim deserializedObject = InternalDeserialize(stream, objectType)
        stream.Close()

        Return deserializedObject
    End Function

    Public Shared Function Inflate(zippedData As MemoryStream) As Object
        If zippedData Is Nothing Then
            Return Nothing
        End If

        Dim formatter As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
        ' Rewinds the stream so a caller's earlier reads don't make UnZip skip the zip header.
        ' Only the first zip entry is inflated.
        zippedData.Position = 0
        Using memStream As MemoryStream = UnZip(zippedData)
            Return formatter.Deserialize(memStream)
        End Using

    End Function

    Public Shared Function Protect(protocol As Lib02.Communication.Protocol, [object] As Object) As String
        ' The protocol must not be Nothing, because its Headers are read straight away.
        Return Protect(protocol.Headers, [object])
    End Function

    Public Shared Function Serialize([object] As Object) As String
        ' Strings pass through as UTF-8 and other objects go through XmlSerializer. A Nothing
        ' object or an empty string comes back as Nothing.
        Dim stream As MemoryStream = InternalSerialize([object])
        If (stream IsNot Nothing) Then
            Return Encoding.UTF8.GetString(stream.ToArray())
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Unlike Deflate, no compression is applied, and the caller owns the returned stream, which is
    ''' rewound to position 0.
    ''' </summary>
    Public Shared Function SerializeBinary(graph As Object) As MemoryStream
        If graph Is Nothing Then
            Return Nothing
        End If
        'try serialzing to memory stream...
        Dim memStream As New MemoryStream
        Dim formatter As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
        Try
            formatter.Serialize(memStream, graph)
            memStream.Position = 0
            Return memStream
        Catch ex As Exception
            ' Rethrowing keeps the original stack trace for the caller.
            Throw
        End Try

    End Function

    Public Shared Function Unprotect(protocol As Lib02.Communication.Protocol, data As String, objectType As Type) As Object
        'There is no security communication, return the data as it is...
        If protocol Is Nothing Then
            ' With no protocol, the raw string is returned whatever objectType asks for, so
            ' callers may receive a String here.
            Return data
        End If
        'Check for the parameters
        If data <> "" AndAlso objectType IsNot Nothing Then
            Return Unprotect(protocol.Headers, data, objectType)
        Else
            Return Nothing
        End If


    End Function

    ''' <summary>
    ''' Order of steps is decode, verify the signature over the decoded bytes, decrypt, decompress,
    ''' and then return bytes, a stream or a deserialized object. The signature therefore covers the
    ''' transmitted (encrypted and compressed) form, not the plain data. Failures return Nothing,
    ''' and where headers exist the cause is stored in headers.ErrorCode.
    ''' </summary>
    Public Shared Function Unprotect(headers As Lib02.Communication.Headers, data As String, objectType As Type) As Object
        'Check for the parameters
        If data <> "" AndAlso objectType IsNot Nothing Then
            ' Retrieve relevant cryptographic information for decrypting the input data
            Dim _sessionSetting As SessionSetting = Nothing
            ' The SessionSetting lookup also purges expired sessions and slides this session's
            ' expiration forward.
            If headers IsNot Nothing Then _sessionSetting = SessionManager.SessionSetting(headers.SessionId)
            If _sessionSetting IsNot Nothing Then
                Dim stream As MemoryStream
                Dim inputData As Byte() = Nothing
                Dim compressionMode As enumCompressionMode = _sessionSetting.CompressionMode
                ' Plain UTF-8 is assumed only when the session neither compresses nor encrypts and
                ' the caller wants an object rather than raw bytes. Every other case expects
                ' base64, and text that fails the base64 check leaves inputData as Nothing, which
                ' later reports AuthenticationFailed.
                If compressionMode = enumCompressionMode.none AndAlso _sessionSetting.CryptoMode = enumCryptoMode.none AndAlso _
                    objectType IsNot GetType(Byte()) AndAlso objectType IsNot GetType(MemoryStream) Then
                    'input data is unzipped and unencrypted
                    inputData = System.Text.Encoding.UTF8.GetBytes(data)
                Else
                    ' Binary data (zip buffer) must go in base64!
                    If DataProtector.CanConvertFromBase64String(data) Then _
                        inputData = Convert.FromBase64String(data)
                End If
                ' Verify the signature...
                If inputData IsNot Nothing AndAlso _
                    (Not BaseSecuritySetting.AppSecuritySetting._authenticationRequired OrElse _
                    ((headers(Communication.Headers.enumKeys.Signature) <> "") AndAlso _
                     (DataProtector.CanConvertFromBase64String(headers(Communication.Headers.enumKeys.Signature))) AndAlso _
                     BaseSecuritySetting.AppSecuritySetting.VerifySignedHash( _
                        Convert.FromBase64String(headers(Communication.Headers.enumKeys.Signature)), _
                        inputData, _sessionSetting.SignatureIdentifier))) Then
                    ' Reached when the data decoded and either authentication is not required or
                    ' the Signature header is present, valid base64 and verifies against the
                    ' decoded bytes with the session's SignatureIdentifier.
                    stream = New MemoryStream(inputData)
                    inputData = Nothing 'Release the memory area...
                    ' Try decrypting the input stream data...
                    If _sessionSetting.CryptoMode <> enumCryptoMode.none Then
                        ' A failed decryption yields Nothing, which skips decompression and falls
                        ' through to the final Return Nothing.
                        stream = InternalDecrypt(stream, _sessionSetting.CryptoProvider)
                    End If
                    '-------------------------------------------------------------------------------
                    ' also the data could have been compressed, lets have a look
                    '-------------------------------------------------------------------------------
                    If compressionMode <> enumCompressionMode.none AndAlso stream IsNot Nothing Then
                        ' Any compression mode other than none and gZip is treated as LZ4.
                        If compressionMode = enumCompressionMode.gZip Then
                            stream = UnZip(stream)
                        Else
                            stream = LZ4Decompress(stream)
                        End If
                    End If
                    '-------------------------------------------------------------------------------
                    ' now we must deserialize the XML data
                    '-------------------------------------------------------------------------------
                    If stream IsNot Nothing Then
                        ' Byte() and MemoryStream targets get the processed data directly, and
                        ' every other type is read as UTF-8 text or XML.
                        If objectType Is GetType(Byte()) Then
                            Return stream.ToArray()
                        ElseIf objectType Is GetType(MemoryStream) Then
                            Return stream
                        Else
                            Return InternalDeserialize(stream, objectType)
                        End If
                    End If
                Else
                    ' headers is known to be set here, because a session was found through it.
                    headers.ErrorCode = enumReturnCode.AuthenticationFailed 'The returned hash could not be verified...
                End If
            ElseIf headers IsNot Nothing Then
                ' Either the session id is unknown or the session has already expired and been
                ' purged.
                headers.ErrorCode = enumReturnCode.SessionNotEstablished
            End If
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' The input stream is left open. The result is rewound for reading, or is Nothing when the
    ''' provider reports failure.
    ''' </summary>
    Private Shared Function InternalDecrypt(stream As MemoryStream, cp As BaseCryptoProvider) As MemoryStream
        Dim decryptedData As New MemoryStream()
        Dim success As Boolean = cp.DecryptStream(stream, decryptedData)
        If success Then
            decryptedData.Position = 0
            Return decryptedData
        End If

        Return Nothing
    End Function

    ''' <summary>
    ''' The whole input is compressed from position 0, using a 1,048,576-byte (1024 * 1024) block
    ''' size and high compression when requested. cmDataStream is read after the Using block
    ''' disposes the LZ4 stream, so the IsolateInnerStream flag has to leave it open.
    ''' </summary>
    Public Shared Function LZ4Compress(stream As MemoryStream, highCompression As Boolean) As MemoryStream
        Dim cmDataStream As New MemoryStream()

        ' Compress the data stream
        Dim streamFlags As LZ4.LZ4StreamFlags = If(highCompression, LZ4.LZ4StreamFlags.HighCompression, LZ4.LZ4StreamFlags.None) Or LZ4.LZ4StreamFlags.IsolateInnerStream

        Using resultStream As New LZ4.LZ4Stream(cmDataStream, LZ4.LZ4StreamMode.Compress, streamFlags, 1024 * 1024)

            stream.Position = 0
            stream.CopyTo(resultStream)
            resultStream.Flush()
        End Using
        cmDataStream.Position = 0

        Return cmDataStream
    End Function

    Public Shared Function LZ4Decompress(stream As MemoryStream) As MemoryStream
        Dim deStream = New MemoryStream()

        stream.Position = 0
        ' The input is rewound first. The same 1 MiB block size and isolation flag are used, so
        ' deStream stays usable after the LZ4 stream is disposed.
        Using resultStream As New LZ4.LZ4Stream(stream, LZ4.LZ4StreamMode.Decompress, LZ4.LZ4StreamFlags.IsolateInnerStream, 1024 * 1024)
            resultStream.CopyTo(deStream)
            resultStream.Flush()
        End Using
        deStream.Position = 0

        Return deStream
    End Function

    ''' <summary>
    ''' Produces a zip archive with a single entry named "data" at level 9, reading the source from
    ''' its current position, so callers rewind it first as Deflate does.
    ''' </summary>
    Public Shared Function Zip(stream As MemoryStream) As MemoryStream

        Using zippedData As New MemoryStream, outputStream As New SharpZipLib.Zip.ZipOutputStream(zippedData)


            outputStream.SetLevel(9) ' 0-9, 9 being the highest level of compression

            Dim buf As Byte() = Array.CreateInstance(GetType(Byte), _bufferLength)
            Dim bytesRead As Integer = _bufferLength
            Dim entry = New SharpZipLib.Zip.ZipEntry("data")
            entry.DateTime = DateTime.Now
            outputStream.PutNextEntry(entry)
            ' create the zipped data package to be tranmitted in the user thread ...
            While (bytesRead = _bufferLength)
                bytesRead = stream.Read(buf, 0, _bufferLength)
                If bytesRead > 0 Then outputStream.Write(buf, 0, bytesRead)
            End While
            ' Finish writes the zip central directory. Without it the archive in zippedData would
            ' be incomplete.
            outputStream.Finish()
            outputStream.Close()
            ' The bytes are copied into a new stream because zippedData is disposed when the Using
            ' block ends.
            Dim bf As New MemoryStream(zippedData.ToArray()) : bf.Position = 0
            Return bf
        End Using


    End Function

    ''' <summary>
    ''' Rewinds the stream before reading it. A String target is decoded as UTF-8. Any other type is
    ''' returned only when XmlSerializer.CanDeserialize accepts the root element, and otherwise the
    ''' result is Nothing.
    ''' </summary>
    Private Shared Function InternalDeserialize(stream As MemoryStream, objectType As Type) As Object
        Dim output As Object = Nothing
        If objectType IsNot Nothing Then
            stream.Position = 0
            If objectType Is GetType(String) Then
                output = Encoding.UTF8.GetString(stream.ToArray())
            Else
                Dim serializer As New XmlSerializer(objectType)
                Dim reader As New XmlTextReader(stream)
                If serializer.CanDeserialize(reader) Then
                    output = serializer.Deserialize(reader)
                End If
            End If
        End If
        Return output

    End Function

    ''' <summary>
    ''' Mirrors InternalDecrypt: the result is rewound on success and is Nothing when the provider
    ''' returns False.
    ''' </summary>
    Private Shared Function InternalEncrypt(stream As MemoryStream, cp As BaseCryptoProvider) As MemoryStream
        Dim encrpytedData As New MemoryStream()
        Dim result As Boolean = cp.EncryptStream(stream, encrpytedData)
        If result Then
            encrpytedData.Position = 0
            Return encrpytedData
        End If

        Return Nothing
    End Function

    Public Shared Function UnZip(stream As MemoryStream) As MemoryStream

        Dim bf As New MemoryStream
        ' Only the first entry is positioned and read, which matches the single "data" entry that
        ' Zip writes.
        Using inStream As New SharpZipLib.Zip.ZipInputStream(stream)
            Dim buf As Byte() = Array.CreateInstance(GetType(Byte), _bufferLength)
            Dim bytesRead As Integer = _bufferLength
            Dim entry = inStream.GetNextEntry
            ' Reads continue until Read returns 0, so a short read in the middle of the entry does
            ' not end the copy early.
            While bytesRead > 0
                bytesRead = inStream.Read(buf, 0, _bufferLength)
                If bytesRead > 0 Then bf.Write(buf, 0, bytesRead)
            End While
            inStream.Close()
        End Using
        ' The result is rewound so that deserializers and the LZ4 or decrypt steps can read it
        ' from the start.
        bf.Position = 0
        Return bf

    End Function

    Private Shared Function InternalSerialize([object] As Object) As MemoryStream
        Dim result As MemoryStream = Nothing
        If Not [object] Is Nothing Then
            Dim objectType As Type = [object].GetType()

            If objectType Is GetType(String) Then
                Dim cmdString As String = DirectCast([object], String)
                If cmdString <> "" Then
                    result = New MemoryStream(Encoding.UTF8.GetBytes(cmdString))
                    result.Position = 0
                End If
            Else
                Dim serializer As New XmlSerializer(objectType)
                ' A DataSet with a DOCUMENTCONTENTS table has that table passed to
                ' ChangeDocumentContentType before the XML is written.
                If TypeOf [object] Is DataSet Then
                    Dim contentsTable As DataTable = CType([object], DataSet).Tables("DOCUMENTCONTENTS")
                    If contentsTable IsNot Nothing Then _
                        PatConstants.TableDefs.DOCUMENTCONTENTSDataTable.ChangeDocumentContentType(contentsTable)
                End If
                result = New MemoryStream()
                serializer.Serialize(result, [object])
                result.Position = 0
            End If
        End If

        Return result
    End Function

    ''' <summary>
    ''' The input must not be Nothing, because Regex.Match rejects null. The regex finds the first
    ''' character outside the base64 letters, digits, '/', '+' and whitespace, which includes '='.
    ''' </summary>
    Public Shared Function CanConvertFromBase64String(base64 As String) As Boolean
        Dim bBase64 As Boolean = True
        Dim res As System.Text.RegularExpressions.Match
        res = _base64RegEx.Match(base64)
        If res IsNot Nothing AndAlso res.Success Then
            ' Such a character is allowed only within the last two positions and only as '='
            ' padding. "QUI=" matches at index 3, 3+2 >= 4 and the tail "=" trims to "", so it
            ' passes. "Q!==" matches at index 1 and 1+2 < 4, so it fails.
            bBase64 = res.Index + 2 >= base64.Length AndAlso base64.Substring(res.Index).Trim("="c) = ""
        End If
        ' After whitespace is removed the length must be a multiple of 4, so "QUJD" passes and
        ' "QUJ" fails.
        If bBase64 Then bBase64 = System.Text.RegularExpressions.Regex.Replace(base64, "\s", "").Length Mod 4 = 0
        Return bBase64
    End Function

#End Region

End Class
End Namespace
