Namespace Pdf.Xmp.PdfA

    Public Interface IExtensionSchemaDictionary
        Inherits IDictionary(Of String, IExtensionSchema)

        ''' <summary>
        ''' Add overload taking only the schema; the caller passes no dictionary key.
        ''' </summary>
        Overloads Sub Add(item As IExtensionSchema)

        Sub RegisterNamespace(schemaDescription As IExtensionSchemaDescription)

    End Interface

End Namespace
