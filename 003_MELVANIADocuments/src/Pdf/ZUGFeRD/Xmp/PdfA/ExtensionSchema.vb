' Extension schema bound to the ZUGFeRD default description. Unless constructed with False, it
' adds four properties through the overridable Add, in this order: document file name, document
' type, version and conformance level.
Namespace Pdf.ZUGFeRD.Xmp.PdfA

    Public Class ExtensionSchema
        Inherits Pdf.Xmp.PdfA.ExtensionSchema

        Sub New()
            Me.New(True)
        End Sub

        Sub New(addDefaultExtensionProperties As Boolean)
            MyBase.New(Pdf.Xmp.PdfA.DefaultExtensionSchemaDescriptions.ZUGFeRD)

            If (addDefaultExtensionProperties) Then
                AddDefaultExtensions()
            End If

        End Sub

        Private Sub AddDefaultExtensions()
            Add(New DocumentFileNameExtensionProperty())
            Add(New DocumentTypeExtensionProperty())
            Add(New VersionExtensionProperty())
            Add(New ConformanceLevelExtensionProperty())
        End Sub

    End Class

End Namespace
