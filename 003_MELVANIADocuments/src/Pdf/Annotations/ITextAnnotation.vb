' Markup annotation for text, with an open flag defaulting to false, an icon name, and a state
' paired with its state model.
Imports MELVANIA.Core.Collections
Imports System.ComponentModel

Namespace Pdf.Annotations

    Public Interface ITextAnnotation
        Inherits IMarkupAnnotation

        <DefaultValue(False)>
        Property IsOpen As Boolean

        Property IconName As IconName

        Property State As AnnotationState

        Property StateModel As AnnotationStateModel

    End Interface

End Namespace
