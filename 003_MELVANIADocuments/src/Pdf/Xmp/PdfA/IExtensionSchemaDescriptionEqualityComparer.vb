' Treats descriptions as equal when prefix, namespace and description all match ordinally ignoring
' case, e.g. "FX" equals "fx"; a Nothing description matches only another Nothing.
Imports MELVANIA.Collections

Namespace Pdf.Xmp.PdfA
Public Class IExtensionSchemaDescriptionEqualityComparer
    Inherits EqualityComparerBase(Of IExtensionSchemaDescription)

    Protected Overrides Function CompareEquality(x As IExtensionSchemaDescription, y As IExtensionSchemaDescription) As Boolean

        Dim comparer = StringComparer.OrdinalIgnoreCase
        Return comparer.Equals(x.Prefix, y.Prefix) AndAlso
               comparer.Equals(x.Namespace, y.Namespace) AndAlso
               comparer.Equals(x.Description, y.Description)

    End Function

End Class
End Namespace
