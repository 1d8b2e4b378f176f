Namespace Pdf.Annotations

#Region "AnnotationFlags"

  ''' <summary>
  ''' https://devexpress.github.io/PdfExporterDocumentation/api/DevExpress.Pdf.PdfAnnotationFlags.html
  ''' https://devexpress.github.io/PdfExporterDocumentation/api/DevExpress.Pdf.PdfAnnotationFlags.html#DevExpress_Pdf_PdfAnnotationFlags_Invisible
  ''' </summary>
  <Flags>
  Public Enum AnnotationFlags
    ''' <summary>
    ''' No bits set.
    ''' </summary>
    Undefined = 0
    ''' <summary>
    ''' Each member is a distinct power of two, so flags combine with Or and can be tested with And;
    ''' Invisible is 1 and ReadOnly is 2 ^ 6 = 64.
    ''' </summary>
    Invisible = 2 ^ 0
    Hidden = 2 ^ 1
    Print = 2 ^ 2
    NoZoom = 2 ^ 3
    NoRotate = 2 ^ 4
    NoView = 2 ^ 5
    [ReadOnly] = 2 ^ 6

  End Enum

#End Region

End Namespace
