Imports System.Runtime.Serialization
Namespace WordPress
''' <summary>
''' Base for entities that travel as BinaryFormatter streams. Each entity carries an id whose first
''' two characters encode its kind (for example "P-" or "M-"), an optional client id and a title.
''' Subclasses add their own fields through the GetObjectData override chain and a matching private
''' deserialization constructor.
''' </summary>
<Serializable()> _
Public MustInherit Class WordPressEntities
    Implements IDisposable, ISerializable
    ''' <summary>
    ''' This constructor is private, but the nested Post and MediaItem classes can still call it.
    ''' That keeps every subclass inside this class.
    ''' </summary>
    Private Sub New(ByVal telteriaId As String, ByVal clientId As String, ByVal title As String)
        _TelteRiaId = telteriaId
        _ClientId = clientId
        Me.Title = title
    End Sub
    ''' <summary>
    ''' BinaryFormatter finds this constructor by reflection. The keys it reads must match the ones
    ''' written in GetObjectData.
    ''' </summary>
    Private Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As StreamingContext)
        _TelteRiaId = info.GetString("TelteRiaId")
        _ClientId = info.GetString("ClientId")
        Title = info.GetString("Title")
    End Sub

    ''' <summary>
    ''' This field is only written in the constructors and in Deserialize, where a non-empty
    ''' override replaces the stored id.
    ''' </summary>
    Private _TelteRiaId As String
    Private _ClientId As String
    Public Title As String

    Public ReadOnly Property TelteRiaId As String
        Get
            Return _TelteRiaId
        End Get
    End Property
    Public ReadOnly Property ClientId As String
        Get
            Return _ClientId
        End Get
    End Property

    ''' <summary>
    ''' A null entity converts to Nothing rather than throwing.
    ''' </summary>
    Public Shared Widening Operator CType(value As WordPressEntities) As IO.Stream
        Return value?.Serialize()
    End Operator
    ''' <summary>
    ''' The conversion goes through Deserialize without id overrides, so a bad stream yields
    ''' Nothing.
    ''' </summary>
    Public Shared Widening Operator CType(value As IO.Stream) As WordPressEntities
        Return Deserialize(value)
    End Operator

    Public Shared Function Deserialize(serializationStream As IO.Stream) As WordPressEntities
        Return Deserialize(serializationStream, Nothing, Nothing)
    End Function
    <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.AggressiveInlining)>
    Public Shared Function Deserialize(serializationStream As IO.Stream, telteRiaId As String, clientId As String) As WordPressEntities
        ' A null stream yields Nothing.
        If serializationStream Is Nothing Then Return Nothing

        ' Rewinding lets a stream that was just written be read from its start. Non-seekable
        ' streams throw on Position, so the error is ignored and reading starts wherever the
        ' stream is.
        Try : serializationStream.Position = 0 : Catch : End Try

        ' The formatter resolves types through a KnownTypesBinder built from the entity base type
        ' and the stream, dictionary, pair and list types that the entity fields hold.
        Dim binaryFormatter As New Global.System.Runtime.Serialization.Formatters.Binary.BinaryFormatter With {
            .Binder = New Global.Lib04.Serialization.KnownTypesBinder(GetType(WordPressEntities), GetType(IO.MemoryStream), GetType(Dictionary(Of String, String)), GetType(KeyValuePair(Of String, String)),
                                                                      GetType(Dictionary(Of String, List(Of DataSet))), GetType(KeyValuePair(Of String, List(Of DataSet))), GetType(List(Of DataSet)))}

        Try
            ' TryCast yields Nothing when the stream holds some other type of object.
            Dim item = TryCast(binaryFormatter.Deserialize(serializationStream), WordPressEntities)
            If item IsNot Nothing Then
                ' The overrides apply only when they are non-empty, so passing Nothing keeps the
                ' serialized ids.
                If Not String.IsNullOrEmpty(telteRiaId) Then item._TelteRiaId = telteRiaId
                If Not String.IsNullOrEmpty(clientId) Then item._ClientId = clientId
            End If
            Return item
        Catch
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' The base holds nothing to release. MediaItem overrides this to dispose its content stream.
    ''' </summary>
    Protected Overridable Sub Dispose(disposing As Boolean)
    End Sub
    ''' <summary>
    ''' Overrides must call this method first so that the three base keys are always present for the
    ''' private deserialization constructor.
    ''' </summary>
    Protected Overridable Sub GetObjectData(info As Global.System.Runtime.Serialization.SerializationInfo, context As StreamingContext) Implements ISerializable.GetObjectData
        info.AddValue("TelteRiaId", TelteRiaId)
        info.AddValue("ClientId", ClientId)
        info.AddValue("Title", Title)
    End Sub
    ''' <summary>
    ''' The entity kind is read from the id prefix. For example, "M-1a2b" gives media. Any other
    ''' input gives post, including "C-" or "F-" post ids, ids without a hyphen at index 1, and
    ''' null.
    ''' </summary>
    Public Shared Function GetEntityTypeFromTelteRiaId(telteriaId As String) As enumEntityType
        If Not String.IsNullOrEmpty(telteriaId) Then
            If telteriaId.Length > 1 Then
                ' Length > 1 was checked above, so index 1 is safe.
                If telteriaId(1) = "-"c Then
                    Select Case telteriaId(0)
                        Case "P"c : Return enumEntityType.post
                        Case "M"c : Return enumEntityType.media
                    End Select
                End If
            End If
        End If
        Return enumEntityType.post
    End Function
    Public Function Serialize() As IO.Stream
        ' This uses the shared factory, so each call writes into a fresh MemoryStream.
        Return Serialize(Of IO.MemoryStream)(CreateMemoryStreamFactory)
    End Function
    ''' <summary>
    ''' The caller supplies the target stream through the factory. The stream is returned rewound
    ''' when it can seek, ready for Deserialize.
    ''' </summary>
    Public Function Serialize(Of TStream As IO.Stream)(streamFactory As Func(Of TStream)) As TStream
        Dim binaryFormatter As New Global.System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
        Dim s As TStream = streamFactory.Invoke
        binaryFormatter.Serialize(s, Me)
        ' Rewinding is skipped for streams that cannot seek, so such a stream is returned at its
        ' end.
        Try : s.Position = 0 : Catch : End Try
        Return s
    End Function
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
    End Sub

    ''' <summary>
    ''' The factory is shared and stateless, creating a new MemoryStream on every call.
    ''' </summary>
    Public Shared ReadOnly CreateMemoryStreamFactory As Func(Of IO.MemoryStream) = Function() New IO.MemoryStream

    ''' <summary>
    ''' Because image is 0, it is the default value of a field of this type.
    ''' </summary>
    Public Enum enumMediaType
        file = 1
        image = 0
    End Enum
    ''' <summary>
    ''' Only post and media are distinct values. Every other name is an alias of one of them, so a
    ''' Select on this enum needs only two cases.
    ''' </summary>
    Public Enum enumEntityType
        post
        media
        ' Lib02's check-in and cancel of a post's working copy name it User.
        User = post
        WPPost = post
        WPMedia = media
        MediaItem = media
        Attachment = media
    End Enum
    ''' <summary>
    ''' There are three distinct values. Every other name aliases one of them; for example, Letter
    ''' and Post both equal TelteRia and get the "P-" prefix.
    ''' </summary>
    Public Enum enumPostType
        TelteRia
        Client
        ClientForm
        Post = TelteRia
        ClientPost = Client
        ClientFormPost = ClientForm
        Letter = TelteRia
    End Enum
    ''' <summary>
    ''' The numeric values are fixed explicitly. Post stores Status as an Int32 and casts it back on
    ''' read, so renumbering would change how stored streams load.
    ''' </summary>
    Public Enum enumStatus
        Draft = 3
        Future = 2
        Pending = 4
        [Private] = 1
        Publish = 0
    End Enum
    ''' <summary>
    ''' The private constructor keeps this a holder of string constants only.
    ''' </summary>
    Public Class TelteRiaTypes
        Private Sub New()
        End Sub
        Public Const csLetterType As String = "Letter"
        Public Const csTemplateType As String = "Template"
    End Class


    ''' <summary>
    ''' A post entity: its id prefix ("P-", "C-", "F-") determines PostType, and its key and data
    ''' reference maps are serialized by the formatter.
    ''' </summary>
    <Serializable()> _
    Public Class Post
        Inherits WordPressEntities
        Private Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)

            Content = info.GetString("Content")
            TelteRiaType = info.GetString("TelteRiaType")
            ' Enums are written as Int32, so they are read back with GetInt32 and a cast.
            Status = CType(info.GetInt32("Status"), enumStatus)
            PostType = CType(info.GetInt32("PostType"), enumPostType)
            ExpirationDate = info.GetDateTime("ExpirationDate")
            ' The dictionaries are read with their exact generic types. These are among the types
            ' given to the binder in Deserialize.
            KeyReferences = CType(info.GetValue("KeyReferences", GetType(Dictionary(Of String, String))), Dictionary(Of String, String))
            DataReferences = CType(info.GetValue("DataReferences", GetType(Dictionary(Of String, List(Of DataSet)))), Dictionary(Of String, List(Of DataSet)))
        End Sub
        Public Sub New(ByVal postType As enumPostType, ByVal telteriaType As String, ByVal title As String, ByVal content As String, ByVal status As enumStatus, Optional ByVal expirationDate As Date = Nothing,
                       Optional ByVal keyReferences As Dictionary(Of String, String) = Nothing, Optional dataReferences As Dictionary(Of String, List(Of DataSet)) = Nothing)
            ' A new id is generated from the post type. For example, ClientForm gives "F-"
            ' followed by 32 hex digits.
            Me.New(GenerateTelteRiaId(postType), telteriaType, title, content, status, expirationDate, keyReferences, dataReferences)
        End Sub
        Public Sub New(ByVal telteriaId As String, ByVal telteriaType As String, ByVal title As String, ByVal content As String, ByVal status As enumStatus, Optional ByVal expirationDate As Date = Nothing,
                       Optional ByVal keyReferences As Dictionary(Of String, String) = Nothing, Optional ByVal dataReferences As Dictionary(Of String, List(Of DataSet)) = Nothing)
            ' This overload leaves the client id unset.
            Me.New(telteriaId, Nothing, telteriaType, title, content, status, expirationDate, keyReferences, dataReferences)
        End Sub
        Public Sub New(ByVal telteriaId As String, ByVal clientId As String, ByVal telteriaType As String, ByVal title As String, ByVal content As String, ByVal status As enumStatus,
                       Optional ByVal expirationDate As Date = Nothing, Optional ByVal keyReferences As Dictionary(Of String, String) = Nothing, Optional ByVal dataReferences As Dictionary(Of String, List(Of DataSet)) = Nothing)
            MyBase.New(telteriaId, clientId, title)
            Me.Content = content
            Me.TelteRiaType = telteriaType
            Me.Status = status
            ' PostType is always derived from the id, never passed in. An id such as "C-9f" gives
            ' Client, and an id without a known prefix gives TelteRia.
            Me.PostType = GetPostTypeFromTelteRiaId(telteriaId)
            ' An omitted expiration date is Nothing for Date, which is Date.MinValue.
            Me.ExpirationDate = expirationDate
            Me.KeyReferences = keyReferences
            Me.DataReferences = dataReferences
        End Sub

        Public Content As String
        Public TelteRiaType As String
        Public Status As enumStatus
        Public PostType As enumPostType
        Public ExpirationDate As Date
        Public KeyReferences As Dictionary(Of String, String)
        Public DataReferences As Dictionary(Of String, List(Of DataSet))

        ''' <summary>
        ''' The base is called first so the base keys come before the Post keys. Every key written
        ''' here is read by the private constructor above.
        ''' </summary>
        Protected Overrides Sub GetObjectData(info As Global.System.Runtime.Serialization.SerializationInfo, context As StreamingContext)
            MyBase.GetObjectData(info, context)

            info.AddValue("Content", Content)
            info.AddValue("TelteRiaType", TelteRiaType)
            info.AddValue("Status", CInt(Status))
            info.AddValue("PostType", CInt(PostType))
            info.AddValue("ExpirationDate", ExpirationDate)
            info.AddValue("KeyReferences", KeyReferences)
            info.AddValue("DataReferences", DataReferences)
        End Sub

        Public Shared Function GenerateTelteRiaId(postType As enumPostType) As String
            Dim telteRiaId As String
            ' Format "N" gives 32 hex digits with no hyphens, so the id has no hyphen after the
            ' prefix.
            telteRiaId = System.Guid.NewGuid.ToString("N")
            ' A numeric value outside the three defined ones matches no case, so the id is
            ' returned without any prefix.
            Select Case postType
                Case enumPostType.TelteRia : telteRiaId = "P-" & telteRiaId
                Case enumPostType.Client : telteRiaId = "C-" & telteRiaId
                Case enumPostType.ClientForm : telteRiaId = "F-" & telteRiaId
            End Select
            Return telteRiaId
        End Function
        ''' <summary>
        ''' This method mirrors GetEntityTypeFromTelteRiaId but distinguishes "P-", "C-" and "F-".
        ''' Anything else, including "M-" media ids, falls back to TelteRia.
        ''' </summary>
        Public Shared Function GetPostTypeFromTelteRiaId(telteriaId As String) As enumPostType
            If Not String.IsNullOrEmpty(telteriaId) Then
                If telteriaId.Length > 1 Then
                    If telteriaId(1) = "-"c Then
                        Select Case telteriaId(0)
                            Case "P"c : Return enumPostType.TelteRia
                            Case "C"c : Return enumPostType.Client
                            Case "F"c : Return enumPostType.ClientForm
                        End Select
                    End If
                End If
            End If
            Return enumPostType.TelteRia

        End Function
        Public Shared Function GetPostTypeString(postType As enumPostType) As String
            Select Case postType
                Case enumPostType.TelteRia : Return "telteria_type"
                Case enumPostType.Client : Return "client_type"
                Case enumPostType.ClientForm : Return "clientform_type"
            End Select
            ' Only undefined numeric values reach this line, because every enum name aliases one
            ' of the three cases above.
            Return Nothing
        End Function
    End Class

    ''' <summary>
    ''' A media entity whose Content stream is owned by the item and disposed with it.
    ''' </summary>
    <Serializable()> _
    Public Class MediaItem
        Inherits WordPressEntities
        Public Sub New(ByVal title As String, ByVal caption As String, ByVal description As String, ByVal fileName As String, ByVal mediaType As enumMediaType, ByVal mimeType As String, ByVal content As IO.Stream)
            ' The new id always starts with "M-", which GetEntityTypeFromTelteRiaId maps to media.
            Me.New(GenerateTelteRiaId, title, caption, description, fileName, mediaType, mimeType, content)
        End Sub
        Public Sub New(ByVal telteriaId As String, ByVal title As String, ByVal caption As String, ByVal description As String, ByVal fileName As String, ByVal mediaType As enumMediaType, ByVal mimeType As String, ByVal content As IO.Stream)
            Me.New(telteriaId, Nothing, title, caption, description, fileName, mediaType, mimeType, content)
        End Sub
        Public Sub New(ByVal telteriaId As String, ByVal clientId As String, ByVal Title As String, ByVal caption As String, ByVal description As String, ByVal fileName As String, ByVal mediaType As enumMediaType, ByVal mimeType As String, ByVal content As IO.Stream)
            MyBase.New(telteriaId, clientId, Title)
            Me.Caption = caption
            Me.Content = content
            Me.Description = description
            Me.FileName = fileName
            Me.MediaType = mediaType
            Me.MimeType = mimeType
        End Sub
        Private Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)

            Caption = info.GetString("Caption")
            ' The content is read back as whatever stream GetObjectData stored, which is a
            ' MemoryStream when the original type was not serializable.
            Content = CType(info.GetValue("Content", GetType(IO.Stream)), IO.Stream)
            Description = info.GetString("Description")
            FileName = info.GetString("FileName")
            MediaType = CType(info.GetInt32("MediaType"), enumMediaType)
            MimeType = info.GetString("MimeType")
        End Sub

        Public Caption As String
        Public Content As IO.Stream
        Public Description As String
        Public FileName As String
        Public MediaType As enumMediaType
        Public MimeType As String

        ''' <summary>
        ''' The item owns Content, so disposing the item closes the stream the caller passed in.
        ''' </summary>
        Protected Overrides Sub Dispose(disposing As Boolean)
            MyBase.Dispose(disposing)
            If Content IsNot Nothing Then Content.Dispose()
        End Sub

        Public Shared Function GenerateTelteRiaId() As String
            Dim telteRiaId As String
            telteRiaId = "M-" & System.Guid.NewGuid.ToString("N")
            Return telteRiaId
        End Function

        ''' <summary>
        ''' The base keys are written first, then the media fields. Content is written as a
        ''' serializable stream.
        ''' </summary>
        Protected Overrides Sub GetObjectData(info As Global.System.Runtime.Serialization.SerializationInfo, context As StreamingContext)
            MyBase.GetObjectData(info, context)

            info.AddValue("Caption", Caption)
            Dim storedContent As IO.Stream = Content
            ' A stream type that cannot be serialized is replaced by an in-memory copy, so the
            ' formatter never sees the original stream object.
            If Content IsNot Nothing AndAlso Not Content.GetType().IsSerializable Then
                Dim buffer As New IO.MemoryStream
                ' The caller's position is saved and restored so serializing does not move a
                ' seekable stream. For example, a stream at position 100 is copied from 0 and set
                ' back to 100.
                Dim position As Long = If(Content.CanSeek, Content.Position, 0)
                If Content.CanSeek Then Content.Position = 0
                ' A non-seekable stream is copied from its current position to the end and is left
                ' consumed.
                Content.CopyTo(buffer)
                If Content.CanSeek Then Content.Position = position
                buffer.Position = 0
                storedContent = buffer
            End If
            ' Passing the declared type IO.Stream matches the type requested by the
            ' deserialization constructor.
            info.AddValue("Content", storedContent, GetType(IO.Stream))
            info.AddValue("Description", Description)
            info.AddValue("FileName", FileName)
            info.AddValue("MediaType", CInt(MediaType))
            info.AddValue("MimeType", MimeType)
        End Sub
    End Class

End Class

''' <summary>
''' An immutable, serializable record of media metadata. All values are fixed by the constructor
''' through the read-only auto-property backing fields.
''' </summary>
<Serializable()> _
Public Class MediaItemInfo

    Public Sub New(telteriaId As String, clientId As String, title As String, link As String, sourceUrl As String, mimeType As String, caption As String, description As String, author As Integer)
        _TelteRiaId = telteriaId
        _ClientId = clientId
        _Title = title
        _Link = link
        _SourceURL = sourceUrl
        _MimeType = mimeType
        _Caption = caption
        _Description = description
        _Author = author
    End Sub

    Public ReadOnly Property TelteRiaId As String
    Public ReadOnly Property ClientId As String
    Public ReadOnly Property Title As String
    Public ReadOnly Property Link As String
    Public ReadOnly Property SourceURL As String
    Public ReadOnly Property MimeType As String
    Public ReadOnly Property Caption As String
    Public ReadOnly Property Description As String
    Public ReadOnly Property Author As Integer


End Class

End Namespace
