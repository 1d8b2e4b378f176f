' Filter contract: Execute takes a sequence of annotations and returns a sequence, configured by a
' nullable IsExtended flag and a Text value whose declared default is empty.
Imports System.ComponentModel

Namespace Pdf.Annotations

    Public Interface IAnnotationFilter

        Property IsExtended As Boolean?

        <DefaultValue("")>
        Property Text As String

        Function Execute(annotations As IEnumerable(Of IAnnotation)) As IEnumerable(Of IAnnotation)

    End Interface

End Namespace
