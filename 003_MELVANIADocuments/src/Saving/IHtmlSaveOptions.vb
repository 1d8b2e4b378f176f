' HTML save options: a flag for exporting images as Base64, defaulting to false, and an image
' folder defaulting to empty.
Imports System.ComponentModel

Namespace Saving

    Public Interface IHtmlSaveOptions
        Inherits ISaveOptions

        <DefaultValue(False)>
        Property ExportImagesAsBase64 As Boolean

        <DefaultValue("")>
        Property ImageFolder As String

    End Interface

End Namespace
