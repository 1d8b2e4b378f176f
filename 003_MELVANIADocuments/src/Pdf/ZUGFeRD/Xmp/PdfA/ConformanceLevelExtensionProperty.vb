' Extension-schema property ConformanceLevel with its description text; the parameterless form
' starts with an empty value.
Namespace Pdf.ZUGFeRD.Xmp.PdfA
    Public Class ConformanceLevelExtensionProperty
        Inherits ExtensionPropertyBase

        Public Sub New()
            Me.New(String.Empty)
        End Sub

        Public Sub New(ByVal conformanceLevel As String)
            MyBase.New("ConformanceLevel", conformanceLevel, "The conformance level of the ZUGFeRD data")
        End Sub
    End Class
End Namespace
