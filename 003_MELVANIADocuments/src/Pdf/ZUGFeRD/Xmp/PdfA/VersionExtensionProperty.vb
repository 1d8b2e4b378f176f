' Extension-schema property Version with its description text; the parameterless form leaves the
' value empty.
Namespace Pdf.ZUGFeRD.Xmp.PdfA
    Public Class VersionExtensionProperty
        Inherits ExtensionPropertyBase

        Public Sub New()
            Me.New(String.Empty)
        End Sub

        Public Sub New(ByVal version As String)
            MyBase.New("Version", version, "The actual version of the ZUGFeRD data")
        End Sub
    End Class
End Namespace
