' Widget annotation with a read-only flag defaulting to false and a read-only Actions object whose
' declared default is Nothing.
Imports System.ComponentModel

Namespace Pdf.Annotations

    Public Interface IWidgetAnnotation
        Inherits IAnnotation

        <DefaultValue(False)>
        Property IsReadOnly As Boolean

        <DefaultValue(CType(Nothing, Object))>
        ReadOnly Property Actions As IWidgetAnnotationActions

    End Interface

End Namespace
