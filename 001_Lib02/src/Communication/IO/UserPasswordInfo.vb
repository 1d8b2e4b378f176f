Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Runtime.Serialization
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Security
Imports System.Text.RegularExpressions
Imports Lib02.Security
Imports Lib04.Serialization

Namespace Communication.IO
''' <summary>
''' Holds one user of one firm: a password hash, an admin flag, a designation, and caches of login
''' credentials, variables, e-mail settings, RSS feeds and websites. The nested Service creates and
''' keeps the instances. It loads them from a DataSet and passes on the settings of users whose
''' names start with "~". Export turns a user into BinaryFormatter bytes and Import reads them back.
''' </summary>
<Serializable()>
Public Class UserPasswordInfo
  Implements ISerializable
  ''' <summary>
  ''' Wildcard user name. With it, Find returns the first credential stored at the matched server
  ''' and path, whatever its user. It is also the default user of the Credentials property.
  ''' </summary>
  Public Const csAnyUser As String = "*"
  ''' <summary>
  ''' Passed as dwFlags to WNetAddConnection2.
  ''' </summary>
  Protected Const CONNECT_UPDATE_PROFILE As Integer = 1
  ''' <summary>
  ''' Pool shared by every instance in the process. UpdateUserPasswordInfos takes variables from it,
  ''' so users with the same key/value pair hold the same UserVariable object.
  ''' </summary>
  Private Shared _sharedUservariables As New VariablesFlyWeightCollection
#Region "Classes for Password Cache"
  ''' <summary>
  ''' One user name and password for a server, protocol and path, fixed once built. The password is
  ''' kept as a SecureString and may be Nothing.
  ''' </summary>
  <Serializable()>
  Public NotInheritable Class LoginCredentials
    Implements ISerializable
    ''' <summary>
    ''' Nothing when no password was given, or when a deserialized password had no characters.
    ''' </summary>
    Public ReadOnly Password As SecureString
    Public ReadOnly Path As String
    Public ReadOnly Protocol As String
    Public ReadOnly Server As String
    Public ReadOnly UserName As String

    ''' <summary>
    ''' Leaves Password as Nothing. The deserialization constructor calls this first and may set
    ''' Password afterwards.
    ''' </summary>
    Public Sub New(ByVal server As String, ByVal protocol As String, ByVal path As String, ByVal userName As String)
      Me.Server = server
      Me.Protocol = protocol
      Me.Path = path
      Me.UserName = userName
      Me.Password = Nothing
    End Sub

    ''' <summary>
    ''' Copies the characters into a new SecureString; this code does not clear the caller's array.
    ''' Nothing gives no password, while an empty array gives an empty SecureString rather than
    ''' Nothing.
    ''' </summary>
    Public Sub New(ByVal server As String, ByVal protocol As String, ByVal path As String, ByVal userName As String, ByVal unsecuredPassword As Char())
      Me.Server = server
      Me.Protocol = protocol
      Me.Path = path
      Me.UserName = userName
      If unsecuredPassword Is Nothing Then
        Me.Password = Nothing
      Else
        Dim newSecurePassword As New SecureString
        For Each wchar As Char In unsecuredPassword
          newSecurePassword.AppendChar(wchar)
        Next
        Me.Password = newSecurePassword
      End If
    End Sub

    ''' <summary>
    ''' Stores the given SecureString as it is, without copying it.
    ''' </summary>
    Public Sub New(ByVal server As String, ByVal protocol As String, ByVal path As String, ByVal userName As String, ByVal password As SecureString)
      Me.Server = server
      Me.Protocol = protocol
      Me.Path = path
      Me.UserName = userName
      Me.Password = password
    End Sub

    ''' <summary>
    ''' Reads the four strings through the first constructor, then rebuilds the password from the
    ''' PasswordChar entries written by GetObjectData. Zero characters leave Password as Nothing, so
    ''' an empty password comes back as no password.
    ''' </summary>
    Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      Me.New(info.GetString("Server"), info.GetString("Protocol"), info.GetString("Path"), info.GetString("UserName"))
      Dim pwdArray As New SecureString
      For Each wchar As Char In GetValue(Of Char)(info, "PasswordChar")
        pwdArray.AppendChar(wchar)
      Next
      If pwdArray.Length > 0 Then
        Me.Password = pwdArray
      End If
    End Sub

    ''' <summary>
    ''' Writes the strings under fixed names that the constructor above reads back. The password
    ''' goes out as PasswordCharCount followed by one Char entry per character.
    ''' </summary>
    Protected Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      info.AddValue("Server", Me.Server)
      info.AddValue("Protocol", Me.Protocol)
      info.AddValue("Path", Me.Path)
      info.AddValue("UserName", Me.UserName)
      AddValue(info, "PasswordChar", Me.ConvertPasswordToCharList)
    End Sub
    ''' <summary>
    ''' Flattens a list into a count plus indexed entries. For name "PasswordChar" and three chars
    ''' it writes PasswordCharCount = 3, then PasswordChar[0], PasswordChar[1] and PasswordChar[2],
    ''' each typed as T.
    ''' </summary>
    Private Sub AddValue(Of T)(info As SerializationInfo, name As String, array As List(Of T))
      info.AddValue(name + "Count", array.Count)
      For i As Integer = 0 To array.Count - 1
        info.AddValue(name & "[" & i & "]", array(i), GetType(T))
      Next
    End Sub
    ''' <summary>
    ''' Reverses AddValue: reads name+"Count" and then that many indexed entries. A count of zero or
    ''' less gives an empty array, and a missing Count entry makes GetInt32 throw.
    ''' </summary>
    Private Function GetValue(Of T)(info As SerializationInfo, name As String) As T()
      Dim count As Integer = info.GetInt32(name + "Count")

      If count > 0 Then
        Dim ret As T() = CType(Array.CreateInstance(GetType(T), count), T())

        For i As Integer = 0 To count - 1
          ret(i) = CType(info.GetValue(name & "[" & i & "]", GetType(T)), T)
        Next
        Return ret
      Else
        Return {}
      End If
    End Function
    ''' <summary>
    ''' Explicit interface implementation that forwards to the protected GetObjectData.
    ''' </summary>
    Private Sub ISerializable_GetObjectData(info As SerializationInfo, context As StreamingContext) Implements ISerializable.GetObjectData
      Me.GetObjectData(info, context)
    End Sub

    ''' <summary>
    ''' Converts a SecureString into a string containing Unicode characters. The created string
    ''' is stored in an unmanaged memory area and overwritten by zeros immediately after the call.
    ''' </summary>
    ''' <returns>The byte array derived from the SecureString pswd</returns>
    Public Function ConvertPasswordToByteArray() As Byte()
      ' Nothing and zero length both return an empty array, so callers can't tell the two apart.
      If Me.Password Is Nothing OrElse Me.Password.Length = 0 Then
        Return New Byte() {}
      Else
        ' Last byte index, with two bytes per UTF-16 code unit. A three-character password gives
        ' (3 << 1) - 1 = 5, so bytes 0 to 5 are read.
        Dim totalBytes As Integer = (Me.Password.Length << 1) - 1
        Dim bytes(totalBytes) As Byte
        Dim strPtr As IntPtr = IntPtr.Zero
        Try
          ' The Finally block zeroes and frees the unmanaged copy even if a read fails, but only
          ' when the allocation succeeded.
          strPtr = Marshal.SecureStringToGlobalAllocUnicode(Me.Password)
          For i As Integer = 0 To totalBytes
            bytes(i) = Marshal.ReadByte(strPtr, i)
          Next
        Finally
          If (Not strPtr.Equals(IntPtr.Zero)) Then Marshal.ZeroFreeGlobalAllocUnicode(strPtr)
        End Try
        Return bytes
      End If
    End Function

    ''' <summary>
    ''' Converts a SecureString into a string containing Unicode characters. The created string
    ''' is stored in an unmanaged memory area and overwritten by zeros immediately after the call.
    ''' </summary>
    ''' <returns>The char array derived from the SecureString pswd</returns>
    ''' <remarks></remarks>
    Public Function ConvertPasswordToCharArray() As Char()
      ' Only Nothing is tested here. A zero-length password gives totalChars = -1, and Dim
      ' chars(-1) is an empty array.
      If Me.Password Is Nothing Then
        Return New Char() {}
      Else
        Dim totalChars As Integer = Me.Password.Length - 1
        Dim chars(totalChars) As Char
        Dim strPtr As IntPtr = IntPtr.Zero
        Try
          strPtr = Marshal.SecureStringToGlobalAllocUnicode(Me.Password)
          For i As Integer = 0 To totalChars
            ' Each char is read as a 16-bit value at byte offset i * 2, so char 2 sits at offset
            ' 4.
            chars(i) = ChrW(Marshal.ReadInt16(strPtr, i << 1))
          Next
        Finally
          If (Not strPtr.Equals(IntPtr.Zero)) Then Marshal.ZeroFreeGlobalAllocUnicode(strPtr)
        End Try
        Return chars
      End If
    End Function

    ''' <summary>
    ''' Converts a SecureString into a string containing Unicode characters. The created string
    ''' is stored in an unmanaged memory area and overwritten by zeros immediately after the call.
    ''' </summary>
    ''' <returns>The char List derived from the SecureString pswd</returns>
    ''' <remarks></remarks>
    Public Function ConvertPasswordToCharList() As List(Of Char)
      ' Builds a fresh list on each call; callers in this class set their reference to Nothing
      ' after use. A Nothing or empty password returns an empty list, which callers treat as no
      ' password.
      Dim chars As New List(Of Char)
      If Not Me.Password Is Nothing AndAlso Me.Password.Length > 0 Then
        Dim strPtr As IntPtr = IntPtr.Zero
        Try
          strPtr = Marshal.SecureStringToGlobalAllocUnicode(Me.Password)
          For i As Integer = 0 To Me.Password.Length - 1
            chars.Add(ChrW(Marshal.ReadInt16(strPtr, i << 1)))
          Next
        Finally
          If (Not strPtr.Equals(IntPtr.Zero)) Then Marshal.ZeroFreeGlobalAllocUnicode(strPtr)
        End Try
      End If
      Return chars
    End Function

  End Class

  ''' <summary>
  ''' Last level of the server/protocol/path/user tree. It maps user names to credentials for one
  ''' server, protocol and path.
  ''' </summary>
  Protected Class LoginCredentialCollection
    Private _loginCredentials As New Dictionary(Of String, LoginCredentials)
    Public ReadOnly Path As String
    Public ReadOnly Protocol As String
    Public ReadOnly Server As String

    Public Sub New(ByVal server As String, ByVal protocol As String, ByVal path As String)
      Me.Server = server
      Me.Protocol = protocol
      Me.Path = path
    End Sub

    ''' <summary>
    ''' Builds a credential from this collection's own server, protocol and path and stores it,
    ''' replacing any earlier one for the same user.
    ''' </summary>
    Public Function AddLoginCredential(ByVal userName As String, ByVal password As Char()) As LoginCredentials
      Dim loginCredential As New LoginCredentials(Me.Server, Me.Protocol, Me.Path, userName, password)
      Me.Item(userName) = loginCredential
      Return loginCredential
    End Function

    ''' <summary>
    ''' Stores an existing credential object without copying it. When admin credentials are handed
    ''' to other users, both users then hold the same object.
    ''' </summary>
    Friend Sub AddLoginCredential(UserName As String, lc As LoginCredentials)
      Me.Item(UserName) = lc
    End Sub
    ''' <summary>
    ''' Returns a snapshot list in the dictionary's enumeration order. Find takes the first entry of
    ''' that order for the wildcard user.
    ''' </summary>
    Public Function GetLoginCredentials() As List(Of LoginCredentials)
      Return _loginCredentials.Values.ToList
    End Function

    ''' <summary>
    ''' A lookup returns Nothing for an unknown user. Setting Nothing removes the entry, and any
    ''' other value adds or replaces it.
    ''' </summary>
    Default Public Property Item(ByVal userName As String) As LoginCredentials
      Get
        Dim processedUserName As String = ProcessUserName(userName)
        Return If(_loginCredentials.ContainsKey(processedUserName), _loginCredentials(processedUserName), Nothing)
      End Get
      Set(ByVal value As LoginCredentials)
        Dim processedUserName As String = ProcessUserName(userName)
        If value Is Nothing Then
          _loginCredentials.Remove(processedUserName)
        Else
          If _loginCredentials.ContainsKey(processedUserName) Then
            _loginCredentials(processedUserName) = value
          Else
            _loginCredentials.Add(processedUserName, value)
          End If
        End If
      End Set
    End Property

    ''' <summary>
    ''' User names are only mapped from Nothing to an empty string. Case is kept, so "Bob" and "bob"
    ''' are separate keys, unlike servers, paths and protocols.
    ''' </summary>
    Protected Shared Function ProcessUserName(ByVal userName As String) As String
      Return If(userName, String.Empty)
    End Function
  End Class

  ''' <summary>
  ''' Maps normalized paths to the credential collections of one server and protocol.
  ''' </summary>
  Protected Class PathCollection
    Private _paths As New Dictionary(Of String, LoginCredentialCollection)
    Public ReadOnly Protocol As String
    Public ReadOnly Server As String

    Public Sub New(ByVal server As String, ByVal protocol As String)
      Me.Server = server
      Me.Protocol = protocol
    End Sub

    ''' <summary>
    ''' Test without side effects. Find uses it so that probing path prefixes never adds entries.
    ''' </summary>
    Public Function ContainsPath(ByVal path As String) As Boolean
      Return _paths.ContainsKey(ProcessPath(path))
    End Function
    ''' <summary>
    ''' Flattens the credentials of every path into one list.
    ''' </summary>
    Public Function GetLoginCredentials() As List(Of LoginCredentials)
      Dim l1 As New List(Of LoginCredentials)
      Dim e As Dictionary(Of String, LoginCredentialCollection).ValueCollection.Enumerator = Me._paths.Values.GetEnumerator
      While e.MoveNext
        l1.AddRange(e.Current.GetLoginCredentials)
      End While
      Return l1
    End Function

    ''' <summary>
    ''' Get-or-create: an unknown path adds an empty collection, so reading through this indexer
    ''' always returns an object and grows the map. The new collection keeps the raw path, while its
    ''' key is normalized.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal path As String) As LoginCredentialCollection
      Get
        Dim processedPath As String = ProcessPath(path)
        If _paths.ContainsKey(processedPath) Then
          Return _paths(processedPath)
        Else
          Dim loginCredentialCollection As New LoginCredentialCollection(Me.Server, Me.Protocol, path)
          _paths.Add(processedPath, loginCredentialCollection)
          Return loginCredentialCollection
        End If
      End Get
    End Property

    ''' <summary>
    ''' Makes the key independent of case and separator: "\Docs\Sub" becomes "/docs/sub", and
    ''' Nothing becomes an empty string.
    ''' </summary>
    Protected Friend Shared Function ProcessPath(ByVal path As String) As String
      Return (If(path, String.Empty)).ToLowerInvariant().Replace("\", "/")
    End Function
  End Class

  ''' <summary>
  ''' Maps normalized protocols to the path collections of one server.
  ''' </summary>
  Protected Class ProtocolCollection
    Private _protocols As New Dictionary(Of String, PathCollection)
    Public ReadOnly Server As String

    Public Sub New(ByVal server As String)
      Me.Server = server
    End Sub
    Public Function GetLoginCredentials() As List(Of LoginCredentials)
      Dim l1 As New List(Of LoginCredentials)
      Dim e As Dictionary(Of String, PathCollection).ValueCollection.Enumerator = Me._protocols.Values.GetEnumerator
      While e.MoveNext
        l1.AddRange(e.Current.GetLoginCredentials)
      End While
      Return l1
    End Function

    ''' <summary>
    ''' Get-or-create like PathCollection.Item, but here the new PathCollection receives the
    ''' normalized protocol.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal protocol As String) As PathCollection
      Get
        Dim processedProtocol As String = ProcessProtocol(protocol)
        If _protocols.ContainsKey(processedProtocol) Then
          Return _protocols(processedProtocol)
        Else
          Dim pathCollection As New PathCollection(Me.Server, processedProtocol)
          _protocols.Add(processedProtocol, pathCollection)
          Return pathCollection
        End If
      End Get
    End Property

    ''' <summary>
    ''' Lower-cases the protocol, then folds every protocol starting with "cmis" into one key:
    ''' "CMIS-Atom" and "cmisbrowser" both become "cmis".
    ''' </summary>
    Protected Shared Function ProcessProtocol(ByVal protocol As String) As String
      Dim lProtocol As String = (If(protocol, String.Empty)).ToLowerInvariant()
      Return If(lProtocol.StartsWith("cmis"), "cmis", lProtocol)
    End Function
  End Class

  ''' <summary>
  ''' Root of the credential tree: server, then protocol, then path, then user name.
  ''' </summary>
  Protected Class ServerCollection
    Private _servers As New Dictionary(Of String, ProtocolCollection)

    Public Sub Clear()
      _servers.Clear()
    End Sub

    ''' <summary>
    ''' Finds the most specific credential by trying ever shorter prefixes of the server and of the
    ''' path.
    ''' </summary>
    Public Function Find(ByVal server As String,
                         ByVal protocol As String,
                         ByVal path As String,
                         ByVal userName As String) As LoginCredentials
      ' Splits text into alternating runs of separators and of other characters. Prefixes can then
      ' be cut at separator boundaries, with or without a trailing separator.
      Dim rxConstSeparatorsOrContent As New Regex("([\\\/]+|[^\\\/]+)", RegexOptions.Singleline)
      ' Example: "\\Srv\Share\Dir" normalizes to "//srv/share/dir" and splits into "//", "srv",
      ' "/", "share", "/", "dir". The loop below tries "//srv/share/dir", "//srv/share/",
      ' "//srv/share", "//srv/", "//srv" and "//" in that order.
      Dim srvrNames As String() = (From m As Match In rxConstSeparatorsOrContent.Matches(ProcessServer(server)) Select m.Value).ToArray
      Dim pathNames As String() = (From m As Match In rxConstSeparatorsOrContent.Matches(PathCollection.ProcessPath(path)) Select m.Value).ToArray
      ' An empty or Nothing path gives no tokens. The single empty string still lets j = 1 probe
      ' the path key "".
      If pathNames.Length = 0 Then pathNames = {String.Empty}

      ' The server key is checked with ContainsKey first, so unknown servers are not added by the
      ' get-or-create indexer. The protocol indexer below does add an empty PathCollection when
      ' the protocol is missing.
      For i As Integer = srvrNames.Length To 1 Step -1
        server = String.Join(Nothing, srvrNames, 0, i)
        If Me._servers.ContainsKey(server) Then
          With Me.Item(server).Item(protocol)
            ' Paths are probed the same way, from longest to shortest. For each server prefix, all
            ' path prefixes are tried before the server is shortened.
            For j As Integer = pathNames.Length To 1 Step -1
              path = String.Join(Nothing, pathNames, 0, j)
              If .ContainsPath(path) Then
                With .Item(path)
                  ' With the wildcard user, any credential at the path matches. Otherwise only the
                  ' exact user name matches, and a miss moves on to the next shorter path.
                  Select Case userName
                    Case csAnyUser
                      With .GetLoginCredentials
                        If .Count > 0 Then Return .Item(0)
                      End With
                    Case Else
                      Dim loginCredential As LoginCredentials = .Item(userName)
                      If Not loginCredential Is Nothing Then Return loginCredential
                  End Select
                End With
              End If
            Next
          End With
        End If
      Next
      ' Nothing when no server and path prefix holds a matching credential.
      Return Nothing
    End Function

    ''' <summary>
    ''' Flattens every credential under every server, protocol and path.
    ''' </summary>
    Public Function GetLoginCredentials() As List(Of LoginCredentials)
      Dim l1 As New List(Of LoginCredentials)
      Dim e As Dictionary(Of String, ProtocolCollection).ValueCollection.Enumerator = Me._servers.Values.GetEnumerator
      While e.MoveNext
        l1.AddRange(e.Current.GetLoginCredentials)
      End While
      Return l1
    End Function

    ''' <summary>
    ''' Get-or-create on the normalized server. The new ProtocolCollection keeps the raw server
    ''' text.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal server As String) As ProtocolCollection
      Get
        Dim processedServer As String = ProcessServer(server)
        If _servers.ContainsKey(processedServer) Then
          Return _servers(processedServer)
        Else
          Dim protocolCollection As ProtocolCollection = New ProtocolCollection(server)
          _servers.Add(processedServer, protocolCollection)
          Return protocolCollection
        End If
      End Get
    End Property

    ''' <summary>
    ''' Same normalization as for paths: "\\SRV\Share" becomes "//srv/share".
    ''' </summary>
    Protected Shared Function ProcessServer(ByVal server As String) As String
      Return (If(server, String.Empty)).ToLowerInvariant().Replace("\", "/")
    End Function
  End Class

  ''' <summary>
  ''' Returns an existing UserVariable with equal key and value, or adds a new one, so equal pairs
  ''' share one object.
  ''' </summary>
  Private Class VariablesFlyWeightCollection
    Inherits VariablesCollection
    Public Function GetOrCreateFlyWeight(ByVal k As String,
                                         ByVal v As String) As UserVariable
      ' Scans the whole set, comparing key and value with String.Equals. That comparison is
      ' ordinal and treats two Nothing values as equal.
      Dim var = (From uv As UserVariable In _vars
                 Where String.Equals(uv.Key, k) AndAlso String.Equals(uv.Value, v)
                 Select uv)?.FirstOrDefault

      If var Is Nothing Then
        var = New UserVariable(k, v)
        Add(var)
      End If

      Return var
    End Function
  End Class
  ''' <summary>
  ''' Set of UserVariable in which UserVariable.Equals judges duplicates, so the same key may appear
  ''' with several values.
  ''' </summary>
  Protected Class VariablesCollection

    Protected _vars As New HashSet(Of UserVariable)
    ''' <summary>
    ''' Returns a new list, so changing the list does not touch the set.
    ''' </summary>
    Public ReadOnly Property [ToList] As List(Of UserVariable)
      Get
        Return _vars?.ToList
      End Get
    End Property
    ''' <summary>
    ''' False when an equal key/value pair is already present.
    ''' </summary>
    Public Function Add(ByVal v As UserVariable) As Boolean
      Return _vars.Add(v)
    End Function

    ''' <summary>
    ''' Adds every item not yet present. Returns False only for Nothing.
    ''' </summary>
    Public Function AddAll(ByVal vars As ICollection(Of UserVariable)) As Boolean
      If vars Is Nothing Then Return False
      _vars.UnionWith(vars)
      Return True
    End Function

    ''' <summary>
    ''' Replaces the contents with a snapshot of the other collection. Nothing leaves this
    ''' collection as it is and returns False.
    ''' </summary>
    Public Function Copy(vars As VariablesCollection) As Boolean
      If vars Is Nothing Then Return False
      _vars.Clear()
      _vars.UnionWith(vars.ToList)
      Return True
    End Function

    Public Function Add(ByVal k As String, ByVal v As String) As Boolean
      Return Add(New UserVariable(k, v))
    End Function

    Public Function Remove(ByVal v As UserVariable) As Boolean
      Return _vars.Remove(v)
    End Function

    ''' <summary>
    ''' Returns all variables with that key, each with its own value, or an empty list when none
    ''' match.
    ''' </summary>
    Public Function Find(ByVal k As String) As List(Of UserVariable)
      Return (From v As UserVariable In _vars
             Where v.Key.Equals(k)
             Select v)?.ToList
    End Function
    Public Sub Clear()
      _vars.Clear()
    End Sub

    ''' <summary>
    ''' True when any variable has the key, whatever its value.
    ''' </summary>
    Public Function Contains(ByVal key As String) As Boolean
      Return _vars.Any(Function(v) v.Key.Equals(key))
    End Function
  End Class


  ''' <summary>
  ''' Key/value pair fixed once built and compared by value. Equals and GetHashCode both use Key and
  ''' Value, so it works as a HashSet element.
  ''' </summary>
  <Serializable()>
  Public Class UserVariable
    Implements ISerializable
    Public ReadOnly Key As String
    Public ReadOnly Value As String
    Public Sub New(ByVal k As String, ByVal v As String)
      Key = k
      Value = v
    End Sub
    Public Overrides Function Equals(obj As Object) As Boolean
      Dim uv As UserVariable = TryCast(obj, UserVariable)
      If uv Is Nothing Then Return False
      Return Key = uv.Key AndAlso
             Value = uv.Value
    End Function
    Public Overrides Function GetHashCode() As Integer
      Return (Key, Value).GetHashCode
    End Function
    ''' <summary>
    ''' Reads the two strings that GetObjectData writes under "Key" and "Value".
    ''' </summary>
    Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      Me.New(info.GetString("Key"), info.GetString("Value"))
    End Sub
    Protected Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      info.AddValue("Key", Me.Key)
      info.AddValue("Value", Me.Value)
    End Sub
    Private Sub ISerializable_GetObjectData(info As SerializationInfo, context As StreamingContext) Implements ISerializable.GetObjectData
      Me.GetObjectData(info, context)
    End Sub
  End Class

  ' V6.1.0 Puffer für EmailSettings 
  <Serializable()>
  Public Class UserEmailSettings
    Implements ISerializable
    ''' <summary>
    ''' The fields are Protected Friend so that Service can overwrite them one by one from the
    ''' USERPSWDST09 table while the properties stay read-only.
    ''' </summary>
    Protected Friend _auth As Boolean
    Protected Friend _autoZip As Boolean
    Protected Friend _makeDOVE As Boolean
    Protected Friend _doveMaskOut As String
    Protected Friend _doveMaskIn As String
    Protected Friend _senderName As String
    Protected Friend _imapFilter As String
    Protected Friend _imapFolder As String
    Protected Friend _mailServerReference As Boolean
    Protected Friend _protocol As String
    ''' <summary>
    ''' All flags False and all strings empty.
    ''' </summary>
    Public Sub New()
      Me.New(False, False, False, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, False, String.Empty)
    End Sub
    Public Sub New(auth As Boolean,
                   autoZip As Boolean,
                   makeDOVE As Boolean,
                   doveMaskOut As String,
                   doveMaskIn As String,
                   senderName As String,
                   imapFilter As String,
                   imapFolder As String,
                   mailServerReference As Boolean,
                   protocol As String)
      _auth = auth
      _autoZip = autoZip
      _makeDOVE = makeDOVE
      _doveMaskOut = doveMaskOut
      _doveMaskIn = doveMaskIn
      _senderName = senderName
      _imapFilter = imapFilter
      _imapFolder = imapFolder
      _mailServerReference = mailServerReference
      _protocol = protocol
    End Sub
    ''' <summary>
    ''' Overload for numeric data. Each Short is True when non-zero. mailServerReference goes
    ''' through CDbl, so "0" gives False, "1" or "2.5" give True, and text that isn't a number
    ''' throws InvalidCastException.
    ''' </summary>
    Public Sub New(auth As Short,
                   autoZip As Short,
                   makeDOVE As Short,
                   doveMaskOut As String,
                   doveMaskIn As String,
                   senderName As String,
                   imapFilter As String,
                   imapFolder As String,
                   mailServerReference As String,
                   protocol As String)
      Me.New(auth <> 0,
             autoZip <> 0,
             makeDOVE <> 0,
             doveMaskOut,
             doveMaskIn,
             senderName,
             imapFilter,
             imapFolder,
             Not (CDbl(mailServerReference) = 0),
             protocol)
    End Sub
    Public ReadOnly Property Auth As Boolean
      Get
        Return _auth
      End Get
    End Property
    Public ReadOnly Property AutoZip As Boolean
      Get
        Return _autoZip
      End Get
    End Property
    Public ReadOnly Property MakeDOVE As Boolean
      Get
        Return _makeDOVE
      End Get
    End Property
    Public ReadOnly Property DoveMaskOut As String
      Get
        Return _doveMaskOut
      End Get
    End Property
    Public ReadOnly Property DoveMaskIn As String
      Get
        Return _doveMaskIn
      End Get
    End Property
    Public ReadOnly Property SenderName As String
      Get
        Return _senderName
      End Get
    End Property
    Public ReadOnly Property ImapFilter As String
      Get
        Return _imapFilter
      End Get
    End Property
    Public ReadOnly Property ImapFolder As String
      Get
        Return _imapFolder
      End Get
    End Property
    Public ReadOnly Property MailServerReference As Boolean
      Get
        Return _mailServerReference
      End Get
    End Property
    Public ReadOnly Property Protocol As String
      Get
        Return _protocol
      End Get
    End Property

    ''' <summary>
    ''' Reads the values under the public property names that GetObjectData below writes.
    ''' </summary>
    Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      Me.New(
          info.GetBoolean("Auth"),
          info.GetBoolean("AutoZip"),
          info.GetBoolean("MakeDOVE"),
          info.GetString("DoveMaskOut"),
          info.GetString("DoveMaskIn"),
          info.GetString("SenderName"),
          info.GetString("ImapFilter"),
          info.GetString("ImapFolder"),
          info.GetBoolean("MailServerReference"),
          info.GetString("Protocol")
        )
    End Sub
    ''' <summary>
    ''' Writes every public property by reflection under its own name. Renaming a property therefore
    ''' breaks the constructor above, and any public property added here or in a derived class is
    ''' also written.
    ''' </summary>
    Protected Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      Dim properties() As Reflection.PropertyInfo = Me.GetType.GetProperties
      For Each pi As Reflection.PropertyInfo In properties
        info.AddValue(pi.Name, pi.GetValue(Me))
      Next
    End Sub

    Private Sub ISerializable_GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext) Implements ISerializable.GetObjectData
      Me.GetObjectData(info, context)
    End Sub
    ''' <summary>
    ''' Value equality over all ten properties, with strings compared by the VB = operator.
    ''' </summary>
    Public Overrides Function Equals(obj As Object) As Boolean
      Dim other As UserEmailSettings = TryCast(obj, UserEmailSettings)
      If other Is Nothing Then Return False
      Return Auth = other.Auth AndAlso
          AutoZip = other.AutoZip AndAlso
          MakeDOVE = other.MakeDOVE AndAlso
          DoveMaskOut = other.DoveMaskOut AndAlso
          DoveMaskIn = other.DoveMaskIn AndAlso
          SenderName = other.SenderName AndAlso
          ImapFilter = other.ImapFilter AndAlso
          ImapFolder = other.ImapFolder AndAlso
          MailServerReference = other.MailServerReference AndAlso
          Protocol = other.Protocol
    End Function
    ''' <summary>
    ''' The ten values are hashed as an eight-element tuple whose last element nests the remaining
    ''' three.
    ''' </summary>
    Public Overrides Function GetHashCode() As Integer
      Return (Auth, AutoZip, MakeDOVE,
               DoveMaskOut, DoveMaskIn, SenderName,
               ImapFilter, (ImapFolder, MailServerReference, Protocol)).GetHashCode
    End Function

    ''' <summary>
    ''' Overwrites this instance in place, so every holder of it sees the change. Nothing is
    ''' ignored.
    ''' </summary>
    Public Sub Copy(ByVal elem As UserEmailSettings)
      If elem Is Nothing Then Return
      _auth = elem._auth
      _autoZip = elem._autoZip
      _makeDOVE = elem._makeDOVE
      _doveMaskIn = elem._doveMaskIn
      _doveMaskOut = elem._doveMaskOut
      _senderName = elem._senderName
      _imapFilter = elem._imapFilter
      _imapFolder = elem._imapFolder
      _mailServerReference = elem._mailServerReference
      _protocol = elem._protocol
    End Sub
  End Class

  ' V6.1.0 Puffer für RSSFeeds
  <Serializable()>
  Public Class UserRSSFeeds
    Inherits HashSet(Of String)
    ''' <summary>
    ''' Returns a new set with the same URLs, so later changes to one don't affect the other.
    ''' </summary>
    Friend Function Copy() As UserRSSFeeds
      Dim er As New UserRSSFeeds
      For Each feed As String In Me
        er.Add(feed)
      Next
      Return er
    End Function

    ''' <summary>
    ''' Adds into the current set without clearing it. URLs already present are skipped by the
    ''' HashSet.
    ''' </summary>
    Friend Sub Copy(strings As ICollection(Of String))
      For Each feed As String In strings
        Me.Add(feed)
      Next
    End Sub
  End Class

  ' V6.6.3 Puffer für Websides
  <Serializable()>
  Public Class UserWebsites
    Inherits List(Of Tuple(Of String, String))
    ''' <summary>
    ''' Returns a new list holding the same tuple objects. Tuple items can't be changed.
    ''' </summary>
    Friend Function Copy() As UserWebsites
      Dim er As New UserWebsites
      For Each website As Tuple(Of String, String) In Me
        er.Add(website)
      Next
      Return er
    End Function

    ''' <summary>
    ''' Appends to the current list, keeping order and duplicates.
    ''' </summary>
    Friend Sub Copy(tuples As ICollection(Of Tuple(Of String, String)))
      For Each website As Tuple(Of String, String) In tuples
        Me.Add(website)
      Next
    End Sub
  End Class

  ' Restricts the types read by Import to those written by Export
  Private NotInheritable Class ImportTypeBinder
    Inherits SerializationBinder
    ''' <summary>
    ''' Resolves the type from the stream with throwOnError False. It accepts only UserPasswordInfo
    ''' and derived types, types declared inside UserPasswordInfo, primitives, String and Tuple(Of
    ''' String, String). Any other type, including one that can't be resolved, throws
    ''' SerializationException, and Import's Catch ends the import.
    ''' </summary>
    Public Overrides Function BindToType(assemblyName As String, typeName As String) As Type
      Dim t As Type = Type.GetType(typeName & ", " & assemblyName, False)
      If t IsNot Nothing AndAlso
         (GetType(UserPasswordInfo).IsAssignableFrom(t) OrElse
          t.DeclaringType Is GetType(UserPasswordInfo) OrElse
          t.IsPrimitive OrElse
          t Is GetType(String) OrElse
          t Is GetType(Tuple(Of String, String))) Then
        Return t
      End If
      Throw New SerializationException("Unexpected type in user data: " & typeName)
    End Function
  End Class

