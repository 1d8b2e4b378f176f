' Reads and writes a string stored inside an XML fragment, at the slash- or backslash-separated
' path in the "nodeName" property. The fragment is parsed under a temporary "Main" element made by
' the shared document. Reading stops at the first missing level. Writing keeps the rest of the
' current fragment and creates the missing levels before setting the node text.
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
  '''        &lt;Child&gt;String Node Value&lt;/Child&gt;
  '''      &lt;/Element&gt;
  '''    &lt;/Knotenname&gt;
  '''  &lt;/Main&gt;
  ''' </code>
  ''' Desweiteren kann der Knoten auch nur aus einem Namen bestehen: "Node"
  ''' </summary>
  ''' <remarks></remarks>
  <ConvertClass("StringNode")>
  Public Class StringNodeConvert
    Inherits ConvertBase(Of String, String)

    ' ########################################################################
    Private Const csNodeName As String = "nodeName"
    Private Shared _xmlDoc As New XmlDocument

    ''' <summary>
    ''' Initialisiert die Konvertierklasse
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
      ' The initial node name comes from a resource string, and Nothing is the DBNull substitute.
      MyBase.New(Nothing, New DynamicProperty(csNodeName, My.Resources._Common.Choose, GetType(String), False))
    End Sub

    ''' <summary>
    ''' Initialisiert die Konvertierklasse
    ''' </summary>
    ''' <param name="insteadOfDbNull">Standardwert</param>
    ''' <param name="nodeName">Name des Knotens im XML-Feld</param>
    ''' <remarks></remarks>
    Public Sub New(insteadOfDbNull As String, nodeName As String)
      MyBase.New(insteadOfDbNull, New DynamicProperty(csNodeName, nodeName, GetType(String), False))
    End Sub

    Public Overrides Function ConvertFrom(value As String) As String
      ' -------------------------------------------------------------------------
      Dim retValue As String = Nothing
      Dim nodeName As String = _dynamicProperties(csNodeName).PropertyValue
      If value IsNot Nothing AndAlso nodeName <> "" Then
        Dim xmlNode As XmlNode = _xmlDoc.CreateElement("Main")
        ' Setting InnerXml throws unless the value is well-formed XML.
        xmlNode.InnerXml = IIf(value Is Nothing, "", value)
        For Each node As String In nodeName.Split("\"c, "/"c)
          nodeName = node
          If xmlNode Is Nothing Then
            Exit For
          End If
          ' The indexer returns the first child element with that name, or Nothing, which ends the
          ' walk.
          xmlNode = xmlNode(nodeName)
        Next node

        If xmlNode IsNot Nothing Then
          ' A missing node gives Nothing and an empty node gives "". For nested markup, the text
          ' of all descendants is joined.
          retValue = xmlNode.InnerText
        End If
      End If
      Return retValue
    End Function

    Public Overrides Function ConvertTo(value As String,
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
          Dim childNode As XmlNode = xmlNode(nodeName)
          If childNode Is Nothing Then
            ' For example, an empty current value and the path "A/B" produce
            ' "<A><B>value</B></A>".
            xmlNode = xmlNode.AppendChild(_xmlDoc.CreateElement(nodeName))
          Else
            xmlNode = childNode
          End If
        Next child

        ' InnerText escapes the value, so it is stored as text and not as markup.
        xmlNode.InnerText = value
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
