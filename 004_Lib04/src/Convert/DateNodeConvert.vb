' Reads and writes a date stored as text inside an XML fragment, at the slash- or
' backslash-separated path in the "nodeName" property. The fragment is parsed under a temporary
' "Main" element created by the shared document, so several top-level elements are allowed.
' Reading walks the path and parses the node text. Writing rebuilds the fragment from the current
' value and creates any missing levels.
Imports System.Xml
Imports Lib04.Common

Namespace Convert

  ''' <summary>
  ''' Konvertierung von Datenbankfeldern, die als XML-Feld gespeichert sind. Beispielstruktur:<br></br>
  ''' Der Parameter <see cref="nodeName"/> gibt den Knoten an: "Knotenname/Element/Child"<br></br>
  ''' <code>
  '''  &lt;Main&gt;
  '''    &lt;Knotenname&gt;
  '''      &lt;Element&gt;
  '''        &lt;Child&gt;Date Node Value&lt;/Child&gt;
  '''      &lt;/Element&gt;
  '''    &lt;/Knotenname&gt;
  '''  &lt;/Main&gt;
  ''' </code>
  ''' Desweiteren kann der Knoten auch nur aus einem Namen bestehen: "Node"
  ''' </summary>
  ''' <remarks></remarks>
  <ConvertClass("DateNode")>
  Public Class DateNodeConvert
    Inherits ConvertBase(Of String, DateTime)

    ' ########################################################################
    Private Const csNodeName As String = "nodeName"
    Private Shared _xmlDoc As New XmlDocument

    ''' <summary>
    ''' Initialisiert die Konvertierklasse
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
      ' The node name starts as a resource string. Nothing as a DateTime substitute is the default
      ' date, which equals MinValue.
      MyBase.New(Nothing, New DynamicProperty(csNodeName, My.Resources._Common.Choose, GetType(String), False))
    End Sub

    ''' <summary>
    ''' Initialisiert die Konvertierklasse
    ''' </summary>
    ''' <param name="insteadOfDbNull">Standardwert</param>
    ''' <param name="nodeName">Name des Knotens im XML-Feld</param>
    ''' <remarks></remarks>
    Public Sub New(insteadOfDbNull As DateTime, nodeName As String)
      MyBase.New(insteadOfDbNull, New DynamicProperty(csNodeName, nodeName, GetType(String), False))
    End Sub

    Public Overrides Function ConvertFrom(value As String) As DateTime
      ' -------------------------------------------------------------------------
      Dim result As DateTime = DateTime.MinValue
      Dim nodeName As String = _dynamicProperties(csNodeName).PropertyValue
      If value IsNot Nothing AndAlso nodeName <> "" Then
        Dim xmlNode As XmlNode = _xmlDoc.CreateElement("Main")
        ' The fragment must be well-formed XML, otherwise setting InnerXml throws.
        xmlNode.InnerXml = IIf(value Is Nothing, "", value)
        ' A path like "A/B\C" gives the levels A, B, C. The indexer returns the first child
        ' element with that name or Nothing, and the loop stops at the first missing level.
        For Each node As String In nodeName.Split("\"c, "/"c)
          nodeName = node
          If xmlNode Is Nothing Then
            Exit For
          End If
          xmlNode = xmlNode(nodeName)
        Next node

        If xmlNode IsNot Nothing AndAlso String.IsNullOrEmpty(xmlNode.InnerText) = False Then
          ' Parsing uses the current culture, and text that is not a date throws.
          result = DateTime.Parse(xmlNode.InnerText)
        End If
      End If
      Return result
    End Function

    Public Overrides Function ConvertTo(value As DateTime,
                                        currentValue As String) As String
      ' -------------------------------------------------------------------------
      Dim nodeName As String = _dynamicProperties(csNodeName).PropertyValue
      Dim mainNode As XmlNode = _xmlDoc.CreateElement("Main")
      Dim xmlNode As XmlNode = mainNode
      mainNode.InnerXml = IIf(currentValue Is Nothing, "", currentValue)
      ' With an empty path the current fragment is returned unchanged, only re-serialized.
      If nodeName <> "" Then
        For Each child As String In nodeName.Split("\"c, "/"c)
          nodeName = child
          ' For example, an empty current value and the path "A/B" produce "<A><B>date</B></A>".
          Dim childNode As XmlNode = xmlNode(nodeName)
          If childNode Is Nothing Then
            xmlNode = xmlNode.AppendChild(_xmlDoc.CreateElement(nodeName))
          Else
            xmlNode = childNode
          End If
        Next child

        ' Comparing with Nothing means comparing with MinValue, which writes an empty element.
        If value <> Nothing Then
          ' The short date format of the current culture is used, so reading it back works only
          ' under the same culture.
          xmlNode.InnerText = value.ToShortDateString
        Else
          xmlNode.InnerText = ""
        End If
      End If
      Return mainNode.InnerXml
    End Function


    Public Overrides Function InsteadOfDbNullSupported() As Boolean
      ' -------------------------------------------------------------------------
      Return True
    End Function

    Public Overrides Function FieldInfoInsertSupported() As Boolean
      ' -------------------------------------------------------------------------
      Return True
    End Function
  End Class

End Namespace
