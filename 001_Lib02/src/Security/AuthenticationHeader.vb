Imports PatConstants

Namespace Security

#Region "Session informations, store by the server in a session table"
    '''<summary>
    ''' Represents additional session information which will be stored by the server
    ''' </summary>
    Public Class SessionSetting
        Implements IDisposable

        ''' <summary>
        ''' Builds a session entry from explicit values. Unlimited stays False, the expiration time
        ''' keeps its default, and there is no password hash until SetPasswordHash is called.
        ''' </summary>
        Friend Sub New(ByVal sessionId As String,
                       ByVal signatureIdentifier As String,
                       ByVal firm As String,
                       ByVal user As String,
                       ByVal profile As String,
                       ByVal compressionMode As enumCompressionMode,
                       ByVal cryptoMode As enumCryptoMode,
                       ByVal dataRepresentationMode As enumDataRepresentationMode,
                       ByVal serializedTimeZoneInfo As String,
                       ByVal userHostAddress As String,
                       ByVal usage As enumSessionSettingUsage)

            ' These assignments go through property setters. NoCompression is stored as ByZIP, any
            ' crypto mode other than newCrypto becomes oldCrypto and creates its provider, and the
            ' time zone string is parsed.
            Me.CompressionMode = compressionMode
            Me.CryptoMode = cryptoMode
            Me.DataRepresentationMode = dataRepresentationMode
            Me.Firm = firm
            Me.Profile = profile
            Me.SerializedTimeZoneInfo = serializedTimeZoneInfo
            ' SessionId, User, Firm, Profile, UserHostAddress and Usage are ReadOnly fields that
            ' only a constructor can set, which is why Copy needs the private constructor below.
            Me.SessionId = sessionId
            Me.SignatureIdentifier = signatureIdentifier
            Me.User = user
            Me.UserHostAddress = userHostAddress
            Me.Usage = usage

        End Sub

        ''' <summary>
        ''' Each value comes from properties when its key is present and from the template
        ''' otherwise; {"Firm": "B"} yields a copy that differs only in Firm. ExpirationTime and
        ''' IsExpired are not carried over. The CryptoMode setter builds the copy's provider instead
        ''' of taking the template's, and the password hash array is shared by reference.
        ''' </summary>
        Private Sub New(ByVal template As SessionSetting, ByVal properties As Dictionary(Of String, Object))
            Me.CompressionMode = NVL(properties, "CompressionMode", template.CompressionMode)
            Me.CryptoMode = NVL(properties, "CryptoMode", template.CryptoMode)
            Me.DataRepresentationMode = NVL(properties, "DataRepresentationMode", template.DataRepresentationMode)
            Me.Firm = NVL(properties, "Firm", template.Firm)
            Me.Profile = NVL(properties, "Profile", template.Profile)
            Me.SerializedTimeZoneInfo = NVL(properties, "SerializedTimeZoneInfo", template.SerializedTimeZoneInfo)
            Me.SessionId = NVL(properties, "SessionId", template.SessionId)
            Me.SignatureIdentifier = NVL(properties, "SignatureIdentifier", template.SignatureIdentifier)
            Me.User = NVL(properties, "User", template.User)
            Me.UserHostAddress = NVL(properties, "UserHostAddress", template.UserHostAddress)
            Me.Usage = NVL(properties, "Usage", template.Usage)
            Me.Unlimited = NVL(properties, "Unlimited", template.Unlimited)
            Me._passwordHash = template._passwordHash

        End Sub

        ''' <summary>
        ''' Detaches the provider before disposing it, so a second Dispose finds Nothing and does
        ''' nothing, and CryptoProvider returns Nothing afterwards.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            Dim cp0 As BaseCryptoProvider = Me._cp
            Me._cp = Nothing
            If cp0 IsNot Nothing Then cp0.Dispose()
        End Sub

        ''' <summary>
        ''' Returns the stored value, implicitly converted to T, when the key exists. Any failure is
        ''' swallowed and yields fallbackValue, such as properties being Nothing (so Copy(Nothing)
        ''' is a plain copy) or "abc" stored for Unlimited. A key present with value Nothing
        ''' converts to T's default, not to the fallback.
        ''' </summary>
        Private Shared Function NVL(Of T)(properties As Dictionary(Of String, Object), ByVal key As String, fallbackValue As T) As T
            Dim prop As Object = Nothing
            Try
                If properties.TryGetValue(key, prop) Then
                    Return prop
                End If
            Catch
            End Try
            Return fallbackValue
        End Function

        ''' <summary>
        ''' Sets the flag before raising Expired, so handlers already see IsExpired as True. Nothing
        ''' in the class clears it again.
        ''' </summary>
        Friend Sub OnExpired()
            Me._isExpired = True
            RaiseEvent Expired(Me, System.EventArgs.Empty)
        End Sub

        Public Event Expired As EventHandler

        Private _compressionMode As enumCompressionMode

        ''' <summary>
        ''' NoCompression is never stored: assigning it stores ByZIP, so reading back returns ByZIP.
        ''' </summary>
        Public Property CompressionMode As enumCompressionMode
            Get
                Return Me._compressionMode
            End Get

            Set(value As enumCompressionMode)
                If value = enumCompressionMode.NoCompression Then
                    Me._compressionMode = enumCompressionMode.ByZIP
                Else
                    Me._compressionMode = value
                End If
            End Set
        End Property

        '''<summary>Creates a copy of this class instance, taking the given property values where present</summary>
        Public Function Copy(ByVal properties As Dictionary(Of String, Object)) As SessionSetting
            Return New SessionSetting(Me, properties)
        End Function

        ''' <summary>
        ''' Starting at -1 makes the first assignment of a mode other than -1 count as a change,
        ''' which creates the provider. Until then CryptoProvider is Nothing.
        ''' </summary>
        Private _cryptoMode As enumCryptoMode = -1
        Private _cp As BaseCryptoProvider = Nothing

        Public Property CryptoMode As enumCryptoMode
            Get
                Return Me._cryptoMode
            End Get
            Set(ByVal value As enumCryptoMode)
                ' Only two modes are kept: anything but newCrypto, including integers outside the
                ' enum, is stored as oldCrypto.
                If value <> enumCryptoMode.newCrypto Then value = enumCryptoMode.oldCrypto
                If value <> Me._cryptoMode Then
                    ' Assigning the mode already held keeps the current provider. A change clears
                    ' the field and disposes the old provider before the replacement is created,
                    ' so the field never holds a disposed instance.
                    Dim cp0 As BaseCryptoProvider = Me._cp
                    Me._cp = Nothing
                    If cp0 IsNot Nothing Then cp0.Dispose()
                    Me._cryptoMode = value
                    Me._cp = BaseCryptoProvider.CryptoProviderFactory(Me._cryptoMode)
                End If
            End Set
        End Property

        ReadOnly Property CryptoProvider As BaseCryptoProvider
            Get
                Return Me._cp
            End Get
        End Property

        Property DataRepresentationMode As enumDataRepresentationMode

        ''' <summary>
        ''' Two settings are equal when Firm and User match under ordinal, case-sensitive
        ''' String.Equals, where two Nothing values also match. Session ID, profile and modes are
        ''' ignored. This overloads rather than overrides Object.Equals, and GetHashCode is
        ''' untouched, so hashed collections still compare by reference.
        ''' </summary>
        Overloads Function Equals(ByVal arg As SessionSetting) As Boolean
            Return arg IsNot Nothing AndAlso
                String.Equals(Me.Firm, arg.Firm) AndAlso
                String.Equals(Me.User, arg.User)
        End Function

        Private _expirationTime As DateTime
        Private _isExpired As Boolean = False

        Friend Property ExpirationTime As DateTime
            Get
                ' While Unlimited is set, each read returns the current time plus 365 days, so the
                ' value moves forward on every read. The stored time is kept and comes back once
                ' Unlimited is cleared.
                If Me.Unlimited Then
                    Return DateTime.Now.Add(New TimeSpan(365, 0, 0, 0))
                Else
                    Return Me._expirationTime
                End If
            End Get
            Set(ByVal Value As DateTime)
                Me._expirationTime = Value
            End Set

        End Property

        ReadOnly Property IsExpired As Boolean
            Get
                Return Me._isExpired
            End Get
        End Property
        ''' <summary>
        ''' Returns the stored array itself, so a caller that changes it changes this session's
        ''' hash.
        ''' </summary>
        ReadOnly Property PasswordHash As Byte()
            Get
                Return Me._passwordHash
            End Get
        End Property

        Public Shared Function GetPasswordHash(ByVal password As String) As Byte()
            ' A throwaway AES provider with no key or IV exists only to run CreateDefaultHash, and
            ' Using disposes it as the method returns.
            Using atc As AESCryptoProvider = New AESCryptoProvider(CType(Nothing, Byte()), CType(Nothing, Byte()))
                Return atc.CreateDefaultHash(password)
            End Using
        End Function

        Public Shared Function GetPasswordHash(ByVal password As Char()) As Byte()
            Using atc As AESCryptoProvider = New AESCryptoProvider(CType(Nothing, Byte()), CType(Nothing, Byte()))
                Return atc.CreateDefaultHash(password)
            End Using
        End Function

        Public Shared Function GetPasswordHash(ByVal password As Byte()) As Byte()
            Using atc As AESCryptoProvider = New AESCryptoProvider(CType(Nothing, Byte()), CType(Nothing, Byte()))
                Return atc.CreateDefaultHash(password)
            End Using
        End Function

        ''' <summary>
        ''' The String overload hashes first. The Byte() overload below stores the array it is given
        ''' as is, so it expects a hash rather than a plain password.
        ''' </summary>
        Public Sub SetPasswordHash(ByVal password As String)
            Me.SetPasswordHash(SessionSetting.GetPasswordHash(password))
        End Sub

        Public Sub SetPasswordHash(ByVal passwordHash As Byte())
            Me._passwordHash = passwordHash
        End Sub
        Private _passwordHash As Byte()

        Dim _serializedTimeZoneInfo As String

        Public Property SerializedTimeZoneInfo As String
            Get
                Return Me._serializedTimeZoneInfo
            End Get
            Set(ByVal value As String)
                ' The raw string is kept even when it fails to parse. An empty, Nothing or
                ' unparsable string all give TimeZoneInfo.Local, so TimeZoneInfo is always set but
                ' may not match SerializedTimeZoneInfo.
                Me._serializedTimeZoneInfo = value
                If value = "" Then
                    Me._timeZoneInfo = TimeZoneInfo.Local
                Else
                    Try
                        Me._timeZoneInfo = TimeZoneInfo.FromSerializedString(value)
                    Catch ex As Exception
                        Me._timeZoneInfo = TimeZoneInfo.Local
                    End Try
                End If
            End Set
        End Property

        Dim _timeZoneInfo As TimeZoneInfo

        ReadOnly Property TimeZoneInfo As TimeZoneInfo
            Get
                Return Me._timeZoneInfo
            End Get
        End Property

        Public ReadOnly SessionId As String

        ''' <summary>
        ''' Unlike the ReadOnly fields, SignatureIdentifier and Unlimited can change after
        ''' construction, and setting Unlimited changes what ExpirationTime returns.
        ''' </summary>
        Public SignatureIdentifier As String

        Public Unlimited As Boolean = False

        Overrides Function ToString() As String
            ' Nothing parts concatenate as empty strings, so User "u1" with Firm Nothing gives
            ' "u1@".
            Return Me.User & "@" & Me.Firm
        End Function

        Public ReadOnly Usage As enumSessionSettingUsage

        Public ReadOnly User As String
        Public ReadOnly UserHostAddress As String

        Public ReadOnly Firm As String
        Public ReadOnly Profile As String

    End Class

