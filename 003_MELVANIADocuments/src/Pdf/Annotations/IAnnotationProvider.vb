' Loads annotations as a sequence and saves a given sequence back.
Namespace Pdf.Annotations

    Public Interface IAnnotationProvider

        Function Load() As IEnumerable(Of IAnnotation)

        Sub Save(annotations As IEnumerable(Of IAnnotation))

    End Interface

End Namespace
