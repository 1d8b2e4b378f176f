' Adds no members and keeps AdobePdfSettings9's offsets and defaults.
Namespace Printing
Public Class AdobePdfSettings10
    Inherits AdobePdfSettings9

    Friend Sub New()
    End Sub

End Class
End Namespace
