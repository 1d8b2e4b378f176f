' Wraps the framework XmlSerializer in static helpers that write an object to a file, stream or
' writer and read one back. Each public overload builds a lambda that makes the actual Serialize
' or Deserialize call and passes it to a private core. The core creates the serializer, with
' attribute overrides where given, and runs the lambda. Writing builds the serializer from the
' item's runtime type, while reading builds it from the requested type T. Read overloads without
' overrides pass Nothing through GetDefaultXmlAttributeOverrides.
Imports System.IO
Imports System.Runtime.CompilerServices
Imports System.Xml
Imports System.Xml.Serialization

Namespace Xml.Serialization
    Public Class XmlSerializer
        ''' <summary>
        ''' Clamps a try count to at least one: 0 or -3 become 1, while 4 stays 4.
        ''' </summary>
        Private Shared Function ValidateTriesValue(tries As Integer) As Integer
            Return If(tries < 1, 1, tries)
        End Function
        Public Shared Sub Serialize(Of T)(path As String, item As T)
            ' Creates any missing parent folders first, because StreamWriter cannot create them;
            ' the False argument then overwrites an existing file rather than appending to it.
            Directory.CreateDirectory(System.IO.Path.GetDirectoryName(path))
            Using sw As New StreamWriter(path, False)
                Serialize(sw, item)
            End Using
        End Sub
        Public Shared Sub Serialize(Of T)(path As String, item As T, xao As XmlAttributeOverrides)
            Directory.CreateDirectory(System.IO.Path.GetDirectoryName(path))
            Using sw As New StreamWriter(path, False)
                Serialize(sw, item, xao)
            End Using
        End Sub
        Public Shared Sub Serialize(Of T)(xmlWriter As System.Xml.XmlWriter, item As T)
            Serialize(item, Sub(serializer) serializer.Serialize(xmlWriter, item))
        End Sub
        Public Shared Sub Serialize(Of T)(textWriter As TextWriter, item As T)
            Serialize(item, Sub(serializer) serializer.Serialize(textWriter, item))
        End Sub
        Public Shared Sub Serialize(Of T)(textWriter As TextWriter, item As T, xao As XmlAttributeOverrides)
            Serialize(item, Sub(serializer) serializer.Serialize(textWriter, item), xao)
        End Sub
        Public Shared Sub Serialize(Of T)(writer As Stream, item As T)
            Serialize(item, Sub(serializer) serializer.Serialize(writer, item))
        End Sub
        Private Shared Sub Serialize(Of T)(item As T, action As Action(Of System.Xml.Serialization.XmlSerializer))
            ' Uses the item's runtime type rather than T, so an object declared as a base type is
            ' written with its derived type's members and root name; a Nothing item fails at
            ' GetType.
            Dim serializer As New System.Xml.Serialization.XmlSerializer(item.GetType)
            action.Invoke(serializer)
        End Sub
        Private Shared Sub Serialize(Of T)(item As T, action As Action(Of System.Xml.Serialization.XmlSerializer), xao As XmlAttributeOverrides)
            Dim serializer As New System.Xml.Serialization.XmlSerializer(item.GetType, xao)
            action.Invoke(serializer)
        End Sub
        ''' <summary>
        ''' Reading without overrides still goes through the overrides path, passing Nothing.
        ''' </summary>
        Public Shared Function Deserialize(Of T)(path As String) As T
            Return Deserialize(Of T)(path, GetDefaultXmlAttributeOverrides())
        End Function
        Public Shared Function Deserialize(Of T)(path As String, xao As XmlAttributeOverrides) As T
            ' FileShare.ReadWrite lets the file be read while another handle has it open for
            ' writing.
            Using fs As New FileStream(path, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                ' A zero-length file yields Nothing instead of an XML parse error; that is null
                ' for a reference T and the default for a value type, such as 0 for Integer.
                If fs.Length = 0 Then
                    Return Nothing
                End If
                Using sr As New StreamReader(fs)
                    Return Deserialize(Of T)(sr, xao)
                End Using
            End Using
        End Function
        Public Shared Function Deserialize(Of T)(xmlReader As System.Xml.XmlReader) As T
            Return Deserialize(Of T)(Function(serializer) serializer.Deserialize(xmlReader), GetDefaultXmlAttributeOverrides())
        End Function
        Public Shared Function Deserialize(Of T)(textReader As TextReader) As T
            Return Deserialize(Of T)(textReader, GetDefaultXmlAttributeOverrides())
        End Function
        Public Shared Function Deserialize(Of T)(textReader As TextReader, xao As XmlAttributeOverrides) As T
            Return Deserialize(Of T)(Function(serializer) serializer.Deserialize(textReader), xao)
        End Function
        Public Shared Function Deserialize(Of T)(reader As Stream) As T
            Return Deserialize(Of T)(Function(serializer) serializer.Deserialize(reader), GetDefaultXmlAttributeOverrides())
        End Function
        Private Shared Function Deserialize(Of T)(func As Func(Of System.Xml.Serialization.XmlSerializer, Object), xao As XmlAttributeOverrides) As T
            ' Reading uses the requested type T, not a runtime type, because no instance exists
            ' yet; CTypeDynamic then converts the returned Object to T at run time.
            Dim serializer As New System.Xml.Serialization.XmlSerializer(GetType(T), xao)
            Return CTypeDynamic(Of T)(func.Invoke(serializer))
        End Function
        ''' <summary>
        ''' Nothing stands for no overrides, which the two-argument serializer constructor accepts.
        ''' </summary>
        Private Shared Function GetDefaultXmlAttributeOverrides() As XmlAttributeOverrides
            Return CType(Nothing, XmlAttributeOverrides)
        End Function
    End Class
End Namespace
