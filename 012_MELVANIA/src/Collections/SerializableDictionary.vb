Imports System.Runtime.Serialization
Imports System.Security.Permissions
Imports System.Collections.Generic
Imports System.Xml
Imports System.Xml.Serialization
Imports System.Xml.Schema

Namespace Collections

''' <summary>
''' SerializableDictionary
''' </summary>
<XmlRootAttribute("Dictionary")>
Public Class SerializableDictionary(Of TKey, TValue)
    Inherits Dictionary(Of TKey, TValue)
    Implements System.Xml.Serialization.IXmlSerializable


    ' ========================================================================
    ' CONSTRUCTORS
    ' ========================================================================

    ''' <summary>
    ''' Creates an empty dictionary.
    ''' </summary>

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Creates an empty dictionary.
    ''' </summary>

    ''' <param name="capacity">The initial size.</param>
    ''' <exception cref="T:System.ArgumentOutOfRangeException">The capacity is less than 0. </exception>
    Public Sub New(capacity As Integer)
        MyBase.New(capacity)
    End Sub

    ''' <summary>
    ''' Creates an empty dictionary.
    ''' </summary>

    ''' <param name="comparer">The <see cref="T:System.Collections.Generic.IEqualityComparer`1"></see> implementation to use when comparing keys, or null to use the default <see cref="T:System.Collections.Generic.EqualityComparer`1"></see> for the type of the key.</param>
    Public Sub New(comparer As IEqualityComparer(Of TKey))
        MyBase.New(comparer)
    End Sub

    ''' <summary>
    ''' Creates a dictionary that copies an existing dictionary.
    ''' </summary>

    ''' <param name="dictionary">The dictionary that is copied.</param>
    ''' <exception cref="T:System.ArgumentNullException">The dictionary is null.</exception><exception cref="T:System.ArgumentException">Add failed. </exception>
    Public Sub New(dictionary As IDictionary(Of TKey, TValue))
        MyBase.New(dictionary)
    End Sub

    ''' <summary>
    ''' Creates an empty dictionary.
    ''' </summary>

    ''' <param name="comparer">The <see cref="T:System.Collections.Generic.IEqualityComparer`1"></see> implementation to use when comparing keys, or null to use the default <see cref="T:System.Collections.Generic.EqualityComparer`1"></see> for the type of the key.</param>
    ''' <param name="capacity">The initial size.</param>
    ''' <exception cref="T:System.ArgumentOutOfRangeException">The capacity is less than 0. </exception>
    Public Sub New(capacity As Integer, comparer As IEqualityComparer(Of TKey))
        MyBase.New(capacity, comparer)
    End Sub

    ''' <summary>
    ''' Creates a dictionary that copies an existing dictionary.
    ''' </summary>

    ''' <param name="dictionary">The dictionary that is copied.</param>
    ''' <param name="comparer">The <see cref="T:System.Collections.Generic.IEqualityComparer`1"></see> implementation to use when comparing keys, or null to use the default <see cref="T:System.Collections.Generic.EqualityComparer`1"></see> for the type of the key.</param>
    ''' <exception cref="T:System.ArgumentNullException">The dictionary is null.</exception><exception cref="T:System.ArgumentException">Add failed. </exception>
    Public Sub New(dictionary As IDictionary(Of TKey, TValue), comparer As IEqualityComparer(Of TKey))
        MyBase.New(dictionary, comparer)
    End Sub

    ''' <summary>
    ''' Objektserialisierung mit Daten aufbauen
    ''' </summary>
    ''' <param name="info">Informationen für Serialisierung</param>
    ''' <param name="context">Übertragungskontext</param>
    Protected Sub New(info As SerializationInfo,
                      context As StreamingContext)
        ' Needed for binary deserialization of the Dictionary base, which restores its entries
        ' through this constructor.
        MyBase.New(info, context)
    End Sub

#Disable Warning IDE0079 ' Remove unnecessary suppression
#Disable Warning CA1063, CA1033, CA2302
#Disable Warning IDE0060 ' Remove unused parameter
    ''' <summary>
    ''' Gets the <see cref="XmlSchema"></see> for serialization.
    ''' </summary>

    ''' <returns>The <see cref="XmlSchema"></see> object that is used for serialization.</returns>
    Public Function GetSchema() As XmlSchema Implements System.Xml.Serialization.IXmlSerializable.GetSchema
        ' No schema is provided; the layout is defined only by ReadXml and WriteXml.
        Return Nothing
    End Function

    ''' <summary>
    ''' Generates an object from its XML representation.
    ''' </summary>

    ''' <param name="reader">The <see cref="XmlReader"></see> stream from which the object is deserialized.</param>
    Public Sub ReadXml(reader As XmlReader) Implements System.Xml.Serialization.IXmlSerializable.ReadXml
        ' TKey and TValue must be types XmlSerializer can handle; the serializers are built on
        ' every call.
        Dim keySerializer = New XmlSerializer(GetType(TKey))
        Dim valueSerializer = New XmlSerializer(GetType(TValue))
        ' Must be read before Read, which moves past the start tag. An empty element has no end
        ' tag, so returning early avoids reading past it.
        Dim wasEmpty As Boolean = reader.IsEmptyElement
        reader.Read()
        If wasEmpty Then Return
        ' Each pass consumes one DictionaryEntry until the wrapper's end tag is reached.
        While reader.NodeType <> XmlNodeType.EndElement
            reader.ReadStartElement("DictionaryEntry")
            reader.ReadStartElement("Key")
            Dim key As TKey = CType(keySerializer.Deserialize(reader), TKey)
            reader.ReadEndElement()
            reader.ReadStartElement("Value")
            Dim value As TValue = CType(valueSerializer.Deserialize(reader), TValue)
            reader.ReadEndElement()
            ' Add throws on a repeated key, so XML with duplicate Key entries fails the read.
            Me.Add(key, value)
            ' Closes DictionaryEntry, matching the order WriteXml writes it.
            reader.ReadEndElement()
            ' Skips whitespace and comments so the loop test sees the next entry or the end tag.
            reader.MoveToContent()
        End While
        ' Consumes the wrapper's end tag, leaving the reader after this element for the caller.
        reader.ReadEndElement()
    End Sub

    ''' <summary>
    ''' Converts an object into its XML representation.
    ''' </summary>

    ''' <param name="writer">The <see cref="XmlWriter"></see> stream to which the object is serialized.</param>
    Public Sub WriteXml(writer As XmlWriter) Implements System.Xml.Serialization.IXmlSerializable.WriteXml
        ' Only the entries are written; the enclosing element is written by the caller.
        Dim keySerializer = New XmlSerializer(GetType(TKey))
        Dim valueSerializer = New XmlSerializer(GetType(TValue))
        For Each key In Me.Keys
            writer.WriteStartElement("DictionaryEntry")
            ' Each key and value is nested inside its own wrapper, for example a string key as Key
            ' containing a string element. ReadXml expects exactly this order: Key, then Value.
            writer.WriteStartElement("Key")
            keySerializer.Serialize(writer, key)
            writer.WriteEndElement()
            writer.WriteStartElement("Value")
            Dim value = Me.Item(key)
            valueSerializer.Serialize(writer, value)
            writer.WriteEndElement()
            writer.WriteEndElement()
        Next
    End Sub
#Enable Warning IDE0060 ' Remove unused parameter
#Enable Warning CA2302, CA1033, CA1063
#Enable Warning IDE0079 ' Remove unnecessary suppression

End Class

End Namespace
