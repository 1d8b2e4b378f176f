' Wraps a toolkit popup annotation and, once at construction, links it to the markup wrapper on
' the same page that it belongs to. IsOpened reads and writes the toolkit's Open flag directly.
Imports MELVANIA.Documents.Pdf
Imports MELVANIA.Documents.Pdf.Annotations

Namespace Pdf.Annotations
  Public Class PopupAnnotation
    Inherits Annotation(Of Aspose.Pdf.Annotations.PopupAnnotation)
    Implements IPopupAnnotation


    Friend Sub New(annotation As Aspose.Pdf.Annotations.PopupAnnotation, page As IPage)
      MyBase.New(annotation, page)
      Me.AnnotationType = AnnotationType.Popup
      ' The lookup runs only here, so the parent markup wrapper must already be in
      ' page.Annotations; otherwise Parent stays Nothing.
      _Parent = GetParent(annotation, page)
    End Sub

    ''' <see cref="IPopupAnnotation"/>
    Public Property Parent As IAnnotation Implements IPopupAnnotation.Parent

    ''' <see cref="IPopupAnnotation"/>
    Public Property IsOpened As Boolean Implements IPopupAnnotation.IsOpened
      Get
        Return GenericAdapter.Open
      End Get
      Set(value As Boolean)
        GenericAdapter.Open = value
      End Set
    End Property

    Private Shared Function GetParent(annotation As Aspose.Pdf.Annotations.PopupAnnotation, page As IPage) As IAnnotation
      Return page.Annotations.OfType(Of IMarkupAnnotation).FirstOrDefault(Function(x)
                                                                            Dim markupAnnotation As Aspose.Pdf.Annotations.Annotation = TryCast(x, Annotation)?.Adapter
                                                                            ' Names are matched ordinally, so case counts, and
                                                                            ' the first matching markup wrapper wins; a popup
                                                                            ' without a toolkit parent matches nothing.
                                                                            If markupAnnotation IsNot Nothing AndAlso annotation.Parent IsNot Nothing Then Return String.Equals(markupAnnotation.Name, annotation.Parent.Name, StringComparison.Ordinal)
                                                                            Return False
                                                                          End Function)
    End Function

  End Class
End Namespace
