Option Explicit On
Option Strict On

Imports System.Collections.Generic
Imports System.Xml
Imports System.Xml.Schema
Imports System.Xml.Serialization

''' <summary>
''' Wraps a SecureString and forwards its editing members. It serializes the content to XML only in
''' encrypted form through a crypto provider, and compares equality through
''' SecureStringEqualityComparer.
''' </summary>
<Serializable>
Public NotInheritable Class SerializableSecureString
    Implements IDisposable
    Implements IXmlSerializable
    Implements IEquatable(Of SerializableSecureString)
    Implements IEquatable(Of System.Security.SecureString)

#Region " IDisposable "

    Private disposedValue As Boolean

    ''' <summary>
    ''' Ownership flag, set only by the constructor. When True, Dispose also disposes the wrapped
    ''' SecureString.
    ''' </summary>
    Private ReadOnly DisposeSecureString As Boolean

    ''' <summary>
    ''' The first call clears both references, and the wrapped string is disposed only when owned
    ''' and reached through Dispose(). Later calls do nothing. Afterwards, members that use
    ''' SecureString, such as Length or AppendChar, throw NullReferenceException.
    ''' </summary>
    Protected Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                If (Me.DisposeSecureString) Then
                    Me.SecureString?.Dispose()
                End If
            End If
            Me._SecureString = Nothing
            Me.CryptoProvider = Nothing
        End If
        Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Me.Dispose(disposing:=True)
    End Sub

#End Region

    ''' <summary>
    ''' Gives an owned, empty SecureString. XmlSerializer needs this parameterless constructor to
    ''' create the instance before it calls ReadXml.
    ''' </summary>
    Public Sub New()
        Me.New(secureString:=New System.Security.SecureString(), disposeSecureString:=True)
    End Sub

    ''' <summary>
    ''' Null or empty content gives an empty SecureString.
    ''' </summary>
    Public Sub New(content As String)
        Me.New(secureString:=MELVANIA.Security.SecureString.ConvertToSecureString(content:=content), disposeSecureString:=True)
    End Sub

    ''' <summary>
    ''' Takes ownership, so the passed SecureString is disposed along with this wrapper. Pass False
    ''' to the two-argument overload to keep it alive.
    ''' </summary>
    Public Sub New(secureString As System.Security.SecureString)
        Me.New(secureString:=secureString, disposeSecureString:=True)
    End Sub

    Public Sub New(secureString As System.Security.SecureString, disposeSecureString As Boolean)
        Me.DisposeSecureString = disposeSecureString
        Me._SecureString = secureString
    End Sub

    Private _SecureString As System.Security.SecureString

    Public ReadOnly Property SecureString As System.Security.SecureString
        Get
            Return Me._SecureString
        End Get
    End Property

    Public ReadOnly Property Length As Integer
        Get
            Return Me.SecureString.Length
        End Get
    End Property

    Public Sub AppendChar(c As Char)
        Me.SecureString.AppendChar(c:=c)
    End Sub

    Public Sub Append(content As String)
        MELVANIA.Security.SecureString.AppendText(secureString:=Me.SecureString, content:=content)
    End Sub

    Public Sub Clear()
        Me.SecureString.Clear()
    End Sub

    Public Sub InsertAt(index As Integer, c As Char)
        Me.SecureString.InsertAt(index:=index, c:=c)
    End Sub

    Public Sub MakeReadOnly()
        Me.SecureString.MakeReadOnly()
    End Sub

    Public Sub RemoveAt(index As Integer)
        Me.SecureString.RemoveAt(index:=index)
    End Sub

    Public Sub SetAt(index As Integer, c As Char)
        Me.SecureString.SetAt(index:=index, c:=c)
    End Sub

    ''' <summary>
    ''' The copy owns a separate copy of the SecureString, because the parameterless constructor
    ''' sets DisposeSecureString to True. It shares this instance's crypto provider.
    ''' </summary>
    Public Function Copy() As SerializableSecureString
        Return New SerializableSecureString With {.CryptoProvider = Me.CryptoProvider, ._SecureString = Me.SecureString.Copy()}
    End Function

    Public Function IsReadOnly() As Boolean
        Return Me.SecureString.IsReadOnly()
    End Function

    ''' <summary>
    ''' Returns the wrapped instance itself, not a copy, so disposing an owning wrapper also
    ''' disposes what this returned. Nothing maps to Nothing.
    ''' </summary>
    Public Shared Widening Operator CType(instance As SerializableSecureString) As System.Security.SecureString
        Return instance?.SecureString
    End Operator
    ''' <summary>
    ''' The new wrapper owns the passed SecureString, because the one-argument constructor sets
    ''' disposeSecureString to True.
    ''' </summary>
    Public Shared Narrowing Operator CType(instance As System.Security.SecureString) As SerializableSecureString
        Return If(instance Is Nothing, Nothing, New SerializableSecureString(instance))
    End Operator

#Region " XmlSerialization "

    ''' <summary>
    ''' Each instance gets a new CryptoProviderV2 from the factory, and Copy passes its own provider
    ''' along.
    ''' </summary>
    Private CryptoProvider As MELVANIA.Security.Cryptography.ICryptoProvider(Of System.Security.SecureString, String) = MELVANIA.Security.Cryptography.CryptoProvider.GetDefaultSecureStringCryptoProvider

    Private Function IXmlSerializable_GetSchema() As XmlSchema Implements IXmlSerializable.GetSchema
        Return Nothing
    End Function

    ''' <summary>
    ''' Reads the element's text, which also consumes its end tag, and decrypts it, trying DES first
    ''' and the older format on failure. The result replaces the current SecureString.
    ''' </summary>
    Public Sub ReadXml(reader As XmlReader) Implements IXmlSerializable.ReadXml
        Me._SecureString = Me.CryptoProvider.Decrypt(encryptedValue:=reader.ReadElementContentAsString())
    End Sub

    ''' <summary>
    ''' Writes only the encrypted Base64 text, and XmlSerializer supplies the surrounding element.
    ''' An empty SecureString still writes 12 Base64 characters, which ReadXml turns back into an
    ''' empty one.
    ''' </summary>
    Public Sub WriteXml(writer As XmlWriter) Implements IXmlSerializable.WriteXml
        writer.WriteString(Me.CryptoProvider.Encrypt(Me.SecureString))
    End Sub

