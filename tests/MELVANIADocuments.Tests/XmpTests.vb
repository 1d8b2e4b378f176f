Imports MELVANIA.Documents.Pdf.Xmp.PdfA

Public Class XmpTests

    <Fact>
    Public Sub ZugferdSchema_HoldsTheFourInvoiceProperties()
        Dim schema As New MELVANIA.Documents.Pdf.ZUGFeRD.Xmp.PdfA.ExtensionSchema()

        Assert.Equal("fx", schema.Description.Prefix)
        Assert.Equal("urn:factur-x:pdfa:CrossIndustryDocument:invoice:1p0#", schema.Description.Namespace)
        Assert.Equal(4, schema.Count)
        Dim documentType As IExtensionProperty = schema.GetProperty("DocumentType")
        Assert.Equal(ExtensionCategory.External, documentType.Category)
        Assert.Equal(ValueType.Text, documentType.ValueType)
        Assert.Null(schema.GetProperty("NoSuchProperty"))
    End Sub
End Class
