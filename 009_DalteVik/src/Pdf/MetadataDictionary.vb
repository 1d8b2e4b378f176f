Imports MELVANIA.Documents
Imports MELVANIA.Documents.Pdf.Xmp
Imports DalteVik.Pdf.Xmp

Namespace Pdf
    ''' <summary>
    ''' The XMP metadata of a PDF document as a dictionary of qualified names ("prefix:name") to
    ''' values. Reads and writes go straight to the document's XMP; nothing is cached here
    ''' except the extension schema view.
    ''' </summary>
    Public MustInherit Class MetadataDictionary
        Inherits DocumentMetadataBase
        Implements IMetadataDictionary

        Friend ReadOnly Document As Aspose.Pdf.Document

        Private _ExtensionSchemas As Xmp.PdfA.ExtensionSchemaDictionary

        Protected Sub New(document As Aspose.Pdf.Document)
            Me.Document = document
        End Sub

        Private ReadOnly Property Xmp As Aspose.Pdf.Metadata
            Get
                Return Me.Document.Metadata
            End Get
        End Property

        Private Function ToValue(pair As KeyValuePair(Of String, Aspose.Pdf.XmpValue)) As IXmpValue
            Return MetadataFactory.Create(Me.Document, pair)
        End Function

        ''' <summary>Adds (or replaces) an XMP value under its qualified name.</summary>
        Public Overrides Sub Add(name As String, value As Object)
            Dim xmpValue = XmpValueFactory.Create(New Xmp.XmpValue(New XmpKey(name), value))
            If xmpValue Is Nothing Then Throw New NotSupportedException($"The value of '{name}' cannot be written to XMP")
            Me.Xmp(name) = xmpValue
        End Sub

        ''' <summary>Registers the namespace of the prefix and adds the value as prefix:name.</summary>
        Friend Overloads Sub Add(prefix As String, name As String, value As Object, namespaceUri As String)
            Me.Xmp.RegisterNamespaceUri(prefix, namespaceUri)
            Me.Add($"{prefix}:{name}", value)
        End Sub

        Public Overrides Function [Get](name As String) As Object
            Dim value As IXmpValue = Nothing
            Return If(TryGetValue(name, value), value?.Value, Nothing)
        End Function

        Public ReadOnly Property ExtensionSchemas As MELVANIA.Documents.Pdf.Xmp.PdfA.IExtensionSchemaDictionary Implements IMetadataDictionary.ExtensionSchemas
            Get
                If _ExtensionSchemas Is Nothing Then _ExtensionSchemas = New Xmp.PdfA.ExtensionSchemaDictionary(Me.Document)
                Return _ExtensionSchemas
            End Get
        End Property

        ''' <summary>Adds an extension field or property to the extension schema of the prefix.</summary>
        Public Overloads Sub Add(prefix As String, extension As MELVANIA.Documents.Pdf.Xmp.PdfA.IExtension) Implements IMetadataDictionary.Add
            Dim schema As Aspose.Pdf.XmpPdfAExtensionSchema = Nothing
            If Not Me.Xmp.ExtensionFields.TryGetValue(prefix, schema) Then
                Throw New KeyNotFoundException($"No extension schema is registered for the prefix '{prefix}'")
            End If
            schema.Add(DirectCast(extension, Xmp.PdfA.Extension).AsposeObject)
        End Sub

#Region "IDictionary"
        Default Public Property Item(key As String) As IXmpValue Implements IDictionary(Of String, IXmpValue).Item
            Get
                Dim value As IXmpValue = Nothing
                If Not TryGetValue(key, value) Then Throw New KeyNotFoundException(key)
                Return value
            End Get
            Set(value As IXmpValue)
                Me.Xmp(key) = XmpValueFactory.Create(value)
            End Set
        End Property

        Public ReadOnly Property Keys As ICollection(Of String) Implements IDictionary(Of String, IXmpValue).Keys
            Get
                Return Me.Xmp.Keys.ToList()
            End Get
        End Property

        Public ReadOnly Property Values As ICollection(Of IXmpValue) Implements IDictionary(Of String, IXmpValue).Values
            Get
                Return Me.Xmp.Select(Function(x) ToValue(x)).ToList()
            End Get
        End Property

        Public ReadOnly Property Count As Integer Implements ICollection(Of KeyValuePair(Of String, IXmpValue)).Count
            Get
                Return Me.Xmp.Count
            End Get
        End Property

        Public ReadOnly Property IsReadOnly As Boolean Implements ICollection(Of KeyValuePair(Of String, IXmpValue)).IsReadOnly
            Get
                Return False
            End Get
        End Property

        Public Overloads Sub Add(key As String, value As IXmpValue) Implements IDictionary(Of String, IXmpValue).Add
            Me.Xmp.Add(key, XmpValueFactory.Create(value))
        End Sub

        Public Overloads Sub Add(item As KeyValuePair(Of String, IXmpValue)) Implements ICollection(Of KeyValuePair(Of String, IXmpValue)).Add
            Add(item.Key, item.Value)
        End Sub

        Public Sub Clear() Implements ICollection(Of KeyValuePair(Of String, IXmpValue)).Clear
            Me.Xmp.Clear()
        End Sub

        Public Function Contains(item As KeyValuePair(Of String, IXmpValue)) As Boolean Implements ICollection(Of KeyValuePair(Of String, IXmpValue)).Contains
            Return ContainsKey(item.Key)
        End Function

        Public Function ContainsKey(key As String) As Boolean Implements IDictionary(Of String, IXmpValue).ContainsKey
            Return Me.Xmp.ContainsKey(key)
        End Function

        Public Sub CopyTo(array() As KeyValuePair(Of String, IXmpValue), arrayIndex As Integer) Implements ICollection(Of KeyValuePair(Of String, IXmpValue)).CopyTo
            Me.ToList().CopyTo(array, arrayIndex)
        End Sub

        Public Overloads Function Remove(key As String) As Boolean Implements IDictionary(Of String, IXmpValue).Remove
            Return Me.Xmp.Remove(key)
        End Function

        Public Overloads Function Remove(item As KeyValuePair(Of String, IXmpValue)) As Boolean Implements ICollection(Of KeyValuePair(Of String, IXmpValue)).Remove
            Return Remove(item.Key)
        End Function

        Public Function TryGetValue(key As String, ByRef value As IXmpValue) As Boolean Implements IDictionary(Of String, IXmpValue).TryGetValue
            Dim xmpValue As Aspose.Pdf.XmpValue = Nothing
            If Me.Xmp.TryGetValue(key, xmpValue) Then
                value = ToValue(New KeyValuePair(Of String, Aspose.Pdf.XmpValue)(key, xmpValue))
                Return value IsNot Nothing
            End If
            value = Nothing
            Return False
        End Function

        Public Function GetEnumerator() As IEnumerator(Of KeyValuePair(Of String, IXmpValue)) Implements IEnumerable(Of KeyValuePair(Of String, IXmpValue)).GetEnumerator
            Return Me.Xmp.Select(Function(x) New KeyValuePair(Of String, IXmpValue)(x.Key, ToValue(x))).
                Where(Function(x) x.Value IsNot Nothing).ToList().GetEnumerator()
        End Function

        Private Function IEnumerable_GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
#End Region

    End Class
End Namespace
