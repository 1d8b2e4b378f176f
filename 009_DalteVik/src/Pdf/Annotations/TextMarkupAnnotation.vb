' Wraps toolkit text markup annotations such as highlights and underlines. The constructor maps
' the toolkit type to a library AnnotationType and converts the toolkit quad points once into
' quadrilaterals. Setting Quadrilaterals writes the converted points back to the toolkit object.
Imports System.Collections.Generic
Imports MELVANIA.Documents.Pdf
Imports MELVANIA.Documents.Pdf.Annotations

Namespace Pdf.Annotations
  Public Class TextMarkupAnnotation
    Inherits TextMarkupAnnotation(Of Aspose.Pdf.Annotations.TextMarkupAnnotation)

    Friend Sub New(annotation As Aspose.Pdf.Annotations.TextMarkupAnnotation, page As IPage)
      MyBase.New(annotation, page)
    End Sub
  End Class

  Public Class TextMarkupAnnotation(Of TAnnotation As Aspose.Pdf.Annotations.TextMarkupAnnotation)
    Inherits MarkupAnnotation(Of TAnnotation)
    Implements ITextMarkupAnnotation


    Friend Sub New(annotation As TAnnotation, page As IPage)
      MyBase.New(annotation, page)
      SetAnnotationType(annotation.AnnotationType)

      ' The toolkit's page index is attached to every corner, so the quadrilaterals carry their
      ' page.
      _quadrilaterals = IAnnotationQuadrilateralsExtension.FromAsposeObject(GenericAdapter.QuadPoints, GenericAdapter.PageIndex)
    End Sub

    Private _quadrilaterals As IList(Of IQuadrilateral)
    ''' <see cref="ITextMarkupAnnotation"/>
    Public Property Quadrilaterals As IList(Of IQuadrilateral) Implements ITextMarkupAnnotation.Quadrilaterals
      Get
        Return _quadrilaterals
      End Get
      Set(value As IList(Of IQuadrilateral))
        If Me.SetProperty(_quadrilaterals, value, NameOf(Quadrilaterals)) Then
          ' The toolkit points are written only when SetProperty returns True; assigning Nothing
          ' stores Nothing as the toolkit's quad points.
          GenericAdapter.QuadPoints = value.ToAsposeObject
        End If
      End Set
    End Property

    Private Sub SetAnnotationType(value As Aspose.Pdf.Annotations.AnnotationType)
      Select Case value
        Case Aspose.Pdf.Annotations.AnnotationType.Underline
          AnnotationType = AnnotationType.Underline

        Case Aspose.Pdf.Annotations.AnnotationType.Squiggly
          AnnotationType = AnnotationType.Squiggly

        Case Aspose.Pdf.Annotations.AnnotationType.StrikeOut
          AnnotationType = AnnotationType.StrikeOut

        Case Else
          ' Any toolkit type other than Underline, Squiggly or StrikeOut becomes Highlight.
          AnnotationType = AnnotationType.Highlight

      End Select
    End Sub
    Protected Overrides Function CanSetAnnotationType(value As AnnotationType) As Boolean
      ' Only types whose Group is exactly the text TextMarkupAnnotation may be set.
      Return String.Equals(value.Group, NameOf(TextMarkupAnnotation), StringComparison.Ordinal)
    End Function
  End Class
End Namespace
