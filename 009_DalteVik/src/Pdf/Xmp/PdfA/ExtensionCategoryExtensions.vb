Imports Aspose.Pdf
Imports MELVANIA.Documents.Pdf
Imports Documents = MELVANIA.Documents

Namespace Pdf.Xmp.PdfA
  Public Module ExtensionCategoryExtensions

    ''' <summary>
    ''' Only External maps to External; every other category becomes Internal.
    ''' </summary>
    <Runtime.CompilerServices.Extension>
    Friend Function ToAsposeExtensionCategory(value As ExtensionCategory) As Aspose.Pdf.XmpPdfAExtensionCategoryType
      Return If(value = ExtensionCategory.External, Aspose.Pdf.XmpPdfAExtensionCategoryType.External, Aspose.Pdf.XmpPdfAExtensionCategoryType.Internal)
    End Function

    ''' <summary>
    ''' The inverse of the enum overload above; any Aspose value other than External becomes
    ''' Internal.
    ''' </summary>
    <Runtime.CompilerServices.Extension>
    Friend Function FromAsposeExtensionCategoryObsolete(value As Aspose.Pdf.XmpPdfAExtensionCategoryType) As ExtensionCategory
      Return If(value = Aspose.Pdf.XmpPdfAExtensionCategoryType.External, ExtensionCategory.External, ExtensionCategory.Internal)
    End Function

    ''' <summary>
    ''' Compares by Id rather than by instance, so any category object carrying External's Id counts
    ''' as External. The null-conditional access keeps a Nothing value from throwing.
    ''' </summary>
    <Runtime.CompilerServices.Extension>
    Friend Function ToAsposeExtensionCategory(value As Documents.Pdf.Xmp.PdfA.ExtensionCategory) As Aspose.Pdf.XmpPdfAExtensionCategoryType
      Return If(value?.Id = Documents.Pdf.Xmp.PdfA.ExtensionCategory.External.Id, Aspose.Pdf.XmpPdfAExtensionCategoryType.External, Aspose.Pdf.XmpPdfAExtensionCategoryType.Internal)
    End Function

    <Runtime.CompilerServices.Extension>
    Friend Function FromAsposeExtensionCategory(value As Aspose.Pdf.XmpPdfAExtensionCategoryType) As Documents.Pdf.Xmp.PdfA.ExtensionCategory
      ' Returns the predefined External or Internal instances, so callers can compare results by
      ' identity.
      Return If(value = Aspose.Pdf.XmpPdfAExtensionCategoryType.External, Documents.Pdf.Xmp.PdfA.ExtensionCategory.External, Documents.Pdf.Xmp.PdfA.ExtensionCategory.Internal)
    End Function

  End Module
End Namespace
