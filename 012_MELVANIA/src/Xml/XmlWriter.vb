' Extension helpers that write optional strings, booleans and collections as elements, omitting
' elements whose value or collection is null or empty.
Imports System.Collections.Generic
Imports System.Linq
Imports System.Xml
Imports System.Xml.Serialization

Namespace Xml
    Public Module XmlWriter
        <Global.System.Runtime.CompilerServices.Extension> Public Sub WriteXmlIfNotNullOrEmpty(writer As System.Xml.XmlWriter, elementName As String, value As String)
            If Not String.IsNullOrEmpty(value) Then
                writer.WriteElementString(elementName, value)
            End If
        End Sub
        <Global.System.Runtime.CompilerServices.Extension> Public Sub WriteXml(writer As System.Xml.XmlWriter, elementName As String, value As Boolean)
            ' Writes lowercase true or false, the XML Schema boolean form, rather than
            ' Boolean.ToString's True or False.
            Dim boolStr As String = If(value, "true", "false")
            writer.WriteElementString(elementName, boolStr)
        End Sub
        Public Sub WriteElementCollection(Of T As IXmlSerializable)(writer As System.Xml.XmlWriter, items As IEnumerable(Of T), name As String)
            ' A null or empty sequence writes nothing, not even an empty wrapper; Count may
            ' enumerate the sequence once before the loop enumerates it again.
            If items IsNot Nothing AndAlso items.Count > 0 Then
                writer.WriteStartElement(name)
                For Each item In items
                    ' Each item writes its own element inside the wrapper through its WriteXml.
                    item.WriteXml(writer)
                Next
                writer.WriteEndElement()
            End If
        End Sub
        <Global.System.Runtime.CompilerServices.Extension> Public Sub WriteElementCollection(writer As System.Xml.XmlWriter, items As IEnumerable(Of String),
                                                 collectionName As String, itemName As String)
            If items IsNot Nothing AndAlso items.Count > 0 Then
                writer.WriteStartElement(collectionName)
                For Each item In items
                    ' Each string becomes a child element named itemName, so items a and b with
                    ' names List and Item give <List><Item>a</Item><Item>b</Item></List>.
                    writer.WriteElementString(itemName, item)
                Next
                writer.WriteEndElement()
            End If
        End Sub
    End Module
End Namespace
