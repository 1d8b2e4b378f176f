' Image save options that add only the output image size.
Imports System.Drawing
Imports System.IO.Stream

Namespace Saving

    Public Interface IImageSaveOptions
        Inherits ISaveOptions

        Property ImageSize As Size

    End Interface

End Namespace
