' Wraps a toolkit free-text annotation with the generic annotation base; the only addition is that
' AnnotationType is fixed to FreeText at construction.
Imports MELVANIA.Documents.Pdf
Imports MELVANIA.Documents.Pdf.Annotations

Namespace Pdf.Annotations
  Public Class FreeTextAnnotation
    Inherits Annotation(Of Aspose.Pdf.Annotations.FreeTextAnnotation)

    Friend Sub New(annotation As Aspose.Pdf.Annotations.FreeTextAnnotation, page As IPage)
      MyBase.New(annotation, page)
      AnnotationType = AnnotationType.FreeText
    End Sub

  End Class

End Namespace
