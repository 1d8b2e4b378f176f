Option Explicit On

Imports System.ComponentModel
Imports System.ServiceModel
Imports System.Xml.Serialization
Imports Lib02.Common.Generic
Imports Lib02.Security
Imports System.IO
Imports Lib04.Serialization
Imports System.Runtime.Serialization
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Text.RegularExpressions

Namespace Communication.IO

    ''' <summary> Writing content streams to the server.
    ''' Before writing a content stream to the server you must write the content to a memory stream. 
    ''' The information about the content and how to write the pieces it consists of to the server 
    ''' is contained within an instance of this type. 
    ''' </summary>
    <Serializable>
    Public Class ContentStream
        Implements IDisposable
        Implements ISerializable

        Private Const csNothing As String = Nothing

        Friend Const InternalPropertyNamePrefix As String = "539260e704d14e11aa6f384d9a12a464"

        Private Const _internalPropertyNameFormat As String = InternalPropertyNamePrefix & "{0}"

        Public Sub New()
        End Sub

        ''' <summary>
        ''' The info row is built before the session is set, so a new instance starts from an empty
        ''' row instead of decoding bytes. SetSessionId then looks up the settings that later
        ''' encoding uses.
        ''' </summary>
        Public Sub New(ByVal sessionId As String, ByVal cultureInfo As String)
            Me.InitContentStreamInfo()
            Me.SetSessionId(sessionId)
            Me.CultureInfo = cultureInfo
        End Sub

        Public Sub New(ByVal sessionId As String, ByVal cultureInfo As Globalization.CultureInfo)
            ' A Nothing culture falls back to the application culture. Only its Name, such as
            ' "en-US", is kept.
            Me.New(sessionId, If(cultureInfo, My.Application.Culture).Name)
        End Sub

        ''' <summary>
        ''' No session or info row is set up here. Assigning Failure writes FailureLocation into the
        ''' extended properties, which builds a fresh info table on the way. The wrapping exception
        ''' carries errorCode so ErrorCode can return it.
        ''' </summary>
        Public Sub New(ByVal errorCode As PatConstants.enumReturnCode, ByVal errorText As String)
            Me.Failure = New ContentStreamException(errorText, errorCode)
        End Sub

        ''' <summary>
        ''' Same lazy setup as the error-code constructor. ErrorCode reports ERRORCODE_UNSPECIFIED
        ''' unless failure is a ContentStreamException.
        ''' </summary>
        Public Sub New(ByVal failure As Exception)
            Me.Failure = failure
        End Sub

        ''' <summary>
        ''' Restores what GetObjectData wrote. The session is set first so the lazy getters later
        ''' decode the processed bytes with that session's settings. The four byte arrays go
        ''' straight into the fields, leaving Content, Detail, Failure and the info row to be
        ''' decoded on first access.
        ''' </summary>
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            Dim helper As New SerializationInfoHelper(info)
            Me.SetSessionId(helper.GetString("SessionId"))
            Me.CultureInfo = helper.GetString("CultureInfo")
            Me._processedDetail = CType(helper.GetValue("Detail", GetType(Byte())), Byte())
            Me._processedFailure = CType(helper.GetValue("Failure", GetType(Byte())), Byte())
            Me._processedContent = CType(helper.GetValue("Content", GetType(Byte())), Byte())
            Me._processedContentStreamInfo = CType(helper.GetValue("ContentStreamInfo", GetType(Byte())), Byte())
            ' A count of zero leaves _allVersions as Nothing, matching how GetObjectData writes a
            ' Nothing array. An empty array written on the other side therefore also comes back as
            ' Nothing.
            Dim allVersionsLength As Integer = helper.GetInt32("AllVersionsLength")
            If allVersionsLength > 0 Then
                Me._allVersions = CType(Array.CreateInstance(GetType(ContentStream), allVersionsLength), ContentStream())
                For index As Integer = 0 To allVersionsLength - 1
                    ' Each version is a nested ContentStream under the key "AllVersions[i]", the
                    ' same keys GetObjectData uses.
                    Me._allVersions(index) = CType(info.GetValue("AllVersions[" & index & "]", GetType(ContentStream)), ContentStream)
                Next
            End If
            helper = Nothing
        End Sub

        Public Shared Widening Operator CType(ByVal value As Exception) As ContentStream
            ' Lets an Exception be returned where a ContentStream is expected. Nothing stays
            ' Nothing rather than becoming an instance without a failure.
            Return If(value Is Nothing, Nothing, New ContentStream(value))
        End Operator

        ''' <summary> Creates a copy of this content stream, that shares the content and the details.
        ''' </summary>
        Public Function Copy() As ContentStream
            ' The clone shares the content stream, the detail and failure objects and the byte
            ' arrays, but gets its own copy of the info table, so later SetValue calls on one side
            ' do not reach the other. Because the stream is shared, disposing either instance
            ' closes it for both unless that instance has PreserveContent set.
            Dim clone As New ContentStream()
            clone.SetSessionId(Me._sessionId)
            clone.CultureInfo = Me.CultureInfo
            clone._content = Me._content
            clone._contentStreamInfoTable = If(Me._contentStreamInfoTable Is Nothing, Nothing, Me._contentStreamInfoTable.Copy())
            ' The row is taken from the clone's own table. Taking the source's row would let the
            ' clone's SetValue write into the source. AllVersions, PreserveContent, Priority and
            ' MillisecondsTimeout keep their defaults in the clone.
            clone._contentStreamInfo = If(Me._contentStreamInfoTable Is Nothing, Nothing, clone._contentStreamInfoTable.Rows(0))
            clone._detail = Me._detail
            clone._failure = Me._failure
            clone._processedContent = Me._processedContent
            clone._processedContentStreamInfo = Me._processedContentStreamInfo
            clone._processedDetail = Me._processedDetail
            clone._processedFailure = Me._processedFailure
            Return clone
        End Function

        ''' <summary>
        ''' Reading the Processed properties encodes any decoded state with the current session and
        ''' caches the bytes. Content is read before ContentStreamInfo because encoding the content
        ''' may set the Compressed flag in the info row. Setting that flag clears the cached info
        ''' bytes, so they are rebuilt with the flag included.
        ''' </summary>
        Public Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext) Implements ISerializable.GetObjectData
            info.AddValue("SessionId", Me._sessionId)
            info.AddValue("CultureInfo", Me.CultureInfo)
            info.AddValue("Detail", Me.ProcessedDetail)
            info.AddValue("Failure", Me.ProcessedFailure)
            info.AddValue("Content", Me.ProcessedContent)
            info.AddValue("ContentStreamInfo", Me.ProcessedContentStreamInfo)
            ' Versions are written as a count plus one entry per index. Each nested instance runs
            ' its own GetObjectData.
            Dim allVersionsLength As Integer = If(Me._allVersions Is Nothing, 0, Me._allVersions.Length)
            info.AddValue("AllVersionsLength", allVersionsLength)
            For index As Integer = 0 To allVersionsLength - 1
                info.AddValue("AllVersions[" & index & "]", Me._allVersions(index), GetType(ContentStream))
            Next
        End Sub

        ''' <summary>
        ''' With PreserveContent True the stream stays open, but the reference is still dropped, so
        ''' this instance no longer reaches it. Nothing or False closes it. A failing Flush is
        ''' ignored so Close still runs, and failures in Close or Dispose are swallowed.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            Dim preserve As Boolean? = Me.PreserveContent
            Dim stream As Stream = If(preserve.HasValue AndAlso preserve.Value, Nothing, Me._content)
            Me._content = Nothing
            If stream IsNot Nothing Then
                Try
                    Try
                        stream.Flush()
                    Catch
                        ' Do nothing.
                    End Try
                    stream.Close()
                    stream.Dispose()
                Catch
                    ' Do nothing.
                End Try
            End If
        End Sub

        ''' <summary>
        ''' ByRef, so the field passed in is cleared after disposal. Any failure while flushing or
        ''' closing is swallowed, and the reference is cleared either way.
        ''' </summary>
        Private Sub DisposeStream(Of TStream As Stream)(ByRef stream As TStream)
            If stream IsNot Nothing Then
                Try
                    stream.Flush()
                    stream.Close()
                    stream.Dispose()
                Catch
                    ' Do nothing.
                End Try
                stream = Nothing
            End If
        End Sub

        Private _allVersions As ContentStream()
        ''' <summary> For serialization purposes only!
        ''' </summary>
        Public Property AllVersions As ContentStream()
            Get
                Return Me._allVersions
            End Get
            Set(ByVal value As ContentStream())
                ' Assigning Nothing also clears the decoded detail's list, when there is a decoded
                ' detail.
                If value Is Nothing Then
                    Me._allVersions = value
                    If Me._detail Is Nothing Then
                        ' Do nothing
                    Else
                        Me._detail.AllVersions = Nothing
                    End If
                Else
                    ' Nothing entries are dropped. A decoded detail gets a parallel list built
                    ' from each version's _detail field, so an entry is Nothing for a version
                    ' whose detail is still held only as processed bytes.
                    Me._allVersions = (From version As ContentStream In value Where version IsNot Nothing Select version).ToArray
                    If Me._detail Is Nothing Then
                        ' Do nothing
                    Else
                        Me._detail.AllVersions = (From version As ContentStream In Me._allVersions Select version._detail).ToArray
                    End If
                End If
            End Set
        End Property

        ''' <summary>
        ''' _content and _processedContent are two forms of the same data. Each setter clears the
        ''' other form, and each getter rebuilds its form from the other on demand.
        ''' </summary>
        Private _content As Stream

        ''' <summary> The content. It is restored from the processed bytes on first access and rewound, if it is seekable.
        ''' </summary>
        <XmlIgnore()>
        Public Property Content As Stream
            Get
                If Me._content Is Nothing Then
                    If Me._processedContent IsNot Nothing Then
                        ' Decoding uses the session settings current at this moment and the
                        ' Compressed flag from the info row, which the encoding side set. Without
                        ' session settings the raw bytes come back unchanged.
                        Me._content = Me.DecryptAndInflate(New MemoryStream(Me._processedContent) With {.Position = 0}, Me.Compressed)
                    End If
                ElseIf Me._content.CanSeek Then
                    ' Later reads rewind a seekable stream, so each reader starts at 0. A
                    ' non-seekable stream is returned wherever the previous reader left it.
                    Me._content.Position = 0
                End If
                Return Me._content
            End Get
            Set(ByVal value As Stream)
                ' Replacing through the plain setter always disposes the previous stream.
                Me.Content(True) = value
            End Set
        End Property

        Public WriteOnly Property Content(ByVal disposeCurrentStream As Boolean) As Stream
            Set(ByVal value As Stream)
                ' GET NOT SUPPORTED!
                If Me._content Is value Then
                    ' Do nothing!
                Else
                    ' Any value that is not the stream already held, including Nothing, discards
                    ' the encoded bytes. Assigning the held stream itself does nothing, so it is
                    ' never disposed and then stored again.
                    Me._processedContent = Nothing
                    If disposeCurrentStream Then
                        DisposeStream(Me._content)
                    End If
                    Me._content = value
                End If
            End Set
        End Property

        ''' <summary> Checks if Content IsNot MemoryStream and converts to memory stream if needed. Returns the memory stream. 
        ''' </summary>
        Public Function ContentToMemoryStream() As MemoryStream
            ' Going through Content decodes pending bytes first and rewinds a seekable stream, so
            ' the copy starts at 0. A MemoryStream is returned as the very instance held in
            ' Content, not as a copy. Any other stream is copied from its current position and is
            ' left at its end.
            Dim source As Stream = Me.Content
            If source Is Nothing Then
                Return Nothing
            ElseIf TypeOf source Is MemoryStream Then
                Return CType(source, MemoryStream)
            Else
                Dim buffer As New MemoryStream()
                source.CopyTo(buffer)
                buffer.Position = 0
                Return buffer
            End If
        End Function

        ''' <summary> When reading huge content streams from the server one of the first operations must be 
        ''' reading the stream length. Depending on its length 2 different strategies are implemented:
        ''' A short stream will be read in only one piece, whereas a huge one is read in pieces.
        ''' This property is used to seek for the actual position within the content.
        ''' </summary>
        ''' <value>The default value equals 0. 
        ''' </value>
        <XmlIgnore()>
        Public Property ChunkOffset As Long
            Get
                ' Stored in the info row, so it travels inside ProcessedContentStreamInfo. An
                ' unset or unconvertible value reads as 0.
                Return Me.GetValue("CHUNKOFFSET", 0L)
            End Get
            Set(ByVal value As Long)
                Me.SetValue("CHUNKOFFSET", value)
            End Set
        End Property

        ''' <summary> When writing huge content streams parts of the file will be transferred asynchronously to the server.
        ''' In this case the server must know the chunk type: the first, an intermediate or the last one and
        ''' the chunk number so as to serialize the writing operation.
        ''' </summary>
        <XmlIgnore()>
        Public Property ChunkPosition As PatConstants.enumChunkPosition
            Get
                ' Kept as an Int32 in the row and cast back to the enum. An unset value reads as
                ' 0.
                Return CType(Me.GetValue("CHUNKPOSITION", 0), PatConstants.enumChunkPosition)
            End Get
            Set(ByVal value As PatConstants.enumChunkPosition)
                Me.SetValue("CHUNKPOSITION", CInt(value))
            End Set
        End Property

        ''' <summary>
        ''' Set only by DeflateAndEncrypt and read by the Content getter and the SessionId setter to
        ''' decide whether to unzip. Being a row value, it reaches the receiver inside the info
        ''' bytes.
        ''' </summary>
        Private Property Compressed As Boolean
            Get
                Return Me.GetValue("COMPRESSED", False)
            End Get
            Set(ByVal value As Boolean)
                Me.SetValue("COMPRESSED", value)
            End Set
        End Property

        <XmlIgnore()>
        Public Property CreatedBy As String
            Get
                Return Me.GetValue("CREATEDBY", csNothing)
            End Get
            Set(value As String)
                Me.SetValue("CREATEDBY", value)
            End Set
        End Property

        <XmlIgnore()>
        Public Property CreationDate As Date
            Get
                ' Dates are kept in UTC in the row and turned back to local time here. An unset
                ' value is Date's default (MinValue) and is returned as it is; SetFileInfosInData
                ' tests for it with "> Nothing".
                Dim v As Date = Me.GetValue(Of Date)("CREATIONDATE", Nothing)
                Try
                    Return If(v = Nothing, v, v.ToLocalTime)
                Catch ex As Exception
                    Return v
                End Try
            End Get
            Set(value As Date)
                Try
                    ' Stored in UTC so the row holds one time basis. ToUniversalTime treats a
                    ' value of Kind Unspecified as local time.
                    value = value.ToUniversalTime
                Catch
                    ' Do nothing.
                End Try
                Me.SetValue("CREATIONDATE", value)
            End Set
        End Property

        ''' <summary> Gets or sets the CultureInfo of this content stream.
        ''' </summary>
        <XmlAttribute(AttributeName:="CultureInfo")>
        Public Property CultureInfo As String

        ' Requires _sessionSetting
        Private Function DecryptAndInflate(ms As MemoryStream, isCompressed As Boolean) As MemoryStream
            ' Reverses DeflateAndEncrypt: it decrypts first, then unzips. With no session
            ' settings, or with ms Nothing, the input comes back untouched. The caller decides
            ' whether to unzip: content passes the Compressed flag, and the other byte arrays pass
            ' the session's compression mode.
            If Me._sessionSetting IsNot Nothing AndAlso
                ms IsNot Nothing Then
                With Me._sessionSetting
                    If ms IsNot Nothing AndAlso
                        .CryptoMode <> PatConstants.enumCryptoMode.noCrypt Then
                        Dim msDecrypted As New MemoryStream
                        ' DecryptStream reports success through its Boolean result. On False the
                        ' data becomes Nothing, which callers treat as no data.
                        If .CryptoProvider.DecryptStream(ms, msDecrypted) Then
                            msDecrypted.Position = 0
                            ms = msDecrypted
                        Else
                            ms = Nothing
                        End If
                    End If
                    If ms IsNot Nothing AndAlso isCompressed Then
                        ms = DataProtector.UnZip(ms)
                    End If
                End With
            End If
            Return ms
        End Function

        ' Requires _sessionSetting
        Private Function DeflateAndEncrypt(ms As MemoryStream, isContentStream As Boolean) As MemoryStream
            ' Zips first, then encrypts. For content, the zipped form is kept only when it is
            ' shorter, and Compressed records the choice. For example, 1,000 bytes that zip to
            ' 1,200 are kept as the original, rewound, with Compressed False. Detail, failure and
            ' info bytes are always zipped when compression is on, matching the session-mode test
            ' on the decoding side.
            If Me._sessionSetting IsNot Nothing AndAlso
                ms IsNot Nothing Then
                With Me._sessionSetting
                    If .CompressionMode <> PatConstants.enumCompressionMode.noCompression Then
                        Dim msZipped As MemoryStream = DataProtector.Zip(ms)
                        If Not isContentStream Then
                            ms = msZipped
                        ElseIf msZipped.Length < ms.Length Then
                            ms = msZipped
                            ' Going through SetValue, this also clears the cached info bytes, so
                            ' the flag is included the next time they are built.
                            Me.Compressed = True
                        Else
                            ' The original is rewound before it may be handed to EncryptStream.
                            ms.Position = 0
                            Me.Compressed = False
                        End If
                    End If
                    If .CryptoMode <> PatConstants.enumCryptoMode.noCrypt Then
                        Dim msEncrypted As New MemoryStream
                        ' A failed encryption yields Nothing, so the caller caches no bytes.
                        If .CryptoProvider.EncryptStream(ms, msEncrypted) Then
                            msEncrypted.Position = 0
                            ms = msEncrypted
                        Else
                            ms = Nothing
                        End If
                    End If
                End With
            End If
            Return ms
        End Function

        <XmlIgnore()>
        Public Property Detail As ResourceInfo
            Get
                ' Deserialized on first read with a binder that admits only ResourceInfo and its
                ' subtypes. Unzipping follows the session's compression mode. Unlike Failure,
                ' errors from decoding or deserializing are not caught here.
                If Me._detail Is Nothing AndAlso
                    Me._processedDetail IsNot Nothing Then
                    ' Arrived as content stream
                    ' ==> This is what the client gets from the server and
                    ' this is what the server (or the image service or the conversion service) is about to process with their logic.
                    Dim isWindowsSession As Boolean = Me._sessionSetting IsNot Nothing AndAlso Not (Me._sessionSetting.CompressionMode = PatConstants.enumCompressionMode.noCompression)
                    Dim bf As New BinaryFormatter With {.Binder = New ProcessedTypeBinder(GetType(ResourceInfo))}
                    Dim ms As MemoryStream = Me.DecryptAndInflate(New MemoryStream(Me._processedDetail) With {.Position = 0}, isWindowsSession)
                    Me._detail = DirectCast(bf.Deserialize(ms), ResourceInfo)
                End If
                Return Me._detail
            End Get
            Set(ByVal value As ResourceInfo)
                ' SET
                Me._detail = value
                ' Reset the processed property
                Me._processedDetail = Nothing
                ' Copies identifying values into the info row, so they travel with the info bytes
                ' even when the detail itself is never read. Each assignment clears the cached
                ' info bytes. Assigning Nothing leaves the row values as they were.
                If value IsNot Nothing Then
                    ' Transfer some basic information
                    Me.MimeType = value.MimeType
                    Me.Name = value.Name
                    Me.ObjectId = value.PKey
                    Me.ObjectTypeId = value.Context
                    Me.IsVersionSeriesId = value.IsVersionSeriesId
                End If
            End Set
        End Property

        ''' <summary> If an error occurs while processing a content stream, the following things happen:
        ''' 1. its content is dropped
        ''' 2. the chunk position is reset
        ''' 3. A failure object is assigned, optionally with a specified location.
        ''' </summary>
        Public Sub DropContent(ByVal failure As Exception,
                               Optional failureLocation As PatConstants.enumApplicationType? = Nothing,
                               Optional ByVal disposeCurrentStream As Boolean = True)
            ' The content is cleared before Failure is assigned. The Failure setter sets
            ' FailureLocation from ResourceProvider.ApplicationType, and only afterwards does an
            ' explicit failureLocation override it. Because the FailureLocation setter keeps only
            ' two values, any other location leaves no stored entry.
            If disposeCurrentStream Then
                DisposeStream(Me._content)
            End If
            ' The field is cleared even when the stream was left open, so this instance no longer
            ' refers to it.
            Me._content = Nothing
            Me._processedContent = Nothing
            Me.ChunkPosition = PatConstants.enumChunkPosition.noBodyPart
            Me.Failure = failure
            If failureLocation.HasValue Then
                Me.FailureLocation = failureLocation.Value
            End If
        End Sub

        Public ReadOnly Property ErrorCode As PatConstants.enumReturnCode
            Get
                ' Without a failure the result is the enum's zero value. A ContentStreamException
                ' supplies its own code, and any other exception maps to ERRORCODE_UNSPECIFIED.
                ' Reading Failure may first deserialize it.
                Return If(Me.Failure Is Nothing, Nothing,
                          If(TypeOf Me.Failure Is ContentStreamException, DirectCast(Me.Failure, ContentStreamException).ErrorCode, PatConstants.enumReturnCode.ERRORCODE_UNSPECIFIED))
            End Get
        End Property

        ''' <summary> The messages of the failure and its inner exceptions, each preceded by the type name of the exception.
        ''' </summary>
        Public ReadOnly Property ErrorText As String
            Get
                ' Example: an InvalidOperationException with message "a", LF, "b" wrapping an
                ' IOException "c" gives the lines "System.InvalidOperationException:", "  a", "
                ' b", "System.IO.IOException:", "  c", joined by CRLF. Every line break inside a
                ' message gets a two-space indent. No failure gives Nothing, not an empty string.
                Dim current As Exception = Me.Failure
                Dim lines As New List(Of String)
                Dim lineBreak As New Regex("(\r\n|\n)")
                Do While current IsNot Nothing
                    lines.Add(current.GetType().FullName & ":")
                    lines.Add("  " & lineBreak.Replace(current.Message, vbCrLf & "  "))
                    current = current.InnerException
                Loop
                Return If(lines.Count = 0, Nothing, String.Join(vbCrLf, lines))
            End Get
        End Property

        ''' <summary>
        ''' Carries a return code alongside the message, so the code survives serialization through
        ''' GetObjectData and the serialization constructor.
        ''' </summary>
        <Serializable()>
        Public Class ContentStreamException
            Inherits Exception

            Public Sub New(ByVal message As String)
                MyBase.New(message)
            End Sub

            Public Sub New(ByVal message As String, ByVal errorCode As PatConstants.enumReturnCode)
                MyBase.New(message)
                Me.ErrorCode = errorCode
            End Sub

            Public Sub New(ByVal message As String, ByVal innerException As Exception)
                MyBase.New(message, innerException)
            End Sub

            Public Sub New(ByVal message As String, ByVal errorCode As PatConstants.enumReturnCode, ByVal innerException As Exception)
                MyBase.New(message, innerException)
                Me.ErrorCode = errorCode
            End Sub

            Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
                MyBase.New(info, context)
                ' Reads the code that GetObjectData stored as an Int32. A serialized exception
                ' without that entry makes GetInt32 throw.
                Me.ErrorCode = CType(info.GetInt32("ErrorCode"), PatConstants.enumReturnCode)
            End Sub

            Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
                MyBase.GetObjectData(info, context)
                info.AddValue("ErrorCode", CInt(Me.ErrorCode))
            End Sub

            ''' <summary>
            ''' ReadOnly, so it can be assigned only in the constructors. The two constructors
            ''' without a code leave ERRORCODE_UNSPECIFIED.
            ''' </summary>
            Public ReadOnly ErrorCode As PatConstants.enumReturnCode = PatConstants.enumReturnCode.ERRORCODE_UNSPECIFIED

        End Class

        ''' <summary>
        ''' An immutable description of one rendition. It is stored flattened, as numbered key and
        ''' value entries, in the owning stream's extended properties.
        ''' </summary>
        Public Class Rendition

            Public Sub New(ByVal streamId As String, ByVal mimeType As String, ByVal length As Long, ByVal title As String,
                           Optional ByVal extendedProperties As Dictionary(Of String, Object) = Nothing)
                ' HashSet.Add returns False for a key already present, compared without case. So
                ' the four basic names never enter the extended dictionary, and of two keys
                ' differing only in case the first wins. With extendedProperties Nothing the
                ' dictionary stays Nothing and lookups return Nothing.
                Dim keyOfBasicProperties As New HashSet(Of String)(StringComparer.InvariantCultureIgnoreCase) From {
                    "length",
                    "mimetype",
                    "streamid",
                    "title"
                }
                ' Initialize basic properties
                Me.StreamId = streamId
                Me.MimeType = mimeType
                Me.Length = length
                Me.Title = title
                ' Initialize extended properties
                If extendedProperties IsNot Nothing Then
                    Me._extendedProperties = New Dictionary(Of String, Object)(StringComparer.InvariantCultureIgnoreCase)
                    For Each item As KeyValuePair(Of String, Object) In extendedProperties
                        ' Do NOT add properties, that could have been added by setting the basic properties above
                        If keyOfBasicProperties.Add(item.Key) Then
                            Me._extendedProperties.Add(item.Key, item.Value)
                        End If
                    Next
                End If
            End Sub

            Private Const _propertyNameFormat As String = ContentStream.InternalPropertyNamePrefix & "@Rendition[{0}, {1}, {2}]"

            ''' <summary> Removes all renditions from the extended properties of the passed stream
            ''' </summary>
            Public Shared Sub ClearRenditions(ByVal stream As ContentStream)
                ' Walks renditions from index 0 and, within each, properties from index 0,
                ' removing key and value entries until a key is missing. The first rendition
                ' without a key at property index 0 ends the walk, so entries after a gap stay in
                ' place.
                If stream IsNot Nothing Then
                    Dim properties As PropertyCollection = stream.ExtendedProperties
                    Dim renditionIndex As Integer = 0
                    Do
                        Dim propKeyName As String = GetPropertyName("key", renditionIndex, 0)
                        Dim propertyIndex As Integer = 0
                        Do While properties.ContainsKey(propKeyName)
                            ' Remove key
                            properties.Remove(propKeyName)
                            ' Remove value
                            Dim propValueName As String = GetPropertyName("value", renditionIndex, propertyIndex)
                            Try
                                properties.Remove(propValueName)
                            Catch
                                ' Do nothing.
                            End Try
                            propertyIndex += 1
                            propKeyName = GetPropertyName("key", renditionIndex, propertyIndex)
                        Loop
                        If propertyIndex = 0 Then
                            Exit Do
                        Else
                            renditionIndex += 1
                        End If
                    Loop
                    ' Invalidate byte array
                    If renditionIndex > 0 Then
                        ' The extended properties are changed directly, not through SetValue, so
                        ' the cached info bytes must be cleared here for the change to be encoded.
                        ' Nothing is cleared when nothing was removed.
                        stream._processedContentStreamInfo = Nothing
                    End If
                End If
            End Sub

            ''' <summary> Gets the length of a Rendition, i.e. the length of the stream, that holds the content.
            ''' </summary>
            Public ReadOnly Length As Long

            Public ReadOnly MimeType As String

            Private ReadOnly _extendedProperties As Dictionary(Of String, Object)

            Default Public ReadOnly Property ExtendedProperty(ByVal propertyName As String) As Object
                Get
                    Dim value As Object = Nothing
                    ' A Nothing name is looked up as the empty string, because Dictionary keys may
                    ' not be Nothing. The lookup ignores case.
                    If Me._extendedProperties Is Nothing OrElse
                        Not Me._extendedProperties.TryGetValue(If(propertyName, String.Empty), value) Then
                        Return Nothing
                    Else
                        Return value
                    End If
                End Get
            End Property

            Public ReadOnly Property ExtendedPropertyNames As String()
                Get
                    ' Returns an empty array, not Nothing, when the rendition has no extended
                    ' properties.
                    Return If(Me._extendedProperties Is Nothing, New String() {}, Me._extendedProperties.Keys.ToArray)
                End Get
            End Property

            Private Shared Function GetPropertyName(ByVal propertyType As String,
                                                    ByVal renditionIndex As Integer,
                                                    ByVal propertyIndex As Integer) As String
                Return String.Format(_propertyNameFormat, propertyType, renditionIndex, propertyIndex)
            End Function

            ''' <summary> Get the renditions contained in the extended properties of the passed stream
            ''' </summary>
            Public Shared Function GetRenditions(ByVal stream As ContentStream) As Rendition()
                ' Reads back what SetRenditions wrote, using the same walk as ClearRenditions.
                ' Stored key names are lowercased, so the four basic names match in any case, and
                ' any other key becomes an extended property, with the first of duplicate keys
                ' winning. A missing basic value keeps its default: Length is 0, since
                ' CLng(Nothing) is 0, and the strings are Nothing. When no rendition is stored,
                ' the result is Nothing rather than an empty array.
                If stream Is Nothing Then
                    Return Nothing
                Else
                    Dim properties As PropertyCollection = stream.ExtendedProperties
                    Dim renditions As New List(Of Rendition)
                    Dim renditionIndex As Integer = 0
                    Do
                        Dim propKeyName As String = GetPropertyName("key", renditionIndex, 0)
                        Dim propertyIndex As Integer = 0
                        ' Properties of the current rendition
                        Dim extendedProperties As New Dictionary(Of String, Object)
                        ' Essential data of the current rendition
                        Dim rendLength As Long = 0
                        Dim rendMimeType As String = Nothing
                        Dim rendTitle As String = Nothing
                        Dim rendStreamId As String = Nothing
                        ' Loop this rendition's key/value pairs
                        Do While properties.ContainsKey(propKeyName)
                            ' Get key of property i
                            Dim propKey As String = CStr(properties(propKeyName)).ToLowerInvariant
                            ' Get value of property i
                            Dim propValue As Object = Nothing
                            Try
                                propValue = properties(GetPropertyName("value", renditionIndex, propertyIndex))
                            Catch
                                ' Do nothing.
                            End Try
                            Select Case propKey
                                Case "length"
                                    rendLength = CLng(propValue)
                                Case "mimetype"
                                    rendMimeType = CStr(propValue)
                                Case "streamid"
                                    rendStreamId = CStr(propValue)
                                Case "title"
                                    rendTitle = CStr(propValue)
                                Case Else
                                    ' Set extended property
                                    If Not extendedProperties.ContainsKey(propKey) Then
                                        extendedProperties.Add(propKey, propValue)
                                    End If
                            End Select
                            propertyIndex += 1
                            propKeyName = GetPropertyName("key", renditionIndex, propertyIndex)
                        Loop
                        If propertyIndex = 0 Then
                            Exit Do
                        Else
                            renditions.Add(New Rendition(rendStreamId, rendMimeType, rendLength, rendTitle, extendedProperties))
                            renditionIndex += 1
                        End If
                    Loop
                    Return If(renditions.Count = 0, Nothing, renditions.ToArray)
                End If
            End Function

            Private Shared Function GetValidRenditions(renditions As Rendition()) As Rendition()
                ' Drops Nothing entries and turns a Nothing array into an empty one.
                Return (From item As Rendition In If(renditions, {}) Where item IsNot Nothing Select item).ToArray
            End Function

            ''' <summary> Add all renditions to the extended properties of the passed stream
            ''' </summary>
            Public Shared Sub SetRenditions(ByVal stream As ContentStream, renditions As Rendition())
                ' Replaces rather than appends. Old renditions are removed first, so the Add calls
                ' below do not meet existing keys. Basic properties take property indices 0 to 3
                ' and extended properties follow from 4. For example, one rendition with one
                ' extended property writes five key/value pairs under rendition index 0.
                If stream IsNot Nothing Then
                    Dim properties As PropertyCollection = stream.ExtendedProperties
                    ' Clear renditions
                    ClearRenditions(stream)
                    renditions = GetValidRenditions(renditions)

                    If renditions.Length > 0 Then
                        ' Loop renditions
                        Dim renditionIndex As Integer
                        For renditionIndex = 0 To renditions.Length - 1
                            Dim propertyIndex As Integer = 0
                            Dim current As Rendition = renditions(renditionIndex)
                            ' Add basic properties
                            For Each item As KeyValuePair(Of String, Object) In New Dictionary(Of String, Object) _
                                From {
                                           {"length", current.Length},
                                           {"mimetype", current.MimeType},
                                           {"streamid", current.StreamId},
                                           {"title", current.Title}
                           }
                                properties.Add(GetPropertyName("key", renditionIndex, propertyIndex), item.Key)
                                properties.Add(GetPropertyName("value", renditionIndex, propertyIndex), item.Value)
                                propertyIndex += 1
                            Next
                            ' Add extended properties
                            If current._extendedProperties IsNot Nothing Then
                                For Each item As KeyValuePair(Of String, Object) In current._extendedProperties
                                    properties.Add(GetPropertyName("key", renditionIndex, propertyIndex), item.Key)
                                    properties.Add(GetPropertyName("value", renditionIndex, propertyIndex), item.Value)
                                    propertyIndex += 1
                                Next
                            End If
                        Next
                        ' Invalidate byte array
                        stream._processedContentStreamInfo = Nothing
                    End If
                End If
            End Sub

            Public ReadOnly StreamId As String

            Public ReadOnly Title As String

        End Class

        <XmlIgnore()>
        Public Property Renditions As Rendition()
            Get
                ' Each read builds new Rendition objects from the extended properties. Changing
                ' the returned array stores nothing until the array is assigned back.
                Return Rendition.GetRenditions(Me)
            End Get
            Set(value As Rendition())
                Rendition.SetRenditions(Me, value)
            End Set
        End Property

        ''' <summary> Restricts the types read from a peer's Detail, Failure and ContentStreamInfo bytes to those
        ''' that ProcessedDetail, ProcessedFailure and ProcessedContentStreamInfo write: the root type (ResourceInfo,
        ''' Exception or DataTable) with its subtypes, for a DataTable the System.Data types but DataSets,
        ''' and the mscorlib helper types that a DataTable or an Exception writes.
        ''' </summary>
        Private NotInheritable Class ProcessedTypeBinder
            Inherits SerializationBinder

            ''' <summary>
            ''' Types an Exception or DataTable graph may contain besides the root type. Some are
            ''' looked up by name because they are not public. They are not accepted when the root
            ''' is ResourceInfo.
            ''' </summary>
            Private Shared ReadOnly HelperTypes() As Type = {GetType(Version), GetType(Global.System.Collections.ArrayList), GetType(Global.System.Collections.Hashtable), GetType(Global.System.Collections.BitArray), GetType(Guid), GetType(DateTimeOffset), Type.GetType("System.UnitySerializationHolder"), Type.GetType("System.Collections.ListDictionaryInternal"), Type.GetType("System.Collections.ListDictionaryInternal+DictionaryNode")}

            Private ReadOnly _rootType As Type

            Public Sub New(ByVal rootType As Type)
                Me._rootType = rootType
            End Sub

            Public Overrides Function BindToType(ByVal assemblyName As String, ByVal typeName As String) As Type
                ' Resolves the name without throwing. An unresolved name, or any type outside the
                ' accepted set, makes the whole Deserialize call fail with a
                ' SerializationException. A DataTable root also accepts any System.Data type that
                ' is not a DataSet and does not derive from one.
                Dim t As Type = Type.GetType(typeName & ", " & assemblyName, False)
                If t IsNot Nothing AndAlso
                    (Me._rootType.IsAssignableFrom(t) OrElse
                     (Me._rootType IsNot GetType(ResourceInfo) AndAlso Array.IndexOf(HelperTypes, t) >= 0) OrElse
                     (Me._rootType Is GetType(DataTable) AndAlso t.Assembly Is GetType(DataTable).Assembly AndAlso Not GetType(DataSet).IsAssignableFrom(t))) Then
                    Return t
                End If
                Throw New SerializationException("Unexpected type in content stream: " & typeName)
            End Function
        End Class

        ''' <summary>
        ''' _contentStreamInfo is always row 0 of _contentStreamInfoTable. Every place that sets or
        ''' clears one also sets or clears the other.
        ''' </summary>
        Private _contentStreamInfo As DataRow
        Private _contentStreamInfoTable As DataTable
        Private _detail As ResourceInfo
        Private _failure As Exception
        Private _sessionId As String
        ''' <summary>
        ''' Looked up from the session id. When it is Nothing, encoding and decoding pass bytes
        ''' through unchanged.
        ''' </summary>
        Private _sessionSetting As SessionSetting

        ''' <summary> This failure is a representation of an error, that occured earlier. It is addressed to the user and should ALWAYS have a non empty ErrorText.
        ''' </summary>
        <XmlIgnore()>
        Public Property Failure As Exception
            Get
                ' Deserialized on first read with a binder that admits Exception, its subtypes and
                ' the helper types. Any failure while decoding or deserializing becomes the
                ' Failure itself, so reading this property does not throw from deserialization.
                If Me._failure Is Nothing AndAlso
                    Me._processedFailure IsNot Nothing Then
                    Try
                        Dim bf As New BinaryFormatter With {.Binder = New ProcessedTypeBinder(GetType(Exception))}
                        Dim ms As MemoryStream = Me.DecryptAndInflate(New MemoryStream(Me._processedFailure) With {.Position = 0},
                                                                      Me._sessionSetting IsNot Nothing AndAlso Not (Me._sessionSetting.CompressionMode = PatConstants.enumCompressionMode.noCompression))
                        Me._failure = DirectCast(bf.Deserialize(ms), Exception)
                    Catch ex As Exception
                        Me._failure = ex
                    End Try
                End If
                Return Me._failure
            End Get
            Private Set(ByVal value As Exception)
                ' SET
                Me._failure = value
                ' Reset the processed property
                Me._processedFailure = Nothing
                ' Transfer some basic information
                Me.FailureLocation = If(value Is Nothing, PatConstants.enumApplicationType.undefined, ResourceProvider.ApplicationType)
            End Set
        End Property

        ''' <summary> The location, where the failure occurred. It is stored in the extended properties; 
        ''' only noclientImplantation and noServerImplementation are kept, any other value removes the entry.
        ''' </summary>
        <XmlIgnore()>
        Public Property FailureLocation As PatConstants.enumApplicationType
            Get
                ' Without a failure in either form the location is undefined, whatever is stored.
                ' Otherwise a missing entry reads as 0 cast to the enum.
                If Me._failure Is Nothing AndAlso Me._processedFailure Is Nothing Then
                    Return PatConstants.enumApplicationType.undefined
                Else
                    Dim properties As PropertyCollection = Me.ExtendedProperties
                    Dim propName As String = String.Format(_internalPropertyNameFormat, NameOf(FailureLocation))
                    Return CType(If(properties.ContainsKey(propName), CInt(properties(propName)), 0), PatConstants.enumApplicationType)
                End If
            End Get
            Private Set(ByVal value As PatConstants.enumApplicationType)
                ' SET
                Dim properties As PropertyCollection = Me.ExtendedProperties
                Dim propName As String = String.Format(_internalPropertyNameFormat, NameOf(FailureLocation))
                ' Only these two locations are stored; any other value removes the entry. The
                ' entry is written to the extended properties directly, so, unlike SetValue, this
                ' does not clear the cached info bytes.
                If value = PatConstants.enumApplicationType.noclientImplantation OrElse value = PatConstants.enumApplicationType.noServerImplementation Then
                    If properties.ContainsKey(propName) Then
                        properties(propName) = CInt(value)
                    Else
                        properties.Add(propName, CInt(value))
                    End If
                Else
                    properties.Remove(propName)
                End If
            End Set
        End Property

        ''' <summary> Writes the content stream info table to a memory stream.
        ''' </summary>
        Private Function GetContentStreamInfo() As MemoryStream
            ' The info table is serialized only when there is a failure, or when ObjectId is set
            ' and ObjectTypeId is non-empty. Otherwise ProcessedContentStreamInfo stays Nothing.
            ' ObjectId is tested only for Nothing, so an empty id still counts as set.
            If Me._failure Is Nothing AndAlso
                (Me.ObjectId Is Nothing OrElse
                 String.IsNullOrEmpty(Me.ObjectTypeId)) Then
                Return Nothing
            Else
                ' No binder is needed for writing. The caller encodes the result through
                ' DeflateAndEncrypt.
                Dim bf As New BinaryFormatter
                Dim ms As New MemoryStream
                bf.Serialize(ms, Me._contentStreamInfoTable)
                ms.Position = 0
                Return ms
            End If
        End Function

        ''' <summary>
        ''' Builds or decodes the row on first use. A missing column or DBNull gives
        ''' insteadOfDBNull. A value of another type is converted with CTypeDynamic: a stored "12"
        ''' read as Long gives 12, while "abc" falls back to insteadOfDBNull.
        ''' </summary>
        Private Function GetValue(Of TResult)(columnName As String, insteadOfDBNull As TResult) As TResult
            If Me._contentStreamInfo Is Nothing Then
                Me.SetContentStreamInfo()
            End If
            Dim result As TResult
            Dim column As DataColumn = Me._contentStreamInfoTable.Columns(columnName)
            If column Is Nothing OrElse Me._contentStreamInfo.IsNull(column) Then
                result = insteadOfDBNull
            Else
                Dim value As Object = Me._contentStreamInfo(column)
                If value Is Nothing OrElse TypeOf value Is TResult Then
                    result = CType(value, TResult)
                Else
                    Try
                        result = CTypeDynamic(Of TResult)(value)
                    Catch ex As Exception
                        result = insteadOfDBNull
                    End Try
                End If
            End If
            Return result
        End Function

        Private Sub InitContentStreamInfo()
            Dim tmpTable As New PatConstants.TableDefs.CONTENTSTREAMINFODataTable
            ' Builds a one-row table from the typed table definition. The last argument gives the
            ' row a fresh Guid in "N" format, 32 hex digits without hyphens. AcceptChanges marks
            ' the row as unchanged.
            Dim cols As PatConstants.TableDefs.CONTENTSTREAMINFORow = tmpTable.AddCONTENTSTREAMINFORow(0, 0, False, Nothing, Nothing, True, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, 0, Guid.NewGuid.ToString("N"))
            cols.AcceptChanges()
            ' Little performance improvement to avoid data types marshalling
            Me._contentStreamInfoTable = tmpTable.Copy()
            Me._contentStreamInfo = Me._contentStreamInfoTable.Rows(0)
            tmpTable = Nothing
            ' Clearing the cached bytes makes the next ProcessedContentStreamInfo read serialize
            ' this new row.
            Me._processedContentStreamInfo = Nothing
        End Sub

        ''' <summary> This is true, whenever the property object_id of the content stream contains the root id instead of the version id.
        ''' </summary>
        <XmlIgnore()>
        Public Property IsVersionSeriesId As Boolean
            Get
                Return Me.GetValue("ISVERSIONSERIESID", False)
            End Get
            Set(value As Boolean)
                Me.SetValue("ISVERSIONSERIESID", value)
            End Set
        End Property

        <XmlIgnore()>
        Public Property LastModificationDate As Date
            Get
                Dim v As Date = Me.GetValue(Of Date)("LASTMODIFICATIONDATE", Nothing)
                Try
                    Return If(v = Nothing, v, v.ToLocalTime)
                Catch ex As Exception
                    Return v
                End Try
            End Get
            Set(value As Date)
                Try
                    value = value.ToUniversalTime
                Catch
                    ' Do nothing.
                End Try
                Me.SetValue("LASTMODIFICATIONDATE", value)
            End Set
        End Property

        <XmlIgnore()>
        Public Property LastModifiedBy As String
            Get
                Return Me.GetValue("LASTMODIFIEDBY", csNothing)
            End Get
            Set(value As String)
                Me.SetValue("LASTMODIFIEDBY", value)
            End Set
        End Property

        ''' <summary> Local content streams info property, used to inform the business layer on how long the client is willing to wait for a resource to return.
        ''' </summary>
        <XmlIgnore()>
        Public Property MillisecondsTimeout As Integer = -1

        ''' <summary> MIME type of the content stream object.
        ''' </summary>
        <XmlIgnore()>
        Public Property MimeType As String
            Get
                Return Me.GetValue("MIMETYPE", csNothing)
            End Get
            Set(value As String)
                Me.SetValue("MIMETYPE", value)
            End Set
        End Property

        ''' <summary> Readable name of the claimed object.
        ''' </summary>
        <XmlIgnore()>
        Public Property Name As String
            Get
                Return Me.GetValue("NAME", csNothing)
            End Get
            Set(value As String)
                Me.SetValue("NAME", value)
            End Set
        End Property

        ''' <summary>
        ''' Encoded forms of Content, the info table, Detail and Failure as they are sent. Nothing
        ''' means the bytes are rebuilt from the decoded form on the next read of the matching
        ''' Processed property, or that there is nothing to encode.
        ''' </summary>
        Private _processedContent As Byte()
        Private _processedContentStreamInfo As Byte()
        Private _processedDetail As Byte()
        Private _processedFailure As Byte()

        ''' <summary> If True, disposing this instance leaves the current content stream open.
        ''' </summary>
        <XmlIgnore()>
        Public Property PreserveContent As Boolean?

        ''' <summary> The priority of the request, that transfers this content stream.
        ''' </summary>
        <XmlIgnore()>
        Public Property Priority As enumRequestPriority = enumRequestPriority.normal

        ''' <summary> The <see cref="Content"/> as it is transferred: compressed and encrypted according to the session settings.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        <MessageBodyMember(Name:="Content", Order:=0)>
        <XmlElement(ElementName:="Content")>
        Public Property ProcessedContent As Byte()
            Get
                ' Encoded on first read and cached; any change through the Content setter clears
                ' the cache. A result of Nothing, such as after a failed encryption, is not
                ' cached, so the next read tries again.
                If Me._processedContent Is Nothing Then
                    Dim ms As MemoryStream = Me.DeflateAndEncrypt(Me.ContentToMemoryStream, True)
                    Me._processedContent = If(ms Is Nothing, Nothing, ms.ToArray)
                End If
                Return Me._processedContent
            End Get
            Set(ByVal value As Byte())
                ' SET
                Me._content = Nothing
                ' The decoded stream is dropped without being disposed. It is decoded from these
                ' bytes, under the session's settings, on the next Content read.
                Me._processedContent = value
            End Set
        End Property

        <EditorBrowsable(EditorBrowsableState.Never)>
        <MessageBodyMember(Name:="ContentStreamInfo", Order:=1)>
        <XmlElement(ElementName:="ContentStreamInfo")>
        Public Property ProcessedContentStreamInfo As Byte()
            Get
                If Me._processedContentStreamInfo Is Nothing Then
                    ' Encoded with isContentStream False, so it is always zipped when the session
                    ' compresses. SetContentStreamInfo expects exactly that when decoding.
                    Dim ms As MemoryStream = Me.DeflateAndEncrypt(Me.GetContentStreamInfo, False)
                    Me._processedContentStreamInfo = If(ms Is Nothing, Nothing, ms.ToArray)
                End If
                Return Me._processedContentStreamInfo
            End Get
            Set(ByVal value As Byte())
                ' SET
                Me._contentStreamInfo = Nothing
                ' Clearing row and table makes the next row access decode these bytes through
                ' SetContentStreamInfo.
                Me._contentStreamInfoTable = Nothing
                Me._processedContentStreamInfo = value
            End Set
        End Property

        <EditorBrowsable(EditorBrowsableState.Never)>
        <XmlElement(ElementName:="Detail"), MessageBodyMember(Name:="Detail", Order:=2)>
        Public Property ProcessedDetail As Byte()
            Get
                ' With no detail the result is Nothing and nothing is cached. A detail that cannot
                ' be serialized or encrypted also yields Nothing.
                If Me._processedDetail Is Nothing Then
                    Dim ms As MemoryStream
                    If Me._detail Is Nothing Then
                        Return Nothing
                    Else
                        Dim bf As New BinaryFormatter
                        ms = New MemoryStream
                        Try
                            bf.Serialize(ms, Me._detail)
                            ms.Position = 0
                            ms = Me.DeflateAndEncrypt(ms, False)
                        Catch ex As Exception
                            ms = Nothing
                        End Try
                    End If
                    Me._processedDetail = If(ms Is Nothing, Nothing, ms.ToArray)
                End If
                Return Me._processedDetail
            End Get
            Set(ByVal value As Byte())
                ' SET
                Me._processedDetail = value
                ' Dropping the decoded detail makes the next Detail read deserialize these bytes.
                Me._detail = Nothing
            End Set
        End Property

        <EditorBrowsable(EditorBrowsableState.Never)>
        <XmlElement(ElementName:="Failure"), MessageBodyMember(Name:="Failure", Order:=2)>
        Public Property ProcessedFailure As Byte()
            Get
                ' When the failure's object graph cannot be serialized, a plain Exception holding
                ' ErrorText is sent instead. The receiver still gets the type names and messages
                ' as text.
                If Me._processedFailure Is Nothing Then
                    Dim ms As MemoryStream
                    If Me._failure Is Nothing Then
                        Return Nothing
                    Else
                        Dim bf As New BinaryFormatter
                        ms = New MemoryStream
                        Try
                            bf.Serialize(ms, Me._failure)
                            ms.Position = 0
                            ms = Me.DeflateAndEncrypt(ms, False)
                        Catch ex As Exception
                            ms = New MemoryStream
                            bf.Serialize(ms, New Exception(Me.ErrorText))
                            ms.Position = 0
                            ms = Me.DeflateAndEncrypt(ms, False)
                        End Try
                    End If
                    Me._processedFailure = If(ms Is Nothing, Nothing, ms.ToArray)
                End If
                Return Me._processedFailure
            End Get
            Set(ByVal value As Byte())
                ' SET
                Me._processedFailure = value
                ' The location stored in the extended properties stays as it is. Since the bytes
                ' are now non-empty, the FailureLocation getter reads that stored entry.
                Me._failure = Nothing
            End Set
        End Property

        <XmlIgnore()>
        Public Property ObjectId As String
            Get
                ' Together with ObjectTypeId, decides in GetContentStreamInfo whether the info
                ' table is sent when there is no failure.
                Return Me.GetValue("OBJECTID", csNothing)
            End Get
            Set(value As String)
                Me.SetValue("OBJECTID", value)
            End Set
        End Property

        <XmlIgnore()>
        Public Property ObjectTypeId As String
            Get
                Return Me.GetValue("OBJECTTYPEID", csNothing)
            End Get
            Set(value As String)
                Me.SetValue("OBJECTTYPEID", value)
            End Set
        End Property

        ''' <summary>
        ''' Rows change only when a detail exists and its Context is one of the two names below.
        ''' Deleted rows are skipped in both cases.
        ''' </summary>
        Public Sub SetFileInfosInData(ByVal data As Data.DataSet, ByVal user As String)
            ' Get the detail
            Dim newDetail As ResourceInfo = Me.Detail
            If data IsNot Nothing AndAlso newDetail IsNot Nothing Then
                Select Case newDetail.Context
                    Case "P6.DOVE"
                        Dim table As DataTable = data.Tables("DOVE")
                        If table IsNot Nothing Then
                            ' For the DOVE table, the import date is LastModificationDate, or the
                            ' current time when that is unset.
                            Dim importDate As Date = If(Me.LastModificationDate = Nothing, Date.Now, Me.LastModificationDate)
                            Dim row As Data.DataRow
                            For Each row In table.Rows
                                If row.RowState <> DataRowState.Deleted Then
                                    ' A creation date fills TXTDATUMZU only when that column is
                                    ' DBNull or MinValue; an existing value is kept.
                                    If Me.CreationDate > Nothing AndAlso
                                        (IsDBNull(row("TXTDATUMZU")) OrElse row("TXTDATUMZU") = Date.MinValue) Then
                                        row("TXTDATUMZU") = Me.CreationDate
                                    End If
                                    If Me.LastModificationDate > Nothing Then
                                        row("TXTDATUMÄN") = importDate
                                    End If
                                    ' EDITDATZU and EDITUSRZU are filled only when empty, so a
                                    ' value already present is kept.
                                    If DataFacade.ColValue(row, "EDITDATZU", Date.MinValue, DataRowVersion.Current) = Date.MinValue Then
                                        row("EDITDATZU") = Now
                                    End If
                                    If String.IsNullOrEmpty(CStr(DataFacade.ColValue(row, "EDITUSRZU", Nothing, DataRowVersion.Current))) Then
                                        row("EDITUSRZU") = If(String.IsNullOrEmpty(user), Nothing, user.ToUpper)
                                    End If
                                    ' Shifts the change history by one. Before: N1=a, N2=b, N3=c.
                                    ' After: N1=importDate, N2=a, N3=b, and c is dropped. The user
                                    ' columns shift the same way, with the user uppercased, or
                                    ' Nothing when empty.
                                    row("EDITDATÄN3") = row("EDITDATÄN2")
                                    row("EDITDATÄN2") = row("EDITDATÄN1")
                                    row("EDITDATÄN1") = importDate
                                    row("EDITUSRÄN3") = row("EDITUSRÄN2")
                                    row("EDITUSRÄN2") = row("EDITUSRÄN1")
                                    row("EDITUSRÄN1") = If(String.IsNullOrEmpty(user), Nothing, user.ToUpper)
                                End If
                            Next
                        End If
                    Case "PO.XDOC"
                        Dim table As DataTable = data.Tables("XDOC")
                        If table IsNot Nothing Then
                            ' Get first non nullable Date
                            Dim importDate As Date
                            ' Takes the first of these dates later than Date's default. Date.Now
                            ' always qualifies, so with no modification date but a creation date,
                            ' DOCDATE gets the creation date.
                            For Each importDate In New Date() {Me.LastModificationDate, Me.CreationDate, Date.Now}
                                If importDate > Nothing Then
                                    Exit For
                                End If
                            Next
                            Dim row As Data.DataRow
                            For Each row In table.Rows
                                If row.RowState <> DataRowState.Deleted Then
                                    row("DOCDATE") = importDate
                                End If
                            Next
                        End If
                End Select
            End If
        End Sub

        ''' <summary>
        ''' Runs the row updates first. When asked, it then passes the detail's context, object id
        ''' and name, with an empty reference array, to ResourceInfo.UpdatePropertiesInData.
        ''' </summary>
        Public Sub SetFileInfosInData(ByVal data As Data.DataSet, ByVal user As String, updatePropertiesInData As Boolean)
            Dim newDetail As ResourceInfo = Me.Detail
            If data IsNot Nothing AndAlso newDetail IsNot Nothing Then
                SetFileInfosInData(data, user)
                If updatePropertiesInData Then
                    ' If data contains the sql part of the repository information, that belongs to this content stream, update its properties
                    ResourceInfo.UpdatePropertiesInData(newDetail.Context, data, newDetail.ObjectId, newDetail.Name, New Lib04.Common.DataReference() {})
                End If
            End If
        End Sub

        ''' <summary>
        ''' The identifier of the client's session. Setting it initializes the session settings, that are used for compression and encryption.
        ''' </summary>
        <XmlAttribute(AttributeName:="SessionId")>
        Public Property SessionId As String
            Get
                Return Me._sessionId
            End Get
            Set(value As String)
                ' SET
                If value <> Me._sessionId Then
                    ' Because the value of sessionId was set by client serialization, we must initialize the data stream info.
                    If Me._contentStreamInfo Is Nothing Then
                        ' Both forms are decoded with the old session's settings before
                        ' SetSessionId switches them. The cached bytes are then cleared, so the
                        ' next Processed read re-encodes under the new session. VB string
                        ' comparison treats Nothing and "" as equal, so a change between those two
                        ' does nothing.
                        Me.SetContentStreamInfo()
                    End If
                    ' Because the value of sessionId was set by client serialization, we must initialize the content from the bytes of the content stream info.
                    If Me._content Is Nothing AndAlso Me._processedContent IsNot Nothing Then
                        Me._content = Me.DecryptAndInflate(New MemoryStream(Me._processedContent) With {.Position = 0}, Me.Compressed)
                    End If
                    ' Set the internally stored array of the ContentStreamInfo-Property and the Content-Property to nothing.
                    Me._processedContent = Nothing
                    Me._processedContentStreamInfo = Nothing
                    ' Initialize the session state and the CryptoProvider
                    Me.SetSessionId(value)
                End If
            End Set
        End Property

        ''' <summary>
        ''' Decodes the info bytes using the session's compression mode, not the Compressed flag,
        ''' since that flag lives inside these very bytes.
        ''' </summary>
        Private Sub SetContentStreamInfo()
            Dim isWindowsSession As Boolean = Me._sessionSetting IsNot Nothing AndAlso Not (Me._sessionSetting.CompressionMode = PatConstants.enumCompressionMode.noCompression)
            Dim ms As MemoryStream
            If Me._processedContentStreamInfo Is Nothing Then
                ms = Nothing
            Else
                ms = New MemoryStream(Me._processedContentStreamInfo)
                ms.Position = 0
            End If
            ' With no bytes, ms is Nothing, DecryptAndInflate returns Nothing, and a fresh row is
            ' built.
            ms = Me.DecryptAndInflate(ms, isWindowsSession)
            If ms Is Nothing Then
                Me.InitContentStreamInfo()
            Else
                Try
                    ' The binder limits the graph to DataTable and System.Data types. A failed
                    ' deserialization, a result that is not a DataTable, or a table without rows
                    ' all fall back to a fresh row, which also discards the cached bytes.
                    Dim bf As New BinaryFormatter With {.Binder = New ProcessedTypeBinder(GetType(DataTable))}
                    Me._contentStreamInfoTable = TryCast(bf.Deserialize(ms), Data.DataTable)
                    Me._contentStreamInfo = Me._contentStreamInfoTable.Rows(0)
                Catch
                    Me.InitContentStreamInfo()
                End Try
            End If
        End Sub

        ''' <summary>
        ''' Only records the id and looks up its settings. Unlike the SessionId setter it re-encodes
        ''' nothing, and it is called from the constructors and Copy before any state has been
        ''' decoded.
        ''' </summary>
        Private Sub SetSessionId(ByVal sessionId As String)
            Me._sessionId = sessionId
            Me._sessionSetting = SessionManager.SessionSetting(sessionId)
        End Sub

        <XmlIgnore()>
        Public Property StreamLength As Long
            Get
                Return Me.GetValue("STREAMLENGTH", 0L)
            End Get
            Set(ByVal value As Long)
                Me.SetValue("STREAMLENGTH", value)
            End Set
        End Property

        <XmlIgnore()>
        Public Property TransferTicket As String
            Get
                Return Me.GetValue("TRANSFERTICKET", csNothing)
            End Get
            Set(ByVal value As String)
                Me.SetValue("TRANSFERTICKET", value)
            End Set
        End Property

        ''' <summary>
        ''' Builds the row if needed and clears the cached info bytes before writing. The column
        ''' must exist in the row; otherwise the DataRow indexer throws ArgumentException.
        ''' </summary>
        Private Sub SetValue(Of TValue)(ByVal columnName As String, value As TValue)
            If Me._contentStreamInfo Is Nothing Then
                Me.SetContentStreamInfo()
            End If
            Me._processedContentStreamInfo = Nothing
            Me._contentStreamInfo(columnName) = value
        End Sub

#Region "Implementation of server property ExtendedProperties"

        <XmlIgnore()>
        Private ReadOnly Property ExtendedProperties As PropertyCollection
            Get
                ' Extended properties live on the info table. They are replaced when
                ' ProcessedContentStreamInfo is assigned, and decoded together with the row.
                If Me._contentStreamInfo Is Nothing Then
                    Me.SetContentStreamInfo()
                End If
                Return Me._contentStreamInfoTable.ExtendedProperties
            End Get
        End Property

        Public Property ExtendedProperty(ByVal propertyName As String) As Object
            Get
                Dim properties As PropertyCollection = Me.ExtendedProperties
                ' Keys are lowercased, so "Title" and "title" address one entry. Entries written
                ' under the internal prefix with capitals, like the FailureLocation and rendition
                ' keys, can therefore never be reached here.
                Dim key As String = If(propertyName, String.Empty).ToLowerInvariant
                If properties.ContainsKey(key) Then
                    Dim value As Object = properties(key)
                    ' The setter stores dates in UTC; they are returned here as local time.
                    If TypeOf value Is Date Then
                        Try
                            Return CType(value, Date).ToLocalTime
                        Catch
                            ' Do nothing
                        End Try
                    End If
                    Return value
                Else
                    Return Nothing
                End If
            End Get
            Set(ByVal value As Object)
                Dim properties As PropertyCollection = Me.ExtendedProperties
                Dim key As String = If(propertyName, String.Empty).ToLowerInvariant
                If TypeOf value Is Date Then
                    Try
                        value = CType(value, Date).ToUniversalTime
                    Catch
                        ' Do nothing
                    End Try
                End If
                ' Unlike the rendition helpers and FailureLocation, this clears the cached info
                ' bytes on every write.
                Me._processedContentStreamInfo = Nothing
                If properties.ContainsKey(key) Then
                    properties(key) = value
                Else
                    properties.Add(key, value)
                End If
            End Set
        End Property

        ''' <summary> An array of the names of the current extended properties.
        ''' </summary>
        ''' <remarks>The names can be used to iterate over every extended property 
        ''' in a loop. The property <see cref="ExtendedProperty"/>
        ''' is set or retrieved using a key, that could be one of the items of the ExtendedPropertyNames-array.
        ''' </remarks>
        <XmlIgnore()>
        Public ReadOnly Property ExtendedPropertyNames As String()
            Get
                Dim properties As PropertyCollection = Me.ExtendedProperties
                ' Non-string keys show up as empty strings. Keys starting with the internal
                ' prefix, such as the rendition and FailureLocation entries, are hidden.
                Return (From rawKey As Object In properties.Keys.Cast(Of Object)
                        Let key As String = If(TryCast(rawKey, String), String.Empty)
                        Where Not key.StartsWith(InternalPropertyNamePrefix)
                        Select key).ToArray
            End Get
        End Property

#End Region

    End Class

End Namespace
