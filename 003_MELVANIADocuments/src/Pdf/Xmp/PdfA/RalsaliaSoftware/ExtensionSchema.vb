' Extension schema bound to the RalsaliaSoftware default description; the parameterless
' constructor also adds a ProcessingCodeExtensionProperty, while New(False) starts empty.
Namespace Pdf.Xmp.PdfA.RalsaliaSoftware

    Public Class ExtensionSchema
        Inherits PdfA.ExtensionSchema

        Sub New()
            Me.New(True)
        End Sub

        Sub New(addDefaults As Boolean)
            MyBase.New(DefaultExtensionSchemaDescriptions.RalsaliaSoftware)

            If (addDefaults) Then
                AddDefaultProperties()
            End If

        End Sub

        Private Sub AddDefaultProperties()
            Add(New ProcessingCodeExtensionProperty())
        End Sub

    End Class

End Namespace
