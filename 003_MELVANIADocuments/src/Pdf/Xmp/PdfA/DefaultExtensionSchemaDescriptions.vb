' Holds three shared schema descriptions, created once when the type is first used, so every
' caller gets the same instance; GetOrCreate compares incoming descriptions with RalsaliaSoftware
' and ZUGFeRD to choose a specialised schema class.
Namespace Pdf.Xmp.PdfA
Public NotInheritable Class DefaultExtensionSchemaDescriptions

    ''' <summary>
    ''' DublinCore has no description, so the comparer never equals it to a description that has
    ''' one.
    ''' </summary>
    Private Shared _DublinCore As IExtensionSchemaDescription = New ExtensionSchemaDescription("dc", "http://purl.org/dc/elements/1.1/")

    Public Shared ReadOnly Property DublinCore As IExtensionSchemaDescription
        Get
            Return _DublinCore
        End Get
    End Property

    Private Shared _RalsaliaSoftware As IExtensionSchemaDescription = New ExtensionSchemaDescription("taldeno", "http://www.vendor.example/taldeno/1.0/", "Weldadex Software Extension Schema")

    Public Shared ReadOnly Property RalsaliaSoftware As IExtensionSchemaDescription
        Get
            Return _RalsaliaSoftware
        End Get
    End Property

    Private Shared _ZUGFeRD As IExtensionSchemaDescription = New ExtensionSchemaDescription("fx", "urn:factur-x:pdfa:CrossIndustryDocument:invoice:1p0#", "ZUGFeRD PDFA Extension Schema")

    Public Shared ReadOnly Property ZUGFeRD As IExtensionSchemaDescription
        Get
            Return _ZUGFeRD
        End Get
    End Property

End Class
End Namespace
