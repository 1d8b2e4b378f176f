' Supplies the default IAnnotation: a new Annotation with no page.
Namespace Pdf.Annotations
    Public NotInheritable Class AnnotationFactory
        Public Shared Function CreateDefaultAnnotation() As IAnnotation
            Return New Annotation()
        End Function
    End Class
End Namespace
