' Reindents XML. The text or stream is loaded into an XmlDocument through a callback and written
' back through an indenting XmlTextWriter into a memory stream. That stream is then read back as
' the returned string. The two public overloads differ only in how the document is loaded.
Imports System.IO
Imports System.Text
Imports System.Xml

Namespace Xml
    Public Class XmlFormatter
        Public Function Format(xmlContent As String) As String
            Return Format(Sub(xml) xml.LoadXml(xmlContent))
        End Function
        Public Function Format(xmlStream As Stream) As String
            Return Format(Sub(xml)
                              ' Rewinds first, so a stream that was already read or written is
                              ' loaded from its start; this requires a seekable stream.
                              xmlStream.Position = 0
                              xml.Load(xmlStream)
                          End Sub)
        End Function
        Private Function Format(loadXmlCallback As Action(Of XmlDocument)) As String
            Using stream As New MemoryStream(), xmlWriter As New XmlTextWriter(stream, Encoding.Unicode)
                xmlWriter.Formatting = Formatting.Indented
                Return Format(CreateXmlDocument(loadXmlCallback), xmlWriter)
            End Using
        End Function
        Private Function Format(xmlDocument As XmlDocument, xmlWriter As XmlTextWriter) As String
            ' WriteContentTo writes the document's child nodes, which the indenting writer lays
            ' out.
            xmlDocument.WriteContentTo(xmlWriter)
            ' Flushes so all buffered output reaches the memory stream, then rewinds it so the
            ' text can be read back.
            xmlWriter.Flush()
            xmlWriter.BaseStream.Position = 0
            Using sr As New StreamReader(xmlWriter.BaseStream, Encoding.UTF8)
                Return sr.ReadToEnd
            End Using
        End Function
        Private Function CreateXmlDocument(loadXmlCallback As Action(Of XmlDocument)) As XmlDocument
            Dim xmlDocument As New XmlDocument
            loadXmlCallback.Invoke(xmlDocument)
            Return xmlDocument
        End Function
    End Class
End Namespace