#End Region


  ''' <summary>
  ''' Sets only the identity fields. Credentials, variables and the other collections start empty
  ''' from their field initializers.
  ''' </summary>
  Protected Sub New(service As Service,
                    firm As String,
                    userName As String,
                    passwordHash As Byte(),
                    isAdmin As Boolean,
                    designation As String)
    _service = service
    _firm = firm
    _isAdmin = isAdmin
    _passwordHash = passwordHash
    _userName = userName
    _designation = designation
  End Sub

  ''' <summary>
  ''' Deserialization entry point: wraps the info in SerializationInfoHelper and delegates.
  ''' </summary>
  Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
    Me.New(New SerializationInfoHelper(info))
  End Sub

  ''' <summary>
  ''' Every deserialized instance is bound to the shared Service singleton. Credentials are re-added
  ''' one by one through the tree, so their keys are normalized again and each password goes into a
  ''' new SecureString.
  ''' </summary>
  Protected Sub New(info As SerializationInfoHelper)
    Me.New(
        UserPasswordInfo.Service._singleton,
        info.GetString("Firm"),
        info.GetString("UserName"),
        FromBase64String(info.GetString("PasswordHash")),
        info.GetBoolean("IsAdmin"),
        info.GetString("UserDesignation")
      )
    For Each cred As LoginCredentials In GetValue(Of LoginCredentials)(info, "LoginCredentials")
      Dim pwdArray As List(Of Char) = cred.ConvertPasswordToCharList()
      ' A password with no characters is passed as Nothing, so the new credential has no password
      ' at all.
      Me._credentials(cred.Server)(cred.Protocol)(cred.Path).AddLoginCredential(cred.UserName, If(pwdArray.Count > 0, pwdArray.ToArray, Nothing))
      pwdArray = Nothing
    Next cred
    Me._variables.AddAll(GetValue(Of UserVariable)(info, "Variables"))
    ' Copies into the instance created by the field initializer rather than replacing it.
    Me._emailSettings.Copy(info.GetValue(Of UserEmailSettings)("EmailSettings"))
    Me._rssFeeds.Copy(GetValue(Of String)(info, "RSSFeeds"))
    Me._websites.Copy(GetValue(Of Tuple(Of String, String))(info, "Websites"))
  End Sub

  ''' <summary>
  ''' Writes the identity fields, then each collection as a count plus indexed entries; the names
  ''' must match the reading constructor. The hash is stored as Base64 text, or Nothing when there
  ''' is no hash.
  ''' </summary>
  Protected Overridable Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
    info.AddValue("Firm", Me.Firm)
    info.AddValue("UserName", Me.UserName)
    info.AddValue("PasswordHash", If(Me.PasswordHash Is Nothing, Nothing, Convert.ToBase64String(Me.PasswordHash)))
    info.AddValue("IsAdmin", Me.IsAdmin)
    info.AddValue("UserDesignation", Me.UserDesegnation)
    ' Shared credentials are included too, since GetLoginCredentials merges both trees. On
    ' reading, they all land in _credentials.
    AddValue(info, "LoginCredentials", Me.GetLoginCredentials)
    AddValue(info, "Variables", Me.GetVariables)
    info.AddValue("EmailSettings", Me.EmailSettings, GetType(UserEmailSettings))
    AddValue(info, "RSSFeeds", Me.GetRssFeeds)
    AddValue(info, "Websites", Me.GetWebsites)
  End Sub
  ''' <summary>
  ''' Same flattening scheme as LoginCredentials.AddValue: "Websites" with two tuples writes
  ''' WebsitesCount = 2, Websites[0] and Websites[1].
  ''' </summary>
  Private Sub AddValue(Of T)(info As SerializationInfo, name As String, array As List(Of T))
    info.AddValue(name + "Count", array.Count)
    For i As Integer = 0 To array.Count - 1
      info.AddValue(name & "[" & i & "]", array(i), GetType(T))
    Next
  End Sub
  ''' <summary>
  ''' Reads count-plus-indexed entries through the helper. A count of zero gives an empty array.
  ''' </summary>
  Private Function GetValue(Of T)(info As SerializationInfoHelper, name As String) As T()
    Dim count As Integer = info.GetInt32(name + "Count")

    If count > 0 Then
      Dim ret As T() = CType(Array.CreateInstance(GetType(T), count), T())

      For i As Integer = 0 To count - 1
        ret(i) = CType(info.GetValue(name & "[" & i & "]", GetType(T)), T)
      Next
      Return ret
    Else
      Return {}
    End If
  End Function
  Private Sub ISerializable_GetObjectData(info As SerializationInfo, context As StreamingContext) Implements ISerializable.GetObjectData
    Me.GetObjectData(info, context)
  End Sub

  ''' <summary>
  ''' Finds the most specific credential through ServerCollection.Find inside the service's critical
  ''' section. userName defaults to the wildcard, which returns any user's credential at the
  ''' best-matching server and path. Only _credentials is searched, not _sharedCredentials.
  ''' </summary>
  Default Public Overloads ReadOnly Property Credentials(ByVal server As String,
                                                         ByVal protocol As String,
                                                         ByVal path As String,
                                                         Optional ByVal userName As String = csAnyUser) As LoginCredentials
    Get
      Dim CRITICAL_SECTION_TAKEN As Boolean = False
      Try
        ' Monitor.Enter sets the flag, and the Finally block releases only a lock that was taken.
        Me._service.BeginCriticalSection(CRITICAL_SECTION_TAKEN)
        Return Me._credentials.Find(server, protocol, path, userName)
      Finally
        If CRITICAL_SECTION_TAKEN Then Me._service.EndCriticalSection()
      End Try
    End Get
  End Property

  ''' <summary>
  ''' Per-user credential tree, filled from USERPSWDST06 rows, from admin users and by Import.
  ''' </summary>
  Protected ReadOnly _credentials As New ServerCollection

  ''' <summary>
  ''' This collection must not be cleared. 
  ''' </summary>
  Protected ReadOnly _sharedCredentials As New ServerCollection
  ''' <summary>
  ''' Updated in place by Copy and by field writes in Service, so references obtained through
  ''' EmailSettings see later updates.
  ''' </summary>
  Protected _emailSettings As New UserEmailSettings ' V6.1.0 Die Struktur durch die Klasse UserEmailSettings ersetzt
  ''' <summary>
  ''' Import replaces this object with a copy, so a reference obtained earlier through RSSFeeds does
  ''' not show imported feeds.
  ''' </summary>
  Protected _rssFeeds As New UserRSSFeeds
  ''' <summary>
  ''' Import also replaces this list with a copy.
  ''' </summary>
  Protected _websites As New UserWebsites

  ''' <summary>
  ''' Service that owns this instance; its sync object guards reads of the collections.
  ''' </summary>
  Protected _service As Service
  ''' <summary>
  ''' An empty or Nothing key returns all variables; any other key returns only the variables with
  ''' that key. Both cases return new lists.
  ''' </summary>
  Public ReadOnly Property Variables(Optional ByVal key As String = "") As List(Of UserVariable)
    Get
      Dim CRITICAL_SECTION_TAKEN As Boolean = False
      Try
        Me._service.BeginCriticalSection(CRITICAL_SECTION_TAKEN)

        Return If(String.IsNullOrEmpty(key),
                  _variables.ToList,
                  _variables.Find(key))
      Finally
        ' Called even when Enter did not take the lock. EndCriticalSection swallows the exception
        ' that Monitor.Exit raises in that case.
        Me._service.EndCriticalSection()
      End Try
    End Get
  End Property
  ''' <summary>
  ''' Filled from USERPSWDST10 through the flyweight pool, and from admin users.
  ''' </summary>
  Protected ReadOnly _variables As New VariablesCollection

  ''' <summary>
  ''' Returns the held settings object itself, not a copy.
  ''' </summary>
  Public ReadOnly Property EmailSettings As UserEmailSettings
    Get
      Dim CRITICAL_SECTION_TAKEN As Boolean = False
      Try
        Me._service.BeginCriticalSection(CRITICAL_SECTION_TAKEN)
        Return _emailSettings
      Finally
        Me._service.EndCriticalSection()
      End Try
    End Get
  End Property

  Public ReadOnly Property RSSFeeds As UserRSSFeeds
    Get
      Dim CRITICAL_SECTION_TAKEN As Boolean = False
      Try
        Me._service.BeginCriticalSection(CRITICAL_SECTION_TAKEN)
        Return Me._rssFeeds
      Finally
        Me._service.EndCriticalSection()
      End Try
    End Get
  End Property

  Public ReadOnly Property Websites As UserWebsites
    Get
      Dim CRITICAL_SECTION_TAKEN As Boolean = False
      Try
        Me._service.BeginCriticalSection(CRITICAL_SECTION_TAKEN)
        Return Me._websites
      Finally
        Me._service.EndCriticalSection()
      End Try
    End Get
  End Property

  Public ReadOnly Property UserDesegnation As String
    Get
      Return Me._designation
    End Get
  End Property
  Public ReadOnly Property Firm As String
    Get
      Return Me._firm
    End Get
  End Property
  ''' <summary>
  ''' Returns Nothing for empty or malformed Base64, so a damaged hash doesn't stop deserialization.
  ''' </summary>
  Private Shared Function FromBase64String(base64 As String) As Byte()
    If String.IsNullOrEmpty(base64) Then Return Nothing
    Try
      Return Convert.FromBase64String(base64)
    Catch ex As Exception
      Return Nothing
    End Try
  End Function
  ''' <summary>
  ''' Own credentials first, then shared ones, in a new list on each call.
  ''' </summary>
  Public Function GetLoginCredentials() As List(Of LoginCredentials)
    Dim l As List(Of LoginCredentials) = Me._credentials.GetLoginCredentials
    l.AddRange(Me._sharedCredentials.GetLoginCredentials)
    Return l
  End Function

  Public Function GetVariables() As List(Of UserVariable)
    Return Me._variables.ToList
  End Function

  Public Function GetRssFeeds() As List(Of String)
    Return Me._rssFeeds.ToList
  End Function

  Public Function GetWebsites() As List(Of Tuple(Of String, String))
    Return Me._websites.ToList
  End Function

  Public ReadOnly Property IsAdmin As Boolean
    Get
      Return Me._isAdmin
    End Get
  End Property
  ''' <summary>
  ''' Set from the "¤Admin¤" marker in CNSTPROFILEBER, or copied by Import.
  ''' </summary>
  Protected _isAdmin As Boolean
  Public ReadOnly Property PasswordHash As Byte()
    Get
      Return Me._passwordHash
    End Get
  End Property
  ''' <summary>
  ''' Hash bytes decoded from Base64; Nothing when the column or entry is empty.
  ''' </summary>
  Private _passwordHash As Byte()
  Public ReadOnly Property UserName As String
    Get
      Return Me._userName
    End Get
  End Property
  ''' <summary>
  ''' Key of this user in the service's per-firm dictionary.
  ''' </summary>
  Private _userName As String
  Private _designation As String
  Private _firm As String

