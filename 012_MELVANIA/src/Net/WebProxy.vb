' Implements IWebProxy on top of a proxy type plus either fixed proxy addresses or an
' automatic-configuration address. GetProxy asks Proxies for the address that fits the destination
' and returns the destination itself when there is nothing to use. The shared Direct, System and
' AutomaticDetect instances carry no addresses. Because the setters are Friend, configured
' instances are built inside this assembly, for example by WebProxyFactory. State round-trips
' through XML as ProxyType, WebProxyAddresses and AutomaticDiscoveryAddress child elements.
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Net
Imports System.Text
Imports System.Xml
Imports System.Xml.Schema
Imports System.Xml.Serialization
Imports MELVANIA.Text


Namespace Net

  ''' <summary>
  ''' Represents MELVANIA web proxy
  ''' </summary>
  <DebuggerDisplay("ProxyType={ProxyType}")>
  Public Class WebProxy
    Implements IWebProxy, IXmlSerializable

    Public Const DefaultWebProxyAutoDiscoveryName As String = "Wpad.dat"

    ''' <summary>
    ''' Represents a  direct connection
    ''' </summary>
    Public Shared ReadOnly Direct As WebProxy = New WebProxy(WebProxyType.Direct)

    ''' <summary>
    ''' Represents the system's default configuration settings are used to determine the proxy settings.
    ''' </summary>
    Public Shared ReadOnly System As WebProxy = New WebProxy(WebProxyType.System)

    ''' <summary>
    ''' Represents a WebProxy where the proxy settings is automatically detected.
    ''' </summary>
    Public Shared ReadOnly AutomaticDetect As WebProxy = New WebProxy(WebProxyType.AutomaticDetection)

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Friend, so only this assembly can create typed instances. The public parameterless
    ''' constructor leaves ProxyType at its default value.
    ''' </summary>
    Friend Sub New(proxyType As WebProxyType)
      Me.ProxyType = proxyType
    End Sub


#Region "ProxyType"

    Private _proxyType As WebProxyType

    Public Property ProxyType As WebProxyType
      Get
        Return Me._proxyType
      End Get
      Friend Set(value As WebProxyType)
        Me._proxyType = value
      End Set
    End Property

#End Region

#Region "Proxies"

    Private _proxies As WebProxyAddresses

    Public Property Proxies As WebProxyAddresses
      Get
        Return Me._proxies
      End Get
      Friend Set(value As WebProxyAddresses)
        Me._proxies = value
      End Set
    End Property

#End Region

#Region "AutomaticDiscoveryAddress"

    Private _automaticDiscoveryAddress As String

    Public Property AutomaticDiscoveryAddress As String
      Get
        Return Me._automaticDiscoveryAddress
      End Get
      Friend Set(value As String)
        Me._automaticDiscoveryAddress = value
      End Set
    End Property

#End Region

#Region "ToString"

    Public Overrides Function ToString() As String
      Dim sb As StringBuilder = New StringBuilder

      ' Shows the type both by name and by its integer value, in the form Name(n).
      sb.AppendKeyValue("ProxyType", Me.ProxyType.ToString & "(" & Convert.ToString(CInt(Me.ProxyType)) & ")")
      sb.AppendKeyValue("Proxies", Me.Proxies?.ToString(), True)
      sb.AppendKeyValue("AutomaticDiscoveryAddress", Me.AutomaticDiscoveryAddress, True)

      Return sb.ToString
    End Function

#End Region

#Region "Xml"

    Public Function GetSchema() As XmlSchema Implements IXmlSerializable.GetSchema
      Return Nothing
    End Function

    Public Sub ReadXml(reader As XmlReader) Implements IXmlSerializable.ReadXml
      reader.MoveToContent()

      MELVANIA.Xml.XmlReader.ReadElements(reader, "WebProxy", Function(arg)
                                                          If String.Equals(arg.Name, "ProxyType", StringComparison.OrdinalIgnoreCase) Then
                                                            ' Parses the element text by enum name. For an
                                                            ' unknown name, TryParse fails and sets _proxyType
                                                            ' to the default value.
                                                            [Enum].TryParse(reader.ReadElementContentAsString, Me._proxyType)


                                                          ElseIf String.Equals(arg.Name, "WebProxyAddresses", StringComparison.OrdinalIgnoreCase) Then
                                                            ' The element name matches XmlSerializer's default
                                                            ' root name for WebProxyAddresses, so the serializer
                                                            ' reads the whole subtree.
                                                            Dim serializer As XmlSerializer = New XmlSerializer(GetType(WebProxyAddresses))
                                                            Me.Proxies = DirectCast(serializer.Deserialize(reader), WebProxyAddresses)


                                                          ElseIf String.Equals(arg.Name, "AutomaticDiscoveryAddress", StringComparison.OrdinalIgnoreCase) Then
                                                            Me.AutomaticDiscoveryAddress = reader.ReadElementContentAsString


                                                          Else
                                                            Return False
                                                          End If

                                                          Return True
                                                        End Function)
    End Sub

    Public Sub WriteXml(writer As XmlWriter) Implements IXmlSerializable.WriteXml
      ' IXmlSerializable.WriteXml runs inside the element the serializer has already opened, so
      ' only child elements are written here.
      writer.WriteElementString("ProxyType", Me.ProxyType.ToString)

      ' Missing proxies and a blank discovery address are left out entirely, so reading the XML
      ' back leaves those properties unset.
      If Not IsNothing(Me.Proxies) Then
        Dim serializer As XmlSerializer = New XmlSerializer(GetType(WebProxyAddresses))
        serializer.Serialize(writer, Me.Proxies)
      End If

      If Not String.IsNullOrWhiteSpace(Me.AutomaticDiscoveryAddress) Then
        writer.WriteElementString("AutomaticDiscoveryAddress", Me.AutomaticDiscoveryAddress)
      End If
    End Sub

#End Region

#Region "IWebProxy"

    ''' <summary>
    ''' Credentials are neither written to nor read from XML, so they do not survive serialization.
    ''' </summary>
    Public Property Credentials As ICredentials Implements IWebProxy.Credentials

    Public Function GetProxy(destination As Uri) As Uri Implements IWebProxy.GetProxy
      If IsNothing(destination) Then Throw New ArgumentNullException(NameOf(destination))

      Return If(Me.Proxies?.GetProxy(destination)?.ToUri(),
                destination)
    End Function

    Public Function IsBypassed(host As Uri) As Boolean Implements IWebProxy.IsBypassed
      ' No host is ever bypassed; which address is used depends only on GetProxy.
      Return False
    End Function

#End Region

  End Class

End Namespace
