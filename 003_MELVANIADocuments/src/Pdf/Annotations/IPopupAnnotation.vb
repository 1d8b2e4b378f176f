' Popup annotation tied to a parent annotation, with an opened flag defaulting to false.
Imports System.ComponentModel

Namespace Pdf.Annotations

    Public Interface IPopupAnnotation
        Inherits IAnnotation

        Property Parent As IAnnotation

        <DefaultValue(False)>
        Property IsOpened As Boolean

    End Interface

End Namespace