#Region "Class 'Service' and Co"
  ''' <summary>
  ''' Win32 error codes returned by WNetAddConnection2. WNetAddConnection also returns
  ''' ERROR_ACCESS_DENIED and ERROR_BAD_NET_NAME itself, before calling the API.
  ''' </summary>
  Public Enum enumWNetAddConnectionResult As Integer
    SUCCESS = 0
    ERROR_ACCESS_DENIED = 5
    ERROR_BAD_DEV_TYPE = 66
    ERROR_BAD_NET_NAME = 67
    ERROR_ALREADY_ASSIGNED = 85
    ERROR_INVALID_PASSWORD = 86
    ERROR_BUSY = 170
    ERROR_CANCELLED = 1223
    ERROR_CANNOT_OPEN_PROFILE = 1205
    ERROR_BAD_PROFILE = 1206
    ERROR_DEVICE_ALREADY_REMEMBERED = 1202
    ERROR_NO_NET_OR_BAD_PATH = 1203
    ERROR_BAD_PROVIDER = 1204
    ERROR_BAD_DEVICE = 1200
    ERROR_EXTENDED_ERROR = 1208
  End Enum

  ''' <summary>
  ''' Owns the per-firm user caches and is reached through Singleton. One sync object serializes
  ''' loading, updates and reads. Subclasses supply the data through GetCurrentUserPswdData and may
  ''' override creation and caching.
  ''' </summary>
  Public Class Service
    Private Enum enumResource As Integer
      RESOURCE_CONNECTED = 1
      RESOURCE_REMEMBERED = 3
      RESOURCE_GLOBALNET = 2
    End Enum
    Private Enum enumResourceDisplayType As Integer
      RESOURCEDISPLAYTYPE_DOMAIN = 1
      RESOURCEDISPLAYTYPE_GENERIC = 0
      RESOURCEDISPLAYTYPE_SERVER = 2
      RESOURCEDISPLAYTYPE_SHARE = 3
    End Enum
    Private Enum enumResourceType As Integer
      RESOURCETYPE_ANY = 0
      RESOURCETYPE_DISK = 1
      RESOURCETYPE_PRINT = 2
    End Enum
    Private Enum enumResourceUsage As Integer
      RESOURCEUSAGE_CONNECTABLE = 1
      RESOURCEUSAGE_CONTAINER = 2
    End Enum
    ''' <summary>
    ''' Declared with CharSet.Ansi. The password and user name are passed as char arrays that the
    ''' caller must end with a null char.
    ''' </summary>
    <DllImport("mpr.dll", CharSet:=CharSet.Ansi)>
    Private Shared Function WNetAddConnection2(ByVal lpNetResource As NETRESOURCE, <MarshalAs(UnmanagedType.LPArray)> ByVal lpPassword As Char(),
                                               <MarshalAs(UnmanagedType.LPArray)> ByVal lpUserName As Char(), ByVal dwFlags As Integer) As Integer
    End Function

    ''' <summary>
    ''' Sequential layout of four integers followed by four string pointers, passed to
    ''' WNetAddConnection2 as its resource argument.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential)>
    Private Class NETRESOURCE
      Public dwScope As Integer
      Public dwType As Integer
      Public dwDisplayType As Integer
      Public dwUsage As Integer
      <MarshalAs(UnmanagedType.LPStr)>
      Public lpLocalName As String
      <MarshalAs(UnmanagedType.LPStr)>
      Public lpRemoteName As String
      <MarshalAs(UnmanagedType.LPStr)>
      Public lpComment As String
      <MarshalAs(UnmanagedType.LPStr)>
      Public lpProvider As String

      ''' <summary>
      ''' Describes a disk share on the global network with no local drive letter. A Nothing path
      ''' gives a Nothing remote name; otherwise a null character is appended.
      ''' </summary>
      Public Sub New(ByVal uncPath As String)
        ' <MarshalAs(UnmanagedType.LPStr)> is implied for strings, so you need
        ' to an explicit <MarshalAs(UnmanagedType.LPWStr)> for Unicode (and
        ' <MarshalAs(UnmanagedType.LPTStr)> for Unicode/Ansi, though there's no gain
        ' in using the tchar version), though LPStr is the default when used with
        ' DllImport.
        Me.dwScope = enumResource.RESOURCE_GLOBALNET
        Me.dwType = enumResourceType.RESOURCETYPE_DISK
        Me.dwDisplayType = enumResourceDisplayType.RESOURCEDISPLAYTYPE_SHARE
        Me.dwUsage = enumResourceUsage.RESOURCEUSAGE_CONNECTABLE
        Me.lpLocalName = Nothing
        Me.lpComment = Nothing
        Me.lpProvider = Nothing
        If uncPath Is Nothing Then Me.lpRemoteName = Nothing Else Me.lpRemoteName = uncPath & ChrW(0)
      End Sub
    End Class

    ''' <summary>
    ''' Enters the monitor on _syncObject. The lockTaken flag, passed by reference, tells the caller
    ''' whether it must call EndCriticalSection. Since the SyncLock blocks below use the same
    ''' object, the lock is reentrant across them.
    ''' </summary>
    Public Sub BeginCriticalSection(ByRef lockTaken As Boolean)
      Threading.Monitor.Enter(Me._syncObject, lockTaken)
    End Sub

    ''' <summary>
    ''' Returns the per-firm dictionary for a cache key, or Nothing when the key is absent. Setting
    ''' adds or replaces the entry; setting Nothing stores a Nothing entry rather than removing it.
    ''' </summary>
    Default Protected Overridable Property CachedUserPasswordInfos(ByVal cacheKey As String) As Dictionary(Of String, UserPasswordInfo)
      Get
        SyncLock Me._syncObject
          Return If(Me._cachedUserPasswordInfos.ContainsKey(cacheKey), Me._cachedUserPasswordInfos(cacheKey), Nothing)
        End SyncLock
      End Get
      Set(ByVal value As Dictionary(Of String, UserPasswordInfo))
        SyncLock Me._syncObject
          If Me._cachedUserPasswordInfos.ContainsKey(cacheKey) Then
            Me._cachedUserPasswordInfos(cacheKey) = value
          Else
            Me._cachedUserPasswordInfos.Add(cacheKey, value)
          End If
        End SyncLock
      End Set
    End Property

    ''' <summary>
    ''' A new GUID is made each time the type is loaded and prefixes every cache key, so keys differ
    ''' between runs.
    ''' </summary>
    Protected Shared ReadOnly _cacheIdentifierPrefix As String = Guid.NewGuid().ToString("N")

    ''' <summary>
    ''' The cache key is the prefix followed directly by the firm text. A Nothing firm gives just
    ''' the prefix.
    ''' </summary>
    Protected Shared ReadOnly Property CacheKey(ByVal firm As String) As String
      Get
        Return _cacheIdentifierPrefix & firm
      End Get
    End Property

    ''' <summary>
    ''' Drops every firm, so the next access reloads through GetOrCreateUserPasswordInfos.
    ''' </summary>
    Public Overridable Sub ClearCache()
      SyncLock Me._syncObject
        Me._cachedUserPasswordInfos.Clear()
      End SyncLock
    End Sub

    ''' <summary>
    ''' Factory used for every new instance; a subclass can return a derived type.
    ''' </summary>
    Protected Overridable Function CreateUserPasswordInfo(ByVal firm As String, ByVal userName As String,
                                                          ByVal passwordHash As Byte(), ByVal isAdmin As Boolean, ByVal designation As String) As UserPasswordInfo
      Return New UserPasswordInfo(Me, firm, userName, passwordHash, isAdmin, designation)
    End Function

    ''' <summary>
    ''' Swallows any exception from Monitor.Exit, such as when the calling thread does not hold the
    ''' lock.
    ''' </summary>
    Public Sub EndCriticalSection()
      Try
        Threading.Monitor.Exit(Me._syncObject)
      Catch
      End Try
    End Sub

    ''' <summary>
    ''' Returns the user's data as BinaryFormatter bytes, encrypted with the session's provider when
    ''' that session is in crypto mode. An unknown firm or user, a failed encryption or any
    ''' exception gives Nothing.
    ''' </summary>
    Public Function Export(firm As String, userName As String, sessionId As String) As Byte()
      Try
        Dim formatter As New BinaryFormatter
        Dim sessionSetting As Security.SessionSetting = If(String.IsNullOrEmpty(sessionId), Nothing, SessionManager.SessionSetting(sessionId))
        Using ms As New MemoryStream

          ' The indexer throws for an unknown user name, and the Catch below turns that into
          ' Nothing.
          formatter.Serialize(ms, UserPasswordInfos(firm)(userName))

          If Not sessionSetting Is Nothing AndAlso sessionSetting.CryptoMode Then
            Using msCrypt As New MemoryStream
              ' Rewinds before encrypting, since Serialize leaves the position at the end.
              ms.Position = 0
              Return If(sessionSetting.CryptoProvider.EncryptStream(ms, msCrypt), msCrypt.ToArray, Nothing)
            End Using
          Else
            Return ms.ToArray
          End If
        End Using
      Catch
        Return Nothing
      End Try
    End Function

    ''' <summary>
    ''' The base version returns Nothing, which leaves a new firm's cache empty. Subclasses return
    ''' the USERPSWD tables.
    ''' </summary>
    Protected Overridable Function GetCurrentUserPswdData(ByVal firm As String) As DataSet
      Return Nothing
    End Function

    ''' <summary>
    ''' This getter and the ones below throw KeyNotFoundException when the user isn't cached for the
    ''' firm, unlike the UserPasswordInfo property, which creates the user.
    ''' </summary>
    Public Function GetLoginCredentials(firm As String, userName As String) As List(Of LoginCredentials)
      Return UserPasswordInfos(firm)(userName).GetLoginCredentials
    End Function

    Public Function GetUserVariables(firm As String, userName As String) As List(Of UserVariable)
      Return UserPasswordInfos(firm)(userName).GetVariables
    End Function

    Public Function GetRSSFeeds(firm As String, userName As String) As List(Of String)
      Return UserPasswordInfos(firm)(userName).GetRssFeeds
    End Function

    Public Function GetWebsites(firm As String, userName As String) As List(Of Tuple(Of String, String))
      Return UserPasswordInfos(firm)(userName).GetWebsites
    End Function

    Public Function GetUserDesignation(firm As String, user As String) As String
      Return UserPasswordInfos(firm)(user).UserDesegnation
    End Function

    Public Function GetUserEmailSettings(firm As String, userName As String) As UserEmailSettings
      Return UserPasswordInfos(firm)(userName).EmailSettings
    End Function

    ''' <summary>
    ''' Retrieves the user password infos for the given firm. At first use, it calls GetCurrentUserPswdData to retrieve them
    ''' </summary>
    ''' <param name="firm"></param>
    ''' <returns></returns>
    Protected Function GetOrCreateUserPasswordInfos(ByVal firm As String) As Dictionary(Of String, UserPasswordInfo)
      ' The lock is held across the load, so two threads can't load the same firm twice.
      SyncLock Me._syncObject
        Dim userCacheKey As String = Service.CacheKey(firm)
        Dim returnValue As Dictionary(Of String, UserPasswordInfo) = Me.CachedUserPasswordInfos(userCacheKey)
        If returnValue Is Nothing Then
          Dim dsCurrentUserPswd As DataSet = GetCurrentUserPswdData(firm)
          returnValue = New Dictionary(Of String, UserPasswordInfo)
          ' The dictionary is cached before it is filled. A re-entrant call on the same thread
          ' during the update finds it instead of loading again.
          Me.CachedUserPasswordInfos(userCacheKey) = returnValue
          UpdateUserPasswordInfos(firm, returnValue, New HashSet(Of String), dsCurrentUserPswd)
        End If
        Return returnValue
      End SyncLock
    End Function

    ''' <summary>
    ''' Reverses Export: decrypts if the session is in crypto mode, deserializes with
    ''' ImportTypeBinder, then merges the result into the cached user with the same firm and user
    ''' name, creating that user if needed. Every exception is swallowed, which can leave the user
    ''' unchanged or partly merged.
    ''' </summary>
    Public Sub Import(exportedData() As Byte, sessionId As String)
      Try
        If Not exportedData Is Nothing AndAlso exportedData.Length > 0 Then
          Dim sessionSetting As Security.SessionSetting = If(String.IsNullOrEmpty(sessionId), Nothing, SessionManager.SessionSetting(sessionId))
          Using ms As New MemoryStream(exportedData)
            ms.Position = 0
            If Not sessionSetting Is Nothing AndAlso sessionSetting.CryptoMode Then
              Using msDecrypt As New MemoryStream()
                ' On success, the decrypted bytes are copied back into ms and ms is rewound. On
                ' failure, ms is truncated so the length check below skips deserialization.
                If sessionSetting.CryptoProvider.DecryptStream(ms, msDecrypt) Then
                  ms.SetLength(0)
                  msDecrypt.Position = 0
                  msDecrypt.CopyTo(ms)
                  ms.Position = 0
                Else
                  ms.SetLength(0)
                End If
              End Using
            End If
            If ms.Length > 0 Then
              Dim formatter As New BinaryFormatter
              formatter.Binder = New ImportTypeBinder()
              Dim upiImported As UserPasswordInfo = DirectCast(formatter.Deserialize(ms), UserPasswordInfo)
              If Not upiImported Is Nothing Then
                ' The target comes from the cache; the deserialized object only supplies values.
                Dim upiCurrent As UserPasswordInfo = UserPasswordInfo(upiImported.Firm, upiImported.UserName)
                ' The password hash and firm stay as cached. The admin flag, credentials,
                ' variables, e-mail settings, feeds, websites and designation come from the
                ' import.
                upiCurrent._isAdmin = upiImported._isAdmin
                ' Credentials are replaced, not merged. Each one is re-added, so its keys are
                ' normalized and its password goes into a new SecureString.
                upiCurrent._credentials.Clear()
                For Each llc As LoginCredentials In upiImported.GetLoginCredentials
                  Dim pwdArray As List(Of Char) = llc.ConvertPasswordToCharList()
                  upiCurrent._credentials(llc.Server)(llc.Protocol)(llc.Path).AddLoginCredential(llc.UserName, If(pwdArray.Count > 0, pwdArray.ToArray, Nothing))
                  pwdArray = Nothing
                Next llc
                upiCurrent._variables.Copy(upiImported._variables)
                upiCurrent._emailSettings.Copy(upiImported._emailSettings)
                upiCurrent._rssFeeds = upiImported._rssFeeds.Copy
                upiCurrent._websites = upiImported._websites.Copy
                upiCurrent._designation = upiImported._designation
              End If
            End If
          End Using
        End If
      Catch ex As Exception

      End Try
    End Sub

    ''' <summary>
    ''' Drops a whole firm, so the next access reloads it.
    ''' </summary>
    Public Overridable Function Remove(ByVal firm As String) As Boolean
      SyncLock Me._syncObject
        Return Me._cachedUserPasswordInfos.Remove(Service.CacheKey(firm))
      End SyncLock
    End Function

    ''' <summary>
    ''' Loads the firm first if needed, then removes the user. A Nothing user name maps to the empty
    ''' key.
    ''' </summary>
    Public Function Remove(ByVal firm As String, ByVal userName As String) As Boolean
      SyncLock Me._syncObject
        Dim infos As Dictionary(Of String, UserPasswordInfo) = GetOrCreateUserPasswordInfos(firm)
        Return Not infos Is Nothing AndAlso infos.Remove(If(userName, String.Empty))
      End SyncLock
    End Function

    Public Shared ReadOnly Property Singleton As Service
      Get
        Return _singleton
      End Get
    End Property

    ''' <summary>
    ''' With a DataSet, the first cell of its first table is taken as a user name, and that user is
    ''' removed first. The update then creates a fresh instance instead of changing the old one.
    ''' Without a DataSet, this only makes sure the firm is loaded.
    ''' </summary>
    Public Sub UpdateUserPasswordInfos(ByVal firm As String, Optional ByVal dsUserPswd As DataSet = Nothing)
      If dsUserPswd IsNot Nothing Then
        Dim userName As String = CStr(dsUserPswd.Tables(0).Rows(0).Item(0))
        Remove(firm, userName)
      End If
      UpdateUserPasswordInfos(firm, GetOrCreateUserPasswordInfos(firm), New HashSet(Of String), dsUserPswd)
    End Sub

    ''' <summary>
    ''' Merges the rows of the USERPSWD tables into the firm's dictionary, then hands the settings
    ''' of users whose names start with "~" to the other users. Missing tables are skipped. Each
    ''' detail table is filtered by refpkey equal to the user name.
    ''' </summary>
    Protected Overridable Sub UpdateUserPasswordInfos(ByVal firm As String, ByVal userPasswordInfos As Dictionary(Of String, UserPasswordInfo),
                                                      ByVal initializedCredentials As HashSet(Of String), ByVal dsUserPswd As DataSet)
      SyncLock Me._syncObject
        If Not dsUserPswd Is Nothing Then
          Dim tblUserPswd As DataTable = dsUserPswd.Tables("USERPSWD")
          Dim tblST06 As DataTable = dsUserPswd.Tables("USERPSWDST06")
          Dim tblST09 As DataTable = dsUserPswd.Tables("USERPSWDST09")
          Dim tblST10 As DataTable = dsUserPswd.Tables("USERPSWDST10")
          Dim tblST11 As DataTable = dsUserPswd.Tables("USERPSWDST11")
          Dim tblST12 As DataTable = dsUserPswd.Tables("USERPSWDST12")

          If Not tblUserPswd Is Nothing Then
            For Each rowUserPswd As DataRow In tblUserPswd.Rows
              Dim userName As String = CStr(DataFacade.ColValue(rowUserPswd, "PKEY", Nothing, DataRowVersion.Current))
              Dim userDescription As String = CStr(DataFacade.ColValue(rowUserPswd, "BEZEICHNUNG", Nothing, DataRowVersion.Current))
              Dim passwordHash As String = CStr(DataFacade.ColValue(rowUserPswd, "PASSWORDHASH", Nothing, DataRowVersion.Current))
              ' A value that isn't Base64 throws FormatException here, and this method does not
              ' catch it.
              Dim hash As Byte() = If(String.IsNullOrEmpty(passwordHash), Nothing, Convert.FromBase64String(passwordHash))
              ' A user is admin when the profile text contains "¤Admin¤". A Nothing value counts
              ' as not admin.
              Dim isAdmin As Boolean = If(CStr(DataFacade.ColValue(rowUserPswd, "CNSTPROFILEBER", Nothing, DataRowVersion.Current)), String.Empty).Contains("¤Admin¤")
              initializedCredentials.Add(userName)
              ' Doubles single quotes for the DataTable.Select filter: O'Neil becomes O''Neil,
              ' giving refpkey='O''Neil'.
              Dim escapedUserName As String = If(userName, String.Empty).Replace("'", "''")
              Dim currentInfo As UserPasswordInfo = Nothing
              ' An existing instance is updated in place, so references held elsewhere see the new
              ' values.
              If userPasswordInfos.TryGetValue(userName, currentInfo) Then
                currentInfo._firm = firm
                currentInfo._userName = userName
                currentInfo._passwordHash = hash
                currentInfo._isAdmin = isAdmin
                currentInfo._designation = userDescription
              Else
                currentInfo = CreateUserPasswordInfo(firm, userName, hash, isAdmin, userDescription)
                userPasswordInfos.Add(userName, currentInfo)
              End If

              If Not tblST10 Is Nothing Then
                ' Variables are rebuilt from scratch, and rows with a Nothing VARID are skipped.
                currentInfo._variables.Clear()
                For Each rowST10 As DataRow In tblST10.Select("refpkey='" & escapedUserName & "'")
                  Dim varKey = CStr(DataFacade.ColValue(rowST10, "VARID", Nothing, DataRowVersion.Current))
                  Dim varValue = CStr(DataFacade.ColValue(rowST10, "VARVALUE", Nothing, DataRowVersion.Current))
                  Dim fwVar = _sharedUservariables.GetOrCreateFlyWeight(varKey, varValue)
                  If Not varKey Is Nothing Then currentInfo._variables.Add(fwVar)
                Next
              End If

              ' Only the first row per user is used, and only when PROTOKOLL has a value;
              ' otherwise the previous settings stay. Exceptions are swallowed, which can leave
              ' some fields updated and others not.
              If Not tblST09 Is Nothing Then
                Try
                  Dim rowST09 As DataRow = tblST09.Select("refpkey='" & escapedUserName & "'")?.FirstOrDefault
                  If rowST09 IsNot Nothing AndAlso DataFacade.ColValue(rowST09, "PROTOKOLL", Nothing, DataRowVersion.Current) IsNot Nothing Then
                    currentInfo._emailSettings._auth = DataFacade.ColValue(rowST09, "AUTH", 0, DataRowVersion.Current) <> 0
                    currentInfo._emailSettings._autoZip = DataFacade.ColValue(rowST09, "AUTOZIP", 0, DataRowVersion.Current) <> 0
                    currentInfo._emailSettings._makeDOVE = DataFacade.ColValue(rowST09, "MAKEDOVE", 0, DataRowVersion.Current) <> 0
                    currentInfo._emailSettings._doveMaskOut = CStr(DataFacade.ColValue(rowST09, "DOVEMASKOUT", Nothing, DataRowVersion.Current))
                    currentInfo._emailSettings._doveMaskIn = CStr(DataFacade.ColValue(rowST09, "DOVEMASKIN", Nothing, DataRowVersion.Current))
                    currentInfo._emailSettings._senderName = CStr(DataFacade.ColValue(rowST09, "SENDERNAME", Nothing, DataRowVersion.Current))
                    currentInfo._emailSettings._imapFilter = CStr(DataFacade.ColValue(rowST09, "IMAPFILTER", Nothing, DataRowVersion.Current))
                    currentInfo._emailSettings._imapFolder = CStr(DataFacade.ColValue(rowST09, "IMAPFOLDER", Nothing, DataRowVersion.Current))
                    currentInfo._emailSettings._mailServerReference = DataFacade.ColValue(rowST09, "MSR", 0, DataRowVersion.Current) <> 0
                    currentInfo._emailSettings._protocol = CStr(DataFacade.ColValue(rowST09, "PROTOKOLL", Nothing, DataRowVersion.Current))
                  End If
                Catch ex As Exception
                End Try
              End If

              ' Feeds are added to the current set, so URLs already there are kept.
              If Not tblST11 Is Nothing Then
                Try
                  For Each rowST11 As DataRow In tblST11.Select("refpkey='" & escapedUserName & "'")
                    currentInfo._rssFeeds.Add(CStr(DataFacade.ColValue(rowST11, "RSSFEEDURL", Nothing, DataRowVersion.Current)))
                  Next
                Catch ex As Exception
                End Try
              End If

              If Not tblST12 Is Nothing Then
                Try
                  ' Rows are sorted by IDX, so websites are added in their stored order.
                  For Each rowST12 As DataRow In tblST12.Select("refpkey='" & escapedUserName & "'", "IDX")
                    currentInfo._websites.Add(New Tuple(Of String, String)(CStr(DataFacade.ColValue(rowST12, "Name", Nothing, DataRowVersion.Current)), CStr(DataFacade.ColValue(rowST12, "URL", Nothing, DataRowVersion.Current))))
                  Next
                Catch ex As Exception
                End Try
              End If

              If Not tblST06 Is Nothing Then
                Try
                  ' The tree is cleared before the rows are read. An exception in a row stops the
                  ' loop, keeping only the rows added so far.
                  currentInfo._credentials.Clear()
                  For Each rowST06 As DataRow In tblST06.Select("refpkey ='" & escapedUserName & "'")
                    currentInfo._credentials(DataFacade.ColValue(rowST06, "SERVER", Nothing, DataRowVersion.Current))(DataFacade.ColValue(rowST06, "PROTOCOL", Nothing, DataRowVersion.Current))(DataFacade.ColValue(rowST06, "PATH", Nothing, DataRowVersion.Current)).AddLoginCredential(DataFacade.ColValue(rowST06, "USERNAME", Nothing, DataRowVersion.Current), DataFacade.ColValue(rowST06, "PASSWORD", Nothing, DataRowVersion.Current))
                  Next
                Catch
                End Try
              End If
            Next

            ' Settings of the administration users (names starting with "~") are passed on to the other users
            Dim adminUsers As IEnumerable(Of UserPasswordInfo) = From upi As KeyValuePair(Of String, UserPasswordInfo) In userPasswordInfos
                                                          Where upi.Value.UserName.StartsWith("~")
                                                          Select upi.Value

            Dim targetUsers As IEnumerable(Of UserPasswordInfo) = Nothing

            ' When the data set has one user row, only that user receives the admin settings; with
            ' several rows, every user whose name doesn't start with "~" does. Both queries are
            ' lazy and run again in each loop below.
            Dim bIsSingleSessionUser As Boolean = tblUserPswd.Rows.Count = 1
            If bIsSingleSessionUser Then
              Dim sessionUserName = CStr(DataFacade.ColValue(tblUserPswd.Rows(0), "PKEY", Nothing, DataRowVersion.Current))
              targetUsers = From upi As KeyValuePair(Of String, UserPasswordInfo) In userPasswordInfos
                      Where upi.Value.UserName.Equals(sessionUserName)
                      Select upi.Value
            Else
              targetUsers = From upi As KeyValuePair(Of String, UserPasswordInfo) In userPasswordInfos
                      Where Not upi.Value.UserName.StartsWith("~")
                      Select upi.Value
            End If

            ' Union of the admin users' own credentials, without their shared ones.
            ' LoginCredentials has no Equals override, so only the same object appearing twice is
            ' merged.
            Dim adminCredentialLists As IEnumerable(Of List(Of LoginCredentials)) = From adminUser In adminUsers Select adminUser._credentials.GetLoginCredentials
            Dim adminCredentials As New HashSet(Of LoginCredentials)
            For Each l In adminCredentialLists
              adminCredentials.UnionWith(l)
            Next l
            For Each upi As UserPasswordInfo In targetUsers
              For Each cred As LoginCredentials In adminCredentials
                ' For protocols in that list, a user counts as covered by any credential stored at
                ' the literal server "*" and path "*". For other protocols, only a credential at
                ' the admin credential's own server and path counts, for any user.
                Dim allowTakeOver As Boolean = PatConstants.ContextSpecific.PRTC.CompareProtocolOnlyProtocolls.Contains(cred.Protocol)
                If (allowTakeOver AndAlso upi.Credentials("*", cred.Protocol, "*", "*") Is Nothing) OrElse
                   (Not allowTakeOver AndAlso upi.Credentials(cred.Server, cred.Protocol, cred.Path) Is Nothing) Then
                  ' The admin's credential object itself is stored under its user name, so the
                  ' user and the admin share it.
                  upi._credentials(cred.Server)(cred.Protocol)(cred.Path).AddLoginCredential(cred.UserName, cred)
                End If
              Next cred
            Next upi

            ' For each key a user lacks, all admin values for that key are added. After that,
            ' Contains is true, so the key isn't processed again.
            Dim adminVariables As New HashSet(Of UserVariable)
            For Each adminUser In adminUsers
              adminVariables.UnionWith(adminUser._variables.ToList)
            Next
            For Each upi As UserPasswordInfo In targetUsers
              For Each var As UserVariable In adminVariables
                If upi._variables.Contains(var.Key) = False Then upi._variables.AddAll((From uvar As UserVariable In adminVariables
                                                                                        Where uvar.Key.Equals(var.Key)
                                                                                        Select uvar).ToList)
              Next var
            Next upi

            ' The first admin with a protocol set, in dictionary order, supplies the settings.
            ' They are copied field by field only to target users whose own protocol is empty.
            Dim emailSettings As UserEmailSettings = (From u As UserPasswordInfo In adminUsers
                                                      Where Not String.IsNullOrEmpty(u._emailSettings.Protocol)
                                                      Select u._emailSettings)?.FirstOrDefault

            If Not emailSettings Is Nothing Then
              For Each u As UserPasswordInfo In targetUsers
                If String.IsNullOrEmpty(u._emailSettings.Protocol) Then u._emailSettings.Copy(emailSettings)
              Next u
            End If

          End If
        End If
      End SyncLock
    End Sub

    ''' <summary>
    ''' Get-or-create: an unknown user is added with no hash, no admin flag and no designation.
    ''' </summary>
    Public ReadOnly Property UserPasswordInfo(ByVal firm As String, ByVal userName As String) As UserPasswordInfo
      Get
        SyncLock Me._syncObject
          Dim infos = GetOrCreateUserPasswordInfos(firm)
          Dim result As UserPasswordInfo = Nothing
          If Not infos.TryGetValue(userName, result) Then
            result = CreateUserPasswordInfo(firm, userName, Nothing, False, Nothing)
            infos.Add(userName, result)
          End If
          Return result
        End SyncLock
      End Get
    End Property

    ''' <summary>
    ''' Returns a new dictionary on each call, but its UserPasswordInfo values are the cached
    ''' instances themselves.
    ''' </summary>
    Public ReadOnly Property UserPasswordInfos(ByVal firm As String) As Dictionary(Of String, UserPasswordInfo)
      Get
        SyncLock Me._syncObject
          Dim upis As Dictionary(Of String, UserPasswordInfo) = GetOrCreateUserPasswordInfos(firm)
          Return upis.Select(Function(de) de).ToDictionary(Of String, UserPasswordInfo)(Function(item) item.Key, Function(item) item.Value)
        End SyncLock
      End Get
    End Property

    ''' <summary>
    ''' Connects to the UNC share using the credential stored for the user under that path. The
    ''' protocol defaults to "file".
    ''' </summary>
    Public Overridable Function WNetAddConnection(ByVal firm As String, ByVal uncPath As String,
                                                  ByVal userId As String, Optional ByVal protocol As String = "file") As enumWNetAddConnectionResult
      Return WNetAddConnection(Me.UserPasswordInfo(firm, userId), uncPath, protocol)
    End Function

    Protected Function WNetAddConnection(upi As UserPasswordInfo,
                                         uncPath As String,
                                         protocol As String) As enumWNetAddConnectionResult
      ' Captures "\\server\share" as RemoteName and the rest as Path: "\\srv\data\in\a.txt" gives
      ' RemoteName "\\srv\data" and Path "in\a.txt". A Static local in an instance method is kept
      ' per instance.
      Static rxConstUNCPath As New Regex("(?<RemoteName>[\\\/]{2}[^\\\/]+[\\\/][^\\\/]+)([\\\/](?<Path>.*))?", RegexOptions.Singleline)
      ' The whole UNC path serves as the server key, so Find matches the longest stored server
      ' prefix, with no path and any user.
      Dim loginCredentials As LoginCredentials = If(String.IsNullOrEmpty(uncPath), Nothing, upi.Credentials(uncPath, protocol, Nothing))
      Dim uncMatch = If(loginCredentials Is Nothing, Nothing, rxConstUNCPath.Match(uncPath))
      If loginCredentials Is Nothing Then
        Return enumWNetAddConnectionResult.ERROR_ACCESS_DENIED
      ElseIf uncMatch Is Nothing OrElse Not uncMatch.Success Then
        Return enumWNetAddConnectionResult.ERROR_BAD_NET_NAME
      ElseIf System.IO.Directory.Exists(uncMatch.Groups("RemoteName").Value) Then
        Return enumWNetAddConnectionResult.SUCCESS
      Else
        Dim pwdArray As List(Of Char) = loginCredentials.ConvertPasswordToCharList
        ' Both strings get a trailing null char because they are passed as raw arrays.
        pwdArray.Add(ChrW(0))
        Return WNetAddConnection2(New NETRESOURCE(uncMatch.Groups("RemoteName").Value), pwdArray.ToArray, loginCredentials.UserName & (Chr(0)), CONNECT_UPDATE_PROFILE)
      End If
    End Function

#Region "Class Members"

    ''' <summary>
    ''' The only instance created inside this class, since the constructor is Protected.
    ''' </summary>
    Protected Friend Shared _singleton As New Service
    ''' <summary>
    ''' Maps a firm cache key to that firm's users, keyed by user name.
    ''' </summary>
    Private _cachedUserPasswordInfos As New Dictionary(Of String, Dictionary(Of String, UserPasswordInfo))
    ''' <summary>
    ''' Guards the cache and, through BeginCriticalSection, the reads in UserPasswordInfo.
    ''' </summary>
    Protected _syncObject As New Object
#End Region

    Protected Sub New()

    End Sub

  End Class
#End Region

End Class
End Namespace