#End Region

#Region " IEquatable "

    ''' <summary>
    ''' A null other becomes a null SecureString. That equals only a wrapper whose own SecureString
    ''' is Nothing after Dispose.
    ''' </summary>
    Public Overloads Function Equals(other As SerializableSecureString) As Boolean Implements IEquatable(Of SerializableSecureString).Equals
        Return Me.Equals(other?.SecureString)
    End Function

    Public Overloads Function Equals(other As System.Security.SecureString) As Boolean Implements IEquatable(Of System.Security.SecureString).Equals
        ' A new Ordinal comparer is created on each call.
        Dim eq As IEqualityComparer(Of System.Security.SecureString) = New MELVANIA.Security.SecureStringEqualityComparer
        Return eq.Equals(Me.SecureString, other)
    End Function

#End Region

End Class


''' <summary>
''' Compares wrappers by their SecureString content, using a StringComparison that callers can set.
''' </summary>
Public Class SerializableSecureStringEqualityComparer
    Implements IEqualityComparer(Of Security.SerializableSecureString)

    Protected ReadOnly SecureStringEqualityComparer As New MELVANIA.Security.SecureStringEqualityComparer

    Public Property StringComparison As StringComparison
        Get
            Return SecureStringEqualityComparer.StringComparison
        End Get
        Set(value As StringComparison)
            SecureStringEqualityComparer.StringComparison = value
        End Set
    End Property

    ''' <summary>
    ''' Null wrappers and disposed wrappers both map to a null SecureString, so they compare equal
    ''' to each other.
    ''' </summary>
    Public Overloads Function Equals(x As SerializableSecureString, y As SerializableSecureString) As Boolean Implements IEqualityComparer(Of SerializableSecureString).Equals
        Return SecureStringEqualityComparer.Equals(x?.SecureString, y?.SecureString)
    End Function

    Protected Overloads Function GetHashCode(obj As SerializableSecureString) As Integer
        If (obj Is Nothing) Then
            Return 0
        End If
        ' The DirectCast reaches the comparer's GetHashCode through the interface, because its own
        ' overload is Protected. The resulting hash is the string's length.
        Return DirectCast(SecureStringEqualityComparer, IEqualityComparer(Of System.Security.SecureString)).GetHashCode(obj.SecureString)
    End Function

    Private Overloads Function IEqualityComparer_GetHashCode(obj As SerializableSecureString) As Integer Implements IEqualityComparer(Of SerializableSecureString).GetHashCode
        Return GetHashCode(obj)
    End Function

End Class
