Imports aspose = Aspose.Pdf
Imports MELVANIA.Documents.Pdf
Imports Documents = MELVANIA.Documents

Namespace Pdf.Xmp.PdfA
  Public Module ExtensionCategoryExtensions

    <Runtime.CompilerServices.Extension>
    Friend Function ToAsposeExtensionCategory(value As ExtensionCategory) As aspose.XmpPdfAExtensionCategoryType
      Return If(value = ExtensionCategory.External, aspose.XmpPdfAExtensionCategoryType.External, aspose.XmpPdfAExtensionCategoryType.Internal)
    End Function

    <Runtime.CompilerServices.Extension>
    Friend Function FromAsposeExtensionCategoryObsolete(value As aspose.XmpPdfAExtensionCategoryType) As ExtensionCategory
      Return If(value = aspose.XmpPdfAExtensionCategoryType.External, ExtensionCategory.External, ExtensionCategory.Internal)
    End Function

    <Runtime.CompilerServices.Extension>
    Friend Function ToAsposeExtensionCategory(value As Documents.Pdf.Xmp.PdfA.ExtensionCategory) As aspose.XmpPdfAExtensionCategoryType
      Return If(value?.Id = Documents.Pdf.Xmp.PdfA.ExtensionCategory.External.Id, aspose.XmpPdfAExtensionCategoryType.External, aspose.XmpPdfAExtensionCategoryType.Internal)
    End Function

    <Runtime.CompilerServices.Extension>
    Friend Function FromAsposeExtensionCategory(value As aspose.XmpPdfAExtensionCategoryType) As Documents.Pdf.Xmp.PdfA.ExtensionCategory
      Return If(value = aspose.XmpPdfAExtensionCategoryType.External, Documents.Pdf.Xmp.PdfA.ExtensionCategory.External, Documents.Pdf.Xmp.PdfA.ExtensionCategory.Internal)
    End Function

  End Module
End Namespace
