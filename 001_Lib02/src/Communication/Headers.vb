' Gives typed read and write access to named header values that the base ProtocolAccess keeps for
' a Protocol under the table name "Headers". Each property maps to one fixed private key string
' and goes through the inherited default indexer, converting the stored object back with CType or
' CInt. Enum, integer, date and host address properties pass a fallback value to the two-argument
' indexer form, while most string and byte-array properties pass none. Culture is written as a
' name string, either by the constructor or by SetCultureInfo, and read back as a CultureInfo
' built from that string.
Option Explicit On
Option Strict On

Imports System.Threading
Imports System.Globalization

Namespace Communication
''' <summary>Defines the access to the shared properties of the ProtocolElement.</summary>
Public Class Headers
    Inherits ProtocolAccess

    ''' <summary>
    ''' Passed to the base constructor as the table name, and public so other code can refer to the
    ''' same table.
    ''' </summary>
    Public Const csHeadersTableName As String = "Headers"

    ''' <summary>
    ''' Friend, so instances are created only inside this assembly; the optional culture name is
    ''' written at once, so when given, the header exists from construction on.
    ''' </summary>
    Friend Sub New(protocol As Protocol, Optional cultureInfo As String = Nothing)

        MyBase.New(protocol, csHeadersTableName)
        ' When no culture is passed, nothing is written here and the CultureInfo getter falls back
        ' to DefaultCultureInfo.
        If cultureInfo IsNot Nothing Then SetCultureInfo(cultureInfo)

    End Sub

    ''' <summary>
    ''' The key strings are opaque and must stay distinct and unchanged, because changing one makes
    ''' its property read a different entry, and values stored under the old key would no longer be
    ''' found.
    ''' </summary>
    Private Class PredefinedHeaders 'PascalCase
        Public Const CheckedOutBy As String = "¤9c2c9d4f55ed400dad858d17c5b97781"
        Public Const ClientStackTrace As String = "¤9c2c9d4f55ed400dad858d17c5b977xy"
        Public Const CompressionMode As String = "¤7634636fcea24f2db46ed5981dfa5392"
        Public Const CryptoMode As String = "¤5b24d3515a0241f497be21ce7489ad91"
        Public Const CultureInfo As String = "¤d1b1d0ee8ad74dc1a7b3ba057165eb19"
        Public Const DataRepresentationMode As String = "¤69a48c9d85ba46b397ec3ea4dc36c144"
        Public Const ErrorCode As String = "¤62be6d77e2cf4c0faaca9a8c583f0db3"
        Public Const ErrorText As String = "¤078cfbd7d21f499d84b370827c523e9b"
        Public Const Firm As String = "¤0b4b22b13b934797a6841b379b98ef97"
        Public Const MillisecondsTimeout As String = "¤18f4ed0c40824dd1bd6fc10a31c58fc2"
        Public Const Priority As String = "¤99c61982689944cfaaba5607a48cc181"
        Public Const RequestId As String = "¤ffa3b896aa7346f5a1b1b5f14d599f39"
        Public Const SessionId As String = "¤9ab70e8facf24eaca1e47515e71ff1a9"
        Public Const Signature As String = "¤815e1c3567974d9288b4eee8843e0c7e"
        Public Const SignatureIdentifier As String = "¤57b22ad540874ae4933dda73fd038d79"
        Public Const TimeStamp As String = "¤a9fe077e829e46a6861f74d8fff74927"
        Public Const TransferKey As String = "¤1e9a3df3e0264771b4e71dfb6506bc4c"
        Public Const User As String = "¤a9f436ab1a0b4225a1bed3879c8de1d1"
        Public Const UserHostAddress As String = "¤131bf418b9d34506a1e104942b826204"
        Public Const UserPathInfos As String = "¤e8eb485d8ae04daebfbd9a35aa717c66"
        Public Const UserPasswordInfo As String = "¤88a3a4ba93c84e0d96f265ec2fa0c054"
    End Class

    Public Property CheckedOutBy As String
        Get
            ' String headers use the indexer without a fallback, so an unset key yields whatever
            ' the indexer returns for it, cast to String.
            Return CType(Me(PredefinedHeaders.CheckedOutBy), String)
        End Get
        Set(ByVal value As String)
            Me(PredefinedHeaders.CheckedOutBy) = value
        End Set
    End Property

    Public Property ClientStackTrace As String
        Get
            Return CType(Me(PredefinedHeaders.ClientStackTrace), String)
        End Get
        Set(ByVal value As String)
            Me(PredefinedHeaders.ClientStackTrace) = value
        End Set
    End Property

    Public Property CompressionMode As PatConstants.enumCompressionMode
        Get
            ' LZ4 is handed to the indexer as the fallback; the enum is stored as set and cast
            ' back to the enum type on read.
            Return CType(Me(PredefinedHeaders.CompressionMode, PatConstants.enumCompressionMode.LZ4), PatConstants.enumCompressionMode)
        End Get
        Set(ByVal value As PatConstants.enumCompressionMode)
            Me(PredefinedHeaders.CompressionMode) = value
        End Set
    End Property

    Public Property CryptoMode As PatConstants.enumCryptoMode
        Get
            ' The fallback is none, so no crypto mode is applied unless one was set.
            Return CType(Me(PredefinedHeaders.CryptoMode, PatConstants.enumCryptoMode.none), PatConstants.enumCryptoMode)
        End Get
        Set(ByVal value As PatConstants.enumCryptoMode)
            Me(PredefinedHeaders.CryptoMode) = value
        End Set
    End Property

    'Note: There is no default value in Me(PredefinedHeaders.CultureInfo). 
    '      This value is set when sending a request.
    '       CultureInfo is passed to the target process and is available to 
    '      any caller within the worker process with HostingEnvironment.CultureInfo.
    'If the calling process is within ASP.Net then CultureInfo will also be available there.
    Public ReadOnly Property CultureInfo As Globalization.CultureInfo
        Get
            ' In Visual Basic, Nothing compares equal to "", so both a missing and an empty name
            ' lead to the default culture.
            Dim s = CType(Me(PredefinedHeaders.CultureInfo), String)
            If s = "" Then Return DefaultCultureInfo
            ' A new CultureInfo is built on every read; an unknown culture name only raises
            ' CultureNotFoundException here, not when it is stored.
            Return New Globalization.CultureInfo(s)
        End Get
    End Property

    Public Property DataRepresentationMode As PatConstants.enumDataRepresentationMode
        Get
            Return CType(Me(PredefinedHeaders.DataRepresentationMode, PatConstants.enumDataRepresentationMode.Binary), PatConstants.enumDataRepresentationMode)
        End Get
        Set(ByVal value As PatConstants.enumDataRepresentationMode)
            Me(PredefinedHeaders.DataRepresentationMode) = value
        End Set
    End Property

    Public Shared ReadOnly Property DefaultCultureInfo As CultureInfo
        Get
            ' A current culture whose language is German is returned with its region kept, so
            ' "de-CH" stays "de-CH"; any other culture, for example "fr-FR", gives the neutral
            ' "en" culture.
            If CultureInfo.CurrentCulture.TwoLetterISOLanguageName = "de" Then Return CultureInfo.CurrentCulture
            Return New System.Globalization.CultureInfo("en")
        End Get
    End Property

    Public Property ErrorText As String
        Get
            Return CType(Me(PredefinedHeaders.ErrorText), String)
        End Get
        Set(ByVal value As String)
            Me(PredefinedHeaders.ErrorText) = value
        End Set
    End Property

    Public Property Firm As String
        Get
            Return CType(Me(PredefinedHeaders.Firm), String)
        End Get
        Set(ByVal value As String)
            Me(PredefinedHeaders.Firm) = value
        End Set
    End Property

    ''' <summary>Indicates occurences of errors.</summary>
    Public Property ErrorCode As PatConstants.enumReturnCode
        Get
            ' OK is the fallback, so a request without an ErrorCode entry reads as having no
            ' error.
            Return CType(Me(PredefinedHeaders.ErrorCode, PatConstants.enumReturnCode.OK), PatConstants.enumReturnCode)
        End Get
        Set(ByVal value As PatConstants.enumReturnCode)
            Me(PredefinedHeaders.ErrorCode) = value
        End Set
    End Property

    Public Property MillisecondsTimeout As Integer
        Get
            ' Timeout.Infinite equals -1, so an unset timeout reads as no time limit.
            Return CInt(Me(PredefinedHeaders.MillisecondsTimeout, Timeout.Infinite))
        End Get
        Set(ByVal value As Integer)
            Me(PredefinedHeaders.MillisecondsTimeout) = value
        End Set
    End Property

    Public Property Priority As enumRequestPriority
        Get
            ' The fallback is normal, so requests without a priority entry are treated as normal
            ' priority.
            Return CType(Me(PredefinedHeaders.Priority, enumRequestPriority.normal), enumRequestPriority)
        End Get
        Set(ByVal value As enumRequestPriority)
            Me(PredefinedHeaders.Priority) = value
        End Set
    End Property

    Public Property RequestId As String
        Get
            Return CType(Me(PredefinedHeaders.RequestId), String)
        End Get
        Set(ByVal value As String)
            Me(PredefinedHeaders.RequestId) = value
        End Set
    End Property

    Public Property SessionId As String
        Get
            Return CType(Me(PredefinedHeaders.SessionId), String)
        End Get
        Set(ByVal value As String)
            Me(PredefinedHeaders.SessionId) = value
        End Set
    End Property

    Public Property Signature(Optional ByVal paramName As String = Nothing) As String
        Get
            ' The optional name is appended to the key: with Nothing, the & operator adds nothing
            ' and the plain key is used; with "amount", a separate entry under key plus "amount"
            ' is read, so several signatures can coexist.
            Return CType(Me(PredefinedHeaders.Signature & paramName), String)
        End Get
        Set(ByVal value As String)
            Me(PredefinedHeaders.Signature & paramName) = value
        End Set
    End Property

    Public Property SignatureIdentifier As String
        Get
            Return CType(Me(PredefinedHeaders.SignatureIdentifier), String)
        End Get
        Set(ByVal value As String)
            Me(PredefinedHeaders.SignatureIdentifier) = value
        End Set
    End Property

    Public Property TimeStamp As DateTime
        Get
            ' DateTime.Now is evaluated on every read, so an unset timestamp returns the current
            ' time and differs from one call to the next.
            Return CType(Me(PredefinedHeaders.TimeStamp, DateTime.Now), DateTime)
        End Get
        Set(ByVal Value As DateTime)
            Me(PredefinedHeaders.TimeStamp) = Value
        End Set
    End Property

    Public Property TransferKey As String
        Get
            Return CType(Me(PredefinedHeaders.TransferKey), String)
        End Get
        Set(ByVal value As String)
            Me(PredefinedHeaders.TransferKey) = value
        End Set
    End Property

    Public Property User As String
        Get
            Return CType(Me(PredefinedHeaders.User), String)
        End Get
        Set(ByVal value As String)
            Me(PredefinedHeaders.User) = value
        End Set
    End Property

    Public Property UserHostAddress As String
        Get
            ' The loopback address is the fallback here; the overload below lets the caller pick a
            ' different fallback.
            Return CType(Me(PredefinedHeaders.UserHostAddress, "127.0.0.1"), String)
        End Get
        Set(ByVal value As String)
            Me(PredefinedHeaders.UserHostAddress) = value
        End Set
    End Property

    Public ReadOnly Property UserHostAddress(insteadOfDbNull As String) As String
        Get
            ' Passing a value such as "" as the fallback lets a caller tell that no host address
            ' was stored, which the loopback fallback of the plain property hides.
            Return CType(Me(PredefinedHeaders.UserHostAddress, insteadOfDbNull), String)
        End Get
    End Property

    Public Property UserPathInfos As Byte()
        Get
            ' No fallback is given, so a never-set entry can still come back as Nothing, while a
            ' cleared one comes back as a zero-length array.
            Return CType(Me(PredefinedHeaders.UserPathInfos), Byte())
        End Get
        Set(ByVal value As Byte())
            If value Is Nothing Then
                Me(PredefinedHeaders.UserPathInfos) = New Byte() {} 'to make clear that there are no UserPathInfos, set UserPathInfos to an empty array and do not leave it to Nothing
            Else
                Me(PredefinedHeaders.UserPathInfos) = value
            End If
        End Set
    End Property

    Public Property UserPasswordInfo As Byte()
        Get
            ' Callers should test for both Nothing and zero length, because the setter below turns
            ' Nothing into an empty array but a never-set entry has no array at all.
            Return CType(Me(PredefinedHeaders.UserPasswordInfo), Byte())
        End Get
        Set(ByVal value As Byte())
            If value Is Nothing Then
                Me(PredefinedHeaders.UserPasswordInfo) = New Byte() {} 'to make clear that there is no UserPasswordInfo, set UserPasswordInfo to an empty array and do not leave it to Nothing
            Else
                Me(PredefinedHeaders.UserPasswordInfo) = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The name is stored without any check and is only parsed when the CultureInfo property is
    ''' read, so an invalid name fails later and not at this call.
    ''' </summary>
    Public Sub SetCultureInfo(cultureInfo As String)

        Me(PredefinedHeaders.CultureInfo) = cultureInfo
        'CultureInfo is passed to the target process and is available to 
        'any caller within the worker process with HostingEnvironment.CultureInfo.
    End Sub


End Class
End Namespace