#End Region

#Region "Private Cryptology"

    ''' <summary>
    ''' Represents the IN-Memory triple DES cryptology provider.
    ''' </summary>
    Public Class TripleDESCryptoProvider
        Inherits BaseCryptoProvider

        ''' <summary>
        ''' Supplies the key and IV sizes and the transforms. Its Key and IV properties produce
        ''' random values when first read, and the key/IV constructor takes those when an argument
        ''' is Nothing.
        ''' </summary>
        Private _csp As New System.Security.Cryptography.TripleDESCryptoServiceProvider

        ''' <summary>
        ''' The key is a hash of the password sized to the provider's key length, and the IV is a
        ''' hash of that key sized to the IV length. An empty or Nothing password leaves both
        ''' Nothing.
        ''' </summary>
        Protected Friend Sub New(ByVal password As String)
            MyBase.New()
            If password <> "" Then
                _key = BaseCryptoProvider.CreateHash(password, _csp.Key.Length)
                _iv = BaseCryptoProvider.CreateHash(_key, _csp.IV.Length)
            End If
        End Sub

        Protected Friend Sub New(ByVal password As Char())
            MyBase.New()
            If password IsNot Nothing AndAlso password.Length > 0 Then
                _key = BaseCryptoProvider.CreateHash(password, _csp.Key.Length)
                _iv = BaseCryptoProvider.CreateHash(_key, _csp.IV.Length)
            End If
        End Sub

        ''' <summary>
        ''' The hash passes through the Key setter, which resizes it with RedimHash, and the IV is
        ''' then derived from the resized key.
        ''' </summary>
        Protected Friend Sub New(ByVal hash As Byte())
            MyBase.New()
            If hash IsNot Nothing AndAlso hash.Length > 0 Then
                Me.Key = hash
                Me.IV = BaseCryptoProvider.CreateHash(Me.Key, _csp.IV.Length)
            End If
        End Sub

        ''' <summary>
        ''' A Nothing argument takes the provider's generated value; any other value is resized with
        ''' RedimHash to the provider's length.
        ''' </summary>
        Protected Friend Sub New(ByVal key As Byte(), ByVal iv As Byte())
            MyBase.New()
            If iv Is Nothing Then
                _iv = _csp.IV
            Else
                _iv = RedimHash(iv, _csp.IV.Length)
            End If
            If key Is Nothing Then
                _key = _csp.Key
            Else
                _key = RedimHash(key, _csp.Key.Length)

            End If
        End Sub

        ''' <summary>
        ''' Clears the provider's state only on explicit disposal, then lets the base class release
        ''' its own resources.
        ''' </summary>
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                Me._csp.Clear()
            End If
            MyBase.Dispose(disposing)
        End Sub

        Property IV As Byte()
            Get
                Return Me._iv
            End Get
            Set(ByVal value As Byte())
                ' Every assigned IV or key is resized to the provider's length, so a value read
                ' back can differ in length from the one set.
                Me._iv = BaseCryptoProvider.RedimHash(value, Me._csp.IV.Length)
            End Set
        End Property

        Property Key As Byte()
            Get
                Return Me._key
            End Get
            Set(ByVal value As Byte())
                Me._key = BaseCryptoProvider.RedimHash(value, Me._csp.Key.Length)
            End Set
        End Property

        Private _iv As Byte()
        Private _key As Byte()

        ''' <summary>
        ''' Reads streamIn from its current position in _bufferLength chunks until Length bytes are
        ''' counted or a read comes back short; with Length 10000 and a 4096 buffer, reads of 4096,
        ''' 4096 and 1808 end the loop. Output gathers in ms1 and reaches streamOut only after
        ''' FlushFinalBlock succeeds. A wrong key or bad padding therefore writes nothing, returns
        ''' False and leaves the exception in _lastException.
        ''' </summary>
        Protected Overrides Function InternalDecryptStream(ByVal streamIn As System.IO.Stream, ByRef streamOut As System.IO.Stream) As Boolean
            Dim cTransform As System.Security.Cryptography.ICryptoTransform = Nothing
            Dim cMemory As System.Security.Cryptography.CryptoStream = Nothing
            InternalDecryptStream = False
            ' A missing streamOut is replaced even when streamIn is Nothing, so the caller always
            ' gets a stream back.
            If streamOut Is Nothing Then streamOut = New IO.MemoryStream()

            If streamIn IsNot Nothing Then
                Try
                    Dim ms1 As New IO.MemoryStream()
                    Dim result As Byte() = Array.CreateInstance(GetType([Byte]), _bufferLength)
                    cTransform = _csp.CreateDecryptor(Me._key, Me._iv)
                    cMemory = New System.Security.Cryptography.CryptoStream(ms1, cTransform, System.Security.Cryptography.CryptoStreamMode.Write)

                    Dim br0 As Integer = streamIn.Length
                    Dim br As Integer = _bufferLength
                    While br0 > 0 AndAlso br = _bufferLength
                        br = streamIn.Read(result, 0, _bufferLength)
                        br0 -= br
                        If br > 0 Then cMemory.Write(result, 0, br)
                    End While

                    cMemory.FlushFinalBlock()
                    streamOut.Write(ms1.ToArray, 0, ms1.Length)
                    InternalDecryptStream = True
                Catch ex As Exception
                    _lastException = ex
                Finally
                    CloseIgnoringErrors(cMemory)
                    If cTransform IsNot Nothing Then cTransform.Dispose()
                End Try
            End If
        End Function

        ''' <summary>
        ''' Expects Base64 text. Invalid Base64, a wrong key or bad padding returns Nothing, with
        ''' the exception in _lastException. Closing cMemory in Finally also closes ms1, so the
        ''' returned stream is closed and its bytes are read with ToArray.
        ''' </summary>
        Protected Overrides Function InternalDecryptString(ByVal iStr As String) As System.IO.MemoryStream
            Dim cTransform As System.Security.Cryptography.ICryptoTransform = Nothing
            Dim cMemory As System.Security.Cryptography.CryptoStream = Nothing
            Dim oMs As System.IO.MemoryStream = Nothing
            InternalDecryptString = Nothing
            Try
                Dim ms1 As New IO.MemoryStream()
                Dim value As Byte() = Convert.FromBase64String(iStr)
                cTransform = _csp.CreateDecryptor(Me._key, Me._iv)
                cMemory = New System.Security.Cryptography.CryptoStream(ms1, cTransform, System.Security.Cryptography.CryptoStreamMode.Write)
                cMemory.Write(value, 0, value.Length)
                cMemory.FlushFinalBlock()
                oMs = ms1
            Catch ex As Exception
                _lastException = ex
            Finally
                CloseIgnoringErrors(cMemory)
                If Not cTransform Is Nothing Then cTransform.Dispose()
            End Try
            Return oMs
        End Function

        ''' <summary>
        ''' Closes a decrypting stream. After bad input its Close throws again while it flushes the
        ''' final block; that failure is already in _lastException, so it is not raised twice.
        ''' </summary>
        Private Shared Sub CloseIgnoringErrors(stream As IO.Stream)
            If stream Is Nothing Then Return
            Try
                stream.Close()
            Catch
            End Try
        End Sub

        ''' <summary>
        ''' Uses the same chunked loop as decryption. With the provider's default PKCS7 padding,
        ''' output rounds up to whole 8-byte blocks, and a full block is added when the input is
        ''' already aligned: 10000 bytes encrypt to 10008.
        ''' </summary>
        Protected Overrides Function InternalEncryptStream(ByVal streamIn As System.IO.Stream, ByRef streamOut As System.IO.Stream) As Boolean
            Dim cTransform As System.Security.Cryptography.ICryptoTransform = Nothing
            Dim cMemory As System.Security.Cryptography.CryptoStream = Nothing
            InternalEncryptStream = False
            If streamOut Is Nothing Then streamOut = New IO.MemoryStream()

            If streamIn IsNot Nothing Then
                Try
                    Dim ms1 As New IO.MemoryStream()
                    Dim result As Byte() = Array.CreateInstance(GetType([Byte]), _bufferLength)
                    cTransform = _csp.CreateEncryptor(Me._key, Me._iv)
                    cMemory = New System.Security.Cryptography.CryptoStream(ms1, cTransform, System.Security.Cryptography.CryptoStreamMode.Write)

                    Dim br0 As Integer = streamIn.Length
                    Dim br As Integer = _bufferLength
                    While br0 > 0 AndAlso br = _bufferLength
                        br = streamIn.Read(result, 0, _bufferLength)
                        br0 -= br
                        If br > 0 Then cMemory.Write(result, 0, br)
                    End While

                    cMemory.FlushFinalBlock()
                    streamOut.Write(ms1.ToArray, 0, ms1.Length)
                    InternalEncryptStream = True
                Catch ex As Exception
                    _lastException = ex
                Finally
                    ' This Close is not wrapped, so any exception it raises leaves the method.
                    If Not cMemory Is Nothing Then cMemory.Close()
                    If cTransform IsNot Nothing Then cTransform.Dispose()
                End Try
            End If
        End Function

        ''' <summary>
        ''' Encrypts the UTF-8 bytes of iStr and returns raw ciphertext; the 3 bytes of "abc" become
        ''' one 8-byte block. InternalDecryptString takes Base64, so these bytes must be
        ''' Base64-encoded before they are decrypted again. A Nothing string makes GetBytes throw,
        ''' which is caught and gives Nothing.
        ''' </summary>
        Protected Overrides Function InternalEncryptString(ByVal iStr As String) As System.IO.MemoryStream
            InternalEncryptString = Nothing

            Dim oMs As System.IO.MemoryStream = Nothing
            Dim cTransform As System.Security.Cryptography.ICryptoTransform = Nothing
            Dim cMemory As System.Security.Cryptography.CryptoStream = Nothing
            Try
                Dim ms1 As New IO.MemoryStream()
                Dim toEncrypt As Byte() = System.Text.Encoding.UTF8.GetBytes(iStr)
                cTransform = _csp.CreateEncryptor(Me._key, Me._iv)
                cMemory = New System.Security.Cryptography.CryptoStream(ms1, cTransform, System.Security.Cryptography.CryptoStreamMode.Write)
                cMemory.Write(toEncrypt, 0, toEncrypt.Length)
                cMemory.FlushFinalBlock()
                oMs = ms1
            Catch ex As Exception
                _lastException = ex
            Finally
                If Not cMemory Is Nothing Then cMemory.Close()
                If Not cTransform Is Nothing Then cTransform.Dispose()
            End Try
            Return oMs
        End Function

        Protected Overrides Function GetDefaultHashSize() As Integer
            Return _csp.Key.Length
        End Function

        ''' <summary>
        ''' Produces a TripleDES element with Key and IV children holding Base64 text. The element
        ''' is never added to xmlDoc, which OuterXml does not need. If the key or IV is Nothing, as
        ''' after an empty password, ToBase64String throws and nothing here catches it.
        ''' </summary>
        Overrides Function ToXmlString() As String
            Dim xmlDoc As New Xml.XmlDocument

            Dim node As Xml.XmlNode = xmlDoc.CreateElement("TripleDES")
            Dim child As Xml.XmlNode

            child = node.AppendChild(xmlDoc.CreateElement("Key"))
            child.InnerText = Convert.ToBase64String(Me._key)
            child = node.AppendChild(xmlDoc.CreateElement("IV"))
            child.InnerText = Convert.ToBase64String(Me._iv)

            Return node.OuterXml
        End Function

        Overrides Sub FromXmlString(ByVal xmlString As String)
            Try
                Dim xmlDoc As New Xml.XmlDocument
                xmlDoc.LoadXml(xmlString)
                ' Key and IV are looked up under the document's first child, so a leading XML
                ' declaration or comment makes the lookup return Nothing and fail. Both values are
                ' decoded before either is assigned, so any error leaves the current key and IV
                ' unchanged and is only recorded in _lastException.
                Dim node As Xml.XmlNode = xmlDoc.FirstChild.Item("Key")

                Dim newKey As Byte() = Convert.FromBase64String(node.InnerText)

                node = xmlDoc.FirstChild.Item("IV")
                Dim newIV As Byte() = Convert.FromBase64String(node.InnerText)

                Key = newKey
                IV = newIV

            Catch ex As Exception
                _lastException = ex
            End Try
        End Sub
    End Class

#End Region

End Namespace
