Imports MELVANIA.Collections
Imports MELVANIA.Core.Extensions
Imports MELVANIA.Documents.Pdf.Xmp.PdfA
Imports asposePdf = Aspose.Pdf

Namespace Pdf.Xmp.PdfA
  ''' <summary>
  ''' A dictionary keyed by schema prefix that mirrors document.Metadata.ExtensionFields. The Add,
  ''' Remove and Clear overloads apply each change to both stores.
  ''' </summary>
  Public Class ExtensionSchemaDictionary : Inherits Dictionary(Of String, IExtensionSchema) : Implements IExtensionSchemaDictionary : Implements IDisposable

    Friend Document As asposePdf.Document

    Private disposedValue As Boolean

    Protected Overridable Sub Dispose(disposing As Boolean)
      If Not Me.disposedValue Then
        If disposing Then
          ' Clears only the local entries through MyBase, leaving the document's extension fields
          ' in place.
          MyBase.Clear()
        End If

        Me.Document = Nothing
      End If
      Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
      ' Do not change this code. Put cleanup code in 'Dispose(disposing As Boolean)' method
      Me.Dispose(True)
      GC.SuppressFinalize(Me)
    End Sub

    Friend Sub New(document As Aspose.Pdf.Document)
      Me.Document = document
      ' Existing entries are loaded through MyBase.Add, so they are not added to the document a
      ' second time.
      For Each item As KeyValuePair(Of String, Aspose.Pdf.XmpPdfAExtensionSchema) In document.Metadata.ExtensionFields
        MyBase.Add(item.Key, New ExtensionSchema(item.Value))
      Next
    End Sub

    Public Overloads Sub Add(schema As IExtensionSchema) Implements IExtensionSchemaDictionary.Add
      If schema Is Nothing Then Throw New ArgumentNullException("schema")

      Dim s As ExtensionSchema = TryCast(schema, ExtensionSchema)
      If s Is Nothing Then
        s = New ExtensionSchema(schema)
      End If

      ' The key is the description's prefix; an implementation that is not an ExtensionSchema is
      ' first wrapped in a new one.
      Me.Add(schema.Description.Prefix, s)
    End Sub

    Public Overloads Sub Add(key As String, value As ExtensionSchema)
      ' The local dictionary is updated first, so a duplicate key throws ArgumentException before
      ' the document is touched.
      MyBase.Add(key, value)
      Me.Document.Metadata.ExtensionFields.Add(key, value.AsposeExtensionSchema)
    End Sub

    Public Overloads Function Remove(key As String) As Boolean
      ' And, unlike AndAlso, evaluates both sides, so both removals always run. The result is True
      ' only when the key was present in both.
      Return MyBase.Remove(key) And Me.Document.Metadata.ExtensionFields.Remove(key)
    End Function

    Public Overloads Sub Clear()
      MyBase.Clear()
      Me.Document.Metadata.ExtensionFields.Clear()
    End Sub

    Public Sub RegisterNamespace(schemaDescription As IExtensionSchemaDescription) Implements IExtensionSchemaDictionary.RegisterNamespace
      ' Registers the prefix and namespace URI on the document metadata without adding a schema
      ' entry.
      Me.Document.Metadata.RegisterNamespaceUri(schemaDescription.Prefix, schemaDescription.Namespace, schemaDescription.Description)
    End Sub

  End Class
End Namespace
