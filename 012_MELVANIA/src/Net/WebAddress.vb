Imports System.Text
Imports System.Xml
Imports System.Xml.Schema
Imports System.Xml.Serialization
Imports MELVANIA.Text


Namespace Net

  Public Class WebAddress
    Implements IXmlSerializable


#Disable Warning S101 ' Types should be named in PascalCase
    Public Sub New()
    End Sub

    Public Sub New(host As String, port As Integer?)
      Me.New(Uri.UriSchemeHttp, host, port)
    End Sub

    Public Sub New(scheme As String, host As String, port As Integer?)
      Me._Scheme = scheme
      Me._Host = host
      Me._Port = port
    End Sub
#Enable Warning S101 ' Types should be named in PascalCase


#Region "Operator"

    ''' <summary>
    ''' This is a Narrowing conversion, so callers must write CType(uri, WebAddress). The work is
    ''' done by WebAddressFactory.CreateByUri.
    ''' </summary>
    Public Shared Narrowing Operator CType(value As Uri) As WebAddress
      Return WebAddressFactory.CreateByUri(value)
    End Operator

#End Region

#Region "Xml"

    Public Function GetSchema() As XmlSchema Implements IXmlSerializable.GetSchema
      Return Nothing
    End Function

    Public Sub ReadXml(reader As XmlReader) Implements IXmlSerializable.ReadXml
      reader.MoveToContent()

      ' Child names are matched case-insensitively. The lambda returns True for a recognised child
      ' it has read and False for any other name.
      MELVANIA.Xml.XmlReader.ReadElements(reader, "WebAddress", Function(arg)
                                                            If String.Equals(arg.Name, "Scheme", StringComparison.OrdinalIgnoreCase) Then
                                                              Me._Scheme = arg.ReadElementContentAsString

                                                            ElseIf String.Equals(arg.Name, "Host", StringComparison.OrdinalIgnoreCase) Then
                                                              Me._Host = arg.ReadElementContentAsString

                                                            ElseIf String.Equals(arg.Name, "Port", StringComparison.OrdinalIgnoreCase) Then
                                                              ' ReadElementContentAsInt throws on text that is not
                                                              ' an integer. If there is no Port element, the port
                                                              ' is left as it was.
                                                              Me._Port = arg.ReadElementContentAsInt

                                                            Else
                                                              Return False
                                                            End If

                                                            Return True
                                                          End Function)
    End Sub

    Public Sub WriteXml(writer As XmlWriter) Implements IXmlSerializable.WriteXml
      writer.WriteStartElement("WebAddress")
      writer.WriteElementString("Scheme", Me.Scheme)
      writer.WriteElementString("Host", Me.Host)

      ' The Port element is left out when there is no port, so reading the XML back gives no port
      ' rather than 0.
      If (Me.Port.HasValue) Then
        writer.WriteElementString("Port", Me.Port.Value.ToString)
      End If

      writer.WriteEndElement()
    End Sub

#End Region

#Region "Properties"

#Region "Scheme"

    Private _Scheme As String

    Public ReadOnly Property Scheme As String
      Get
        Return Me._Scheme
      End Get
    End Property

#End Region

#Region "Host"

    Private _Host As String

    Public ReadOnly Property Host As String
      Get
        Return Me._Host
      End Get
    End Property

#End Region

#Region "Port"

    Private _Port As Integer?

    Public ReadOnly Property Port As Integer?
      Get
        Return Me._Port
      End Get
    End Property

#End Region

#Region "ToUri"

    Public Function ToUri() As Uri
      Dim builder As UriBuilder = New UriBuilder

      ' An empty scheme keeps UriBuilder's default scheme.
      If Not String.IsNullOrEmpty(Me.Scheme) Then builder.Scheme = Me.Scheme
      builder.Host = Me.Host
      builder.Port = If(Me.Port, -1)

      Return builder.Uri
    End Function

#End Region

#End Region

#Region "ToString"

    Public Overrides Function ToString() As String
      Return Me.ToString(False)
    End Function

    Public Overloads Function ToString(skipScheme As Boolean) As String
      Dim format As String = "{0}{1}:{2}"
      Dim schemeText As String = If(skipScheme OrElse String.IsNullOrEmpty(Me.Scheme), String.Empty, Me.Scheme & Uri.SchemeDelimiter)

      Dim hostText As String = Me.Host
      Dim portText As String = If(Me.Port, 80).ToString

      Return String.Format(format, schemeText, hostText, portText)
    End Function

#Region "RegularExpressions"

    Public NotInheritable Class RegularExpressions

#Disable Warning S101 ' Types should be named in PascalCase
      Private Sub New()
      End Sub
#Enable Warning S101 ' Types should be named in PascalCase


      Public NotInheritable Class Groups
        Public Const Protocol As String = "Protocol"
        Public Const ProtocolDelimiter As String = "ProtocolDelimiter"
        Public Const IpAddress As String = "IpAddress"
        Public Const HostName As String = "HostName"
        Public Const Host As String = "Host"
        Public Const PortDelimiter As String = "PortDelimiter"
        Public Const Port As String = "Port"

        Private Sub New()
        End Sub
      End Class

      ''' <summary>
      ''' <example>
      ''' http://127.0.99.1
      ''' </example>
      ''' </summary>
      Public Shared ReadOnly IpV4AddressPattern As String

      Shared Sub New()
        ' Matches one octet from 0 to 255: 250-255, or 200-249, or 0-199 through an optional
        ' leading 1 followed by one or two digits.
        Dim numberPattern As String = "(25[0-5]|2[0-4][0-9]|1?[0-9]{1,2})"
        RegularExpressions.IpV4AddressPattern = String.Format("(?<{0}>{1}\.{1}\.{1}\.{1})", RegularExpressions.Groups.IpAddress, numberPattern)

        ' Host names are letters and digits only, so a dot or hyphen ends a HostName match.
        ' Matching is case-insensitive only because the caller passes RegexOptions.IgnoreCase.
        RegularExpressions.HostNamePattern = String.Format("(?<{0}>[a-z0-9]+)", RegularExpressions.Groups.HostName)
        RegularExpressions.HostPattern = String.Format("(?<{0}>{1}|{2})", RegularExpressions.Groups.Host, RegularExpressions.IpV4AddressPattern, RegularExpressions.HostNamePattern)
        RegularExpressions.AddressPattern = String.Format("((?<{0}>[a-z0-9]+)(?<{1}>{2}))?{3}(?<{4}>\:)?(?<{5}>\d+)?", RegularExpressions.Groups.Protocol, RegularExpressions.Groups.ProtocolDelimiter, Uri.SchemeDelimiter, RegularExpressions.HostPattern, RegularExpressions.Groups.PortDelimiter, RegularExpressions.Groups.Port)
      End Sub


      Public Shared ReadOnly AddressPattern As String

      Public Shared ReadOnly HostNamePattern As String

      Public Shared ReadOnly HostPattern As String

    End Class

#End Region

#End Region

  End Class

End Namespace
