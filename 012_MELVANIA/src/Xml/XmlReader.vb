' Pulls values out of a forward-only XmlReader: typed attribute reads with a fallback, a loop that
' hands each child of a named element to a callback, and readers for collection elements whose
' children are IXmlSerializable items or plain strings. Each element walker steps into the parent
' with Read and loops while the reader sits on an element. It then consumes the parent's end tag,
' which leaves the reader just past the collection.
Imports System.Collections.Generic
Imports System.Linq
Imports System.Xml
Imports System.Xml.Serialization

Namespace Xml
    Public Module XmlReader
        ''' <summary>
        ''' A missing attribute returns nullValue. Otherwise convertFunc parses the text when given,
        ''' and CTypeDynamic converts it when not, so GetAttribute(Of Integer)(reader, "n", -1)
        ''' gives -1 when n is absent and 5 for n="5".
        ''' </summary>
        Public Function GetAttribute(Of T)(reader As System.Xml.XmlReader, name As String, nullValue As T, Optional convertFunc As Func(Of String, T) = Nothing) As T
            Dim value As T = Nothing
            Dim attributeValue As String = reader.GetAttribute(name)
            If attributeValue Is Nothing Then
                value = nullValue
            Else
                If convertFunc IsNot Nothing Then
                    value = convertFunc(attributeValue)
                Else
                    value = CTypeDynamic(Of T)(attributeValue)
                End If
            End If
            Return value
        End Function
        Public Sub ReadElements(reader As System.Xml.XmlReader, startElementName As String, elementCallback As Func(Of System.Xml.XmlReader, Boolean))
            ' When the reader is not already on the start element, it moves to the next element
            ' with that name.
            If reader.Name <> startElementName Then
                reader.ReadToFollowing(startElementName)
            End If
            If reader.Read Then
                While reader.NodeType = XmlNodeType.Element
                    ' A callback returns True when it has consumed the element itself; on False,
                    ' Skip moves past the element and its subtree so the loop advances.
                    If Not elementCallback(reader) Then
                        reader.Skip()
                    End If
                End While
            End If
            ' Consumes the parent's closing tag only when the loop stopped on one.
            If reader.NodeType = XmlNodeType.EndElement Then
                reader.ReadEndElement()
            End If
        End Sub
        Public Function GetElementItemCollection(Of T As {New, IXmlSerializable})(reader As System.Xml.XmlReader) As IEnumerable(Of T)
            If Not reader.IsEmptyElement Then
                Dim results As New Queue(Of T)
                If reader.Read Then
                    While reader.NodeType = XmlNodeType.Element
                        ' Each item's ReadXml must read its whole element, since only that
                        ' advances the loop.
                        Dim item As New T
                        item.ReadXml(reader)
                        results.Enqueue(item)
                    End While
                End If
                ' Consumes the collection's end tag; a collection written as an empty element
                ' skips all this and returns an empty sequence without moving the reader.
                reader.ReadEndElement()
                Return results.ToArray
            Else
                Return Enumerable.Empty(Of T)()
            End If
        End Function
        <Global.System.Runtime.CompilerServices.Extension> Public Function GetElementItemCollection(reader As System.Xml.XmlReader, itemName As String) As IEnumerable(Of String)
            If Not reader.IsEmptyElement Then
                Dim results As New Queue(Of String)
                If reader.Read Then
                    While reader.NodeType = XmlNodeType.Element
                        ' ReadElementString reads the text and moves past the element; a child
                        ' with another name raises an XmlException.
                        Dim item As String = reader.ReadElementString(itemName)
                        results.Enqueue(item)
                    End While
                End If
                reader.ReadEndElement()
                Return results.AsEnumerable
            Else
                Return Enumerable.Empty(Of String)()
            End If
        End Function
    End Module
End Namespace
