' Extends IDocumentMapping with the converters the mapping supports, as a read-only sequence.
Imports MELVANIA.Documents.Mapping.FileTypes
Imports MELVANIA.Documents.Converting

Namespace Printing

    Public Interface IFilePrinterDocumentMapping
        Inherits IDocumentMapping

        ReadOnly Property SupportedConverters() As IEnumerable(Of Converter)

    End Interface


End Namespace
