Imports System.IO
Imports System.Xml
Imports System.Text
Imports System.Configuration
Imports System.Security.Cryptography
Imports PatConstants
Namespace Security

''' <summary>
''' Configuration section that combines transport settings (compression, crypto mode, data
''' representation) with RSA signing. The private key lives in a machine-store key container named
''' by SignatureIdentifier. KnownAuthenticationCol maps authentication names to public-key XML,
''' which VerifySignedHash uses to check signatures from other parties.
''' </summary>
Public MustInherit Class BaseSecuritySetting
    Inherits System.Configuration.ConfigurationSection

    Private _cryptoMode As enumCryptoMode
    Protected Friend _authenticationRequired As Boolean
    ''' <summary>
    ''' Name of the key container that holds this instance's signing key pair; an empty string means
    ''' no container is used, and the key-store helpers skip empty names.
    ''' </summary>
    Private _signatureIdentifier As String

    <System.Xml.Serialization.XmlIgnore()> _
    Public Shared AppSecuritySetting As BaseSecuritySetting

    Public Sub New()
        ' InitSettings is Overridable, so a derived override runs here, before the derived class's
        ' own constructor body.
        InitSettings()
    End Sub

    Protected Overridable Sub InitSettings()
        CryptoMode = enumCryptoMode.minimal
        ' Assigns the field directly rather than the property, so constructing a setting never
        ' deletes or creates a key container.
        _signatureIdentifier = ""
    End Sub

    <ConfigurationProperty("Compression", DefaultValue:=True, IsRequired:=False)> _
    Public Property Compression() As Boolean
        Get
            ' Reports True when either the stored flag is set or a compression mode is stored, so
            ' the two stored values read as one consistent switch.
            Return GetCompressionCore() OrElse Not (GetCompressionModeCore() = enumCompressionMode.notSpecified)
        End Get
        Set(ByVal Value As Boolean)
            SetCompressionCore(Value)
            ' Keeps flag and mode in step: turning compression off clears the mode, and turning it
            ' on fills in minimum only when no mode is set yet, so an existing higher mode
            ' survives.
            If Not Value Then
                SetCompressionModeCore(enumCompressionMode.notSpecified)
            Else
                If (GetCompressionModeCore() = enumCompressionMode.notSpecified) Then
                    SetCompressionModeCore(enumCompressionMode.minimum)
                End If
            End If
        End Set
    End Property

    Private Function GetCompressionCore() As Boolean
        Return CBool(Me("Compression"))
    End Function

    Private Sub SetCompressionCore(ByVal Value As Boolean)
        Me("Compression") = Value
    End Sub

    <ConfigurationProperty("CompressionMode", DefaultValue:=enumCompressionMode.minimum, IsRequired:=False)> _
    Public Property CompressionMode() As enumCompressionMode
        Get
            Dim tcm As enumCompressionMode = GetCompressionModeCore()
            ' A set flag with no stored mode reads as minimum. For example, stored (True,
            ' notSpecified) is returned as minimum, while (False, notSpecified) stays
            ' notSpecified.
            If (tcm = enumCompressionMode.notSpecified) AndAlso GetCompressionCore() Then
                tcm = enumCompressionMode.minimum
            End If
            Return tcm
        End Get
        Set(ByVal Value As enumCompressionMode)
            SetCompressionModeCore(Value)
            ' Choosing notSpecified turns the compression flag off; any other mode turns it on.
            SetCompressionCore(Not (Value = enumCompressionMode.notSpecified))
        End Set
    End Property

    Private Function GetCompressionModeCore() As enumCompressionMode
        Return CType(Me("CompressionMode"), enumCompressionMode)
    End Function

    Private Sub SetCompressionModeCore(ByVal Value As enumCompressionMode)
        Me("CompressionMode") = Value
    End Sub

    <ConfigurationProperty("CryptoMode", DefaultValue:=enumCryptoMode.minimal)> _
    Public Property CryptoMode() As enumCryptoMode
        Get
            Return CType(Me("CryptoMode"), enumCryptoMode)
        End Get
        Set(ByVal Value As enumCryptoMode)
            ' Every value other than none is stored as minimal. For example, assigning
            ' notSpecified saves minimal, so the stored mode can only ever be none or minimal.
            If Not (Value = enumCryptoMode.none) Then Value = enumCryptoMode.minimal
            Me("CryptoMode") = Value
        End Set
    End Property

    <ConfigurationProperty("DataRepresentationMode", DefaultValue:=enumDataRepresentationMode.ebcdic, _
     IsRequired:=False)> _
    Public Property DataRepresentationMode() As enumDataRepresentationMode
        Get
            Return CType(Me("DataRepresentationMode"), enumDataRepresentationMode)
        End Get
        Set(ByVal Value As enumDataRepresentationMode)
            Me("DataRepresentationMode") = Value
        End Set
    End Property

    <ConfigurationProperty("KnownAuthenticationCol")> _
    Public Property KnownAuthenticationCol() As KnownAuthenticationCollection
        Get
            Return CType(Me("KnownAuthenticationCol"), KnownAuthenticationCollection)
        End Get
        Set(ByVal Value As KnownAuthenticationCollection)
            Me("KnownAuthenticationCol") = Value
        End Set
    End Property
    ' make KnownAuthentications IsXmlnet-Serializeable
    Public Property KnownAuthentications() As XmlNode
        Get
            ' Builds a detached XmlDocument projection of the collection: an "Authentications"
            ' root with one "Authentication" child per entry. Each child has a name attribute, and
            ' its inner XML is the stored public key.
            Dim xdoc As New XmlDocument
            Dim authentications As XmlNode = xdoc.CreateElement("Authentications")

            For Each toKnown As KnownAuthenticationElement In KnownAuthenticationCol
                Try
                    Dim newAuth As XmlNode = xdoc.CreateElement("Authentication")
                    newAuth.Attributes.Append(xdoc.CreateAttribute("name")).Value = toKnown.Authentication
                    ' Setting InnerXml parses the public key string, so an entry whose key is not
                    ' well-formed XML throws here and is skipped by the empty Catch.
                    newAuth.InnerXml = toKnown.PublicKey
                    authentications.AppendChild(newAuth)
                Catch
                End Try
            Next
            Return authentications
        End Get
        Set(ByVal Value As XmlNode)
            ' The collection is cleared before reading Value, so a null or unreadable node leaves
            ' it empty. Children without a name attribute or whose add fails are dropped one by
            ' one.
            KnownAuthenticationCol.Clear()
            Try
                For Each newAuth As XmlNode In Value.ChildNodes
                    Try
                        Dim nae As New KnownAuthenticationElement(newAuth.Attributes("name").Value, newAuth.InnerXml)
                        KnownAuthenticationCol.Add(nae)
                    Catch
                    End Try
                Next
            Catch
            End Try
        End Set
    End Property

    Public Property SignatureIdentifier() As String
        Get
            Return _signatureIdentifier
        End Get
        Set(ByVal Value As String)
            ' Only acts on a real change: the old container is deleted before the new name is
            ' stored. PersistKeyContainerName then opens the named container, or creates a
            ' 2048-bit key in it, and keeps it in the machine store.
            If Not (_signatureIdentifier = Value) Then
                DeleteKeyContainerName(_signatureIdentifier)
                _signatureIdentifier = Value
                PersistKeyContainerName(_signatureIdentifier)
            End If
        End Set
    End Property

    Public Shared Sub DeleteKeyContainerName(ByVal keyContainerName As String)
        If keyContainerName <> "" Then
            Dim cp As New CspParameters(1)
            cp.KeyContainerName = keyContainerName
            cp.Flags = CspProviderFlags.UseMachineKeyStore
            Dim rsa As New RSACryptoServiceProvider(cp)
            ' Turning persistence off before Clear makes the provider remove the key container
            ' from the machine store when it is released.
            rsa.PersistKeyInCsp = False

            rsa.Clear()
        End If
    End Sub

    Public Shared Sub PersistKeyContainerName(ByVal keyContainerName As String)
        If keyContainerName <> "" Then
            Dim cp As New CspParameters(1) With {
                .KeyContainerName = keyContainerName,
                .Flags = CspProviderFlags.UseMachineKeyStore
            }
            ' Opening a container with a key size loads the key already held under that name, or
            ' generates a new 2048-bit pair. PersistKeyInCsp = True keeps it after Clear.
            Dim rsa As RSACryptoServiceProvider = New RSACryptoServiceProvider(2048, cp)
            rsa.PersistKeyInCsp = True
            rsa.Clear()
        End If
    End Sub

    Public Overloads Shared ReadOnly Property SignatureKey(ByVal signatureIdentifier As String) As XmlNode
        Get
            If signatureIdentifier <> "" Then
                Dim xdoc As New XmlDocument

                Dim cp As New CspParameters(1)
                cp.KeyContainerName = signatureIdentifier
                cp.Flags = CspProviderFlags.UseMachineKeyStore

                Dim rsa As New RSACryptoServiceProvider(cp)
                ' Exports only the public parameters. FirstChild of the parsed document is the
                ' key's root element, which is returned detached from any configuration state.
                xdoc.InnerXml = rsa.ToXmlString(False)

                rsa.Clear()

                Return xdoc.FirstChild
            End If
            Return Nothing
        End Get
    End Property

    Public Overloads Shared Property SignatureKey(ByVal password As String, ByVal signatureIdentifier As String, ByVal flags As CspProviderFlags) As String
        Get
            ' Both the identifier and the password must be non-empty; otherwise Nothing is
            ' returned without touching the key store.
            If signatureIdentifier <> "" AndAlso password <> "" Then
                Dim sKeyDecrypted As String = Nothing

                Dim aes As New AESCryptoProvider(password)

                Dim cp As New CspParameters(1)
                cp.KeyContainerName = signatureIdentifier
                cp.Flags = flags

                Dim rsa As New RSACryptoServiceProvider(cp)
                ' Exports the full key pair including private parameters and encrypts that XML
                ' with the password. If encryption reports failure, Nothing is returned instead of
                ' partial output.
                If Not aes.EncryptString(rsa.ToXmlString(True), sKeyDecrypted) Then
                    sKeyDecrypted = Nothing
                End If

                rsa.Clear()
                aes.Dispose()

                Return sKeyDecrypted
            End If
            Return Nothing
        End Get
        Set(ByVal sKey As String)
            If signatureIdentifier <> "" AndAlso password <> "" Then
                Dim aes As New AESCryptoProvider(password)

                ' The decrypted XML overwrites sKey in place. If decryption fails, the existing
                ' container is left untouched and nothing is thrown.
                If aes.DecryptString(sKey, sKey) Then

                    ' The old container is deleted first, so the import starts from an empty
                    ' container rather than from whatever key was stored under that name.
                    DeleteKeyContainerName(signatureIdentifier)
                    Dim rsa As RSACryptoServiceProvider = Nothing

                    Try
                        Dim cp As New CspParameters(1)
                        cp.KeyContainerName = signatureIdentifier
                        cp.Flags = flags

                        rsa = New RSACryptoServiceProvider(2048, cp)
                        ' Persistence stays off while the provider may generate a throwaway
                        ' 2048-bit key, then is switched on only after FromXmlString has loaded
                        ' the imported pair. Only the imported key is saved.
                        rsa.PersistKeyInCsp = False

                        rsa.FromXmlString(sKey)
                        rsa.PersistKeyInCsp = True
                    Catch
                        ' Import errors propagate to the caller; the Finally block still releases
                        ' the provider handle.
                        Throw
                    Finally
                        If rsa IsNot Nothing Then rsa.Clear()
                    End Try
                End If
            End If
        End Set
    End Property

    Public Overloads Shared Property SignatureKey(ByVal password As String, ByVal signatureIdentifier As String) As String
        Get
            ' Convenience overloads fix the key store to the machine store, matching the other
            ' container helpers in this class.
            Return SignatureKey(password, signatureIdentifier, CspProviderFlags.UseMachineKeyStore)
        End Get
        Set(ByVal Value As String)
            SignatureKey(password, signatureIdentifier, CspProviderFlags.UseMachineKeyStore) = Value
        End Set
    End Property

  Public Sub AddKnownAuthentication(ByVal authentication As String, ByVal publicKey As String)
    KnownAuthenticationCol.Add(New KnownAuthenticationElement(authentication, publicKey))
  End Sub

  Public Sub RemoveKnownAuthentication(ByVal authentication As String)
    ' The indexer returns Nothing for an unknown name, so removal is attempted only for an
    ' existing key.
    If KnownAuthenticationCol(authentication) IsNot Nothing Then
      KnownAuthenticationCol.Remove(authentication)
    End If
  End Sub

  Public Function IsKnownAuthentication(ByVal authentication As String) As Boolean
      Return (KnownAuthenticationCol(authentication) IsNot Nothing)
  End Function

    Public Function SignData(ByVal data() As Byte) As Byte()
        Dim HashAlg As New SHA1CryptoServiceProvider()
        Dim SignedHashValue() As Byte = Nothing

        Try
            ' The container is opened by the current _signatureIdentifier in the machine store.
            ' Any failure, such as a missing or unreadable key, is swallowed and the function
            ' returns Nothing.
            Dim cp As New CspParameters()
            cp.KeyContainerName = _signatureIdentifier
            cp.Flags = CspProviderFlags.UseMachineKeyStore

            Dim RSAalg As New RSACryptoServiceProvider(cp)

            'Hash data and sign the hash
            SignedHashValue = RSAalg.SignData(data, HashAlg)
            RSAalg.Clear()
        Catch ex As Exception
        Finally
            HashAlg.Clear()
        End Try
        Return SignedHashValue
    End Function

    Public Function VerifySignedHash(ByVal signature() As Byte, ByVal dataToVerify() As Byte, ByVal authentication As String) As Boolean
        Dim HashAlg As New SHA1CryptoServiceProvider()
        Dim verified As Boolean = False
        Try
            ' The signer's public key is looked up by its authentication name. An unknown name,
            ' malformed key XML, or any exception leaves the result False.
            If KnownAuthenticationCol(authentication) IsNot Nothing Then
                Dim rsa As New System.Security.Cryptography.RSACryptoServiceProvider()
                rsa.FromXmlString(KnownAuthenticationCol(authentication).PublicKey)

                ' Verify the data using the signature.
                verified = rsa.VerifyData(dataToVerify, HashAlg, signature)
            End If

        Catch ex As Exception
        Finally
            HashAlg.Clear()
        End Try
        Return verified
    End Function

    Public Function SelectMostSecureCryptoMode(ByVal cm As enumCryptoMode) As enumCryptoMode
        Return SelectMostSecureCryptoMode(cm, CryptoMode)
    End Function

    Public Shared Function SelectMostSecureCryptoMode(ByVal cm1 As enumCryptoMode, ByVal cm2 As enumCryptoMode) As enumCryptoMode
        ' Ranks the modes as minimal over none over notSpecified. For example, (none, minimal)
        ' gives minimal, (none, notSpecified) gives none, and (notSpecified, notSpecified) gives
        ' notSpecified.
        If cm1 = enumCryptoMode.minimal OrElse cm2 = enumCryptoMode.minimal Then
            Return enumCryptoMode.minimal
        ElseIf cm1 = enumCryptoMode.none OrElse cm2 = enumCryptoMode.none Then
            Return enumCryptoMode.none
        Else
            Return enumCryptoMode.notSpecified
        End If

    End Function

    Public Function ImportSignatureKeyDirect(ByVal key As String) As Boolean
        ' With an empty identifier, or when the import throws, control falls past the Try, and the
        ' function returns its default value, False.
        If _signatureIdentifier <> "" Then
            Dim rsa As RSACryptoServiceProvider = Nothing
            Try
                Dim cp As New CspParameters(1)
                cp.KeyContainerName = _signatureIdentifier
                cp.Flags = CspProviderFlags.UseMachineKeyStore

                rsa = New RSACryptoServiceProvider(2048, cp)
                ' Same import order as the SignatureKey setter: persistence is off until the
                ' supplied key XML has replaced any generated key. Unlike that setter, the old
                ' container is not deleted first.
                rsa.PersistKeyInCsp = False

                rsa.FromXmlString(key)
                rsa.PersistKeyInCsp = True
                Return True
            Catch
            Finally
                If rsa IsNot Nothing Then rsa.Clear()
            End Try
        End If
    End Function

    Public Function ImportSignatureKeyFromFile(ByVal path As String, ByVal password As String) As Boolean
        Dim signatureIdentifier As String = Nothing
        ' Passing Nothing makes the shared overload take the identifier from the file's first
        ' line. The key is already imported under that name, so only the field is switched, and
        ' the previous container is deleted.
        Dim bret As Boolean = ImportSignatureKeyFromFile(path, password, signatureIdentifier)
        If bret AndAlso Not (_signatureIdentifier = signatureIdentifier) Then
            DeleteKeyContainerName(_signatureIdentifier)
            _signatureIdentifier = signatureIdentifier
        End If
        Return bret
    End Function

  Public Shared Function ImportSignatureKeyFromFile(ByVal path As String, ByVal password As String, ByRef signatureIdentifier As String) As Boolean
    ' Any extension is replaced with .skf before the checks. For example, "keys\sign.txt" becomes
    ' "keys\sign.skf".
    path = System.IO.Path.ChangeExtension(path, "skf")
    If path <> "" AndAlso File.Exists(path) AndAlso password <> "" Then
      Try
        Using sr As New StreamReader(path, Encoding.UTF8)
          ' IIf evaluates both arguments, so ReadLine always consumes the identifier line.
          ' ReadToEnd then receives only the encrypted key, whether or not the caller supplied its
          ' own identifier.
          signatureIdentifier = CStr(IIf((signatureIdentifier = ""), sr.ReadLine, signatureIdentifier))

          ' Goes through the SignatureKey setter, which decrypts the text and replaces the
          ' container's key. An import exception lands in the Catch and the function returns
          ' False.
          SignatureKey(password, signatureIdentifier) = sr.ReadToEnd
        End Using
        Return True
      Catch
      End Try
    End If
  End Function

  Public Function ExportSignatureKeyToFile(ByVal path As String, ByVal password As String) As Boolean
    Return ExportSignatureKeyToFile(path, password, _signatureIdentifier)
  End Function

    Public Shared Function ExportSignatureKeyToFile(ByVal path As String, ByVal password As String, ByVal signatureIdentifier As String) As Boolean
    If path <> "" AndAlso password <> "" Then
      path = System.IO.Path.ChangeExtension(path, "skf")
      Try
        If signatureIdentifier <> "" Then
            ' The file layout is the identifier on the first line followed by the
            ' password-encrypted private key XML, which is the layout that
            ' ImportSignatureKeyFromFile and ReadSignatureKeyFile read back.
            Dim sKey As String = SignatureKey(password, signatureIdentifier)
            Using sw As New StreamWriter(path, False, Encoding.UTF8)
                sw.WriteLine(signatureIdentifier)
                sw.Write(sKey)
            End Using
            Return True
        End If
      Catch
      End Try
    End If

  End Function

  Public Shared Function CreateNewSignatureKeyFile(ByVal path As String, ByVal password As String, ByVal signatureIdentifier As String) As Boolean
    If path <> "" AndAlso password <> "" AndAlso signatureIdentifier <> "" Then
      path = System.IO.Path.ChangeExtension(path, "skf")
      Try
        Using sw As New StreamWriter(path, False, Encoding.UTF8)
          Dim aes As New AESCryptoProvider(password)
          ' A provider created without CspParameters holds a fresh, temporary key pair. It is
          ' written only to the file, so no container is created until the file is imported.
          Dim rsa As New RSACryptoServiceProvider()

          Dim _key As String = Nothing
          Dim bret As Boolean
          If aes.EncryptString(rsa.ToXmlString(True), _key) Then
            sw.WriteLine(signatureIdentifier)
            sw.Write(_key)
            bret = True
          Else
            bret = False
          End If

          rsa.Clear()
          aes.Dispose()
          Return bret
        End Using
      Catch
      End Try
    End If

  End Function

    Public Shared Function ReadSignatureKeyFile(ByVal path As String, ByVal password As String, ByVal includePrivateParameters As Boolean, ByRef oSignatureIdentifier As String, ByRef oKey As String) As Boolean
        path = System.IO.Path.ChangeExtension(path, "skf")
        If path <> "" AndAlso File.Exists(path) AndAlso password <> "" Then
            Try
                Dim sr As New StreamReader(path, Encoding.UTF8)
                Dim aes As New AESCryptoProvider(password)

                oSignatureIdentifier = sr.ReadLine

                ' Everything after the first line is treated as ciphertext; bret reflects whether
                ' decryption succeeded.
                Dim bret As Boolean = aes.DecryptString(sr.ReadToEnd, oKey)

                sr.Close()
                aes.Dispose()

                ' To drop the private parameters, the decrypted pair is loaded into a temporary
                ' provider and re-exported with public parameters only, so oKey becomes public-key
                ' XML.
                If Not includePrivateParameters AndAlso bret Then
                    Dim rsa As New RSACryptoServiceProvider()
                    rsa.FromXmlString(oKey)
                    oKey = rsa.ToXmlString(False)
                    rsa.Clear()
                End If

                Return bret
            Catch
            End Try
        End If
    End Function

    Protected Sub CopyValuesFrom(ByVal quelle As BaseSecuritySetting)
        ' Values are copied through the properties, so their rules apply. Compression may fill in
        ' a minimum mode, CryptoMode is clamped to none or minimal, and SignatureIdentifier
        ' deletes the old container and persists the new one.
        Compression = quelle.Compression
        CryptoMode = quelle.CryptoMode

        ' The source collection object itself is assigned rather than copied entry by entry, and
        ' only when the source has one.
        If quelle.KnownAuthenticationCol IsNot Nothing Then KnownAuthenticationCol = quelle.KnownAuthenticationCol
        SignatureIdentifier = quelle.SignatureIdentifier
    End Sub

    Public Class KnownAuthenticationElement : Inherits ConfigurationElement

        ''' <summary>
        ''' The parameterless constructor is needed by CreateNewElement when the configuration
        ''' system reads entries.
        ''' </summary>
        Public Sub New()

        End Sub

        Public Sub New(ByVal tAuthentication As String, ByVal tPublicKey As String)
            Authentication = tAuthentication
            PublicKey = tPublicKey
        End Sub

        ''' <summary>
        ''' IsKey marks this name as the entry's identity; GetElementKey returns it, so the indexer,
        ''' Remove and duplicate detection all work by authentication name.
        ''' </summary>
        <ConfigurationProperty("Authentication", IsRequired:=True, IsKey:=True)> _
        Public Property Authentication() As String
            Get
                Return CType(Me("Authentication"), String)
            End Get
            Set(ByVal value As String)
                Me("Authentication") = value
            End Set
        End Property

        <ConfigurationProperty("PublicKey")> _
        Public Property PublicKey() As String
            Get
                Return CType(Me("PublicKey"), String)
            End Get
            Set(ByVal value As String)
                Me("PublicKey") = value
            End Set
        End Property
    End Class

    Public Class KnownAuthenticationCollection : Inherits ConfigurationElementCollection
        Public Sub Add(ByVal kItem As KnownAuthenticationElement)
            BaseAdd(kItem)
        End Sub

        Protected Overrides Sub BaseAdd(ByVal element As ConfigurationElement)
            ' False is passed for throwIfExists, so adding an entry whose name already exists does
            ' not raise an exception.
            MyBase.BaseAdd(element, False)
        End Sub

        Protected Overrides Function CreateNewElement() As ConfigurationElement
            Return New KnownAuthenticationElement
        End Function

        Protected Overrides Function GetElementKey(ByVal element As ConfigurationElement) As Object
            Return CType(element, KnownAuthenticationElement).Authentication
        End Function

        Public Sub Clear()
            ' Clear and Remove expose the protected base operations for use by the enclosing
            ' settings class.
            MyBase.BaseClear()
        End Sub

        Public Sub Remove(ByVal name As String)
            BaseRemove(name)
        End Sub

        Default Public ReadOnly Property Item(ByVal Name As String) As KnownAuthenticationElement
            Get
                ' BaseGet returns Nothing for a name that is not present, and callers rely on that
                ' to test membership.
                Return CType(BaseGet(Name), KnownAuthenticationElement)
            End Get
        End Property
    End Class
End Class

End Namespace
