Imports System.IO
Imports PdfSharp.Pdf
Imports Xunit

''' <summary>AcroForm fields of DalteVik.Pdf.Forms.Form on a PDF with one text field the test makes.</summary>
Public Class FormTests

    Private Shared Function FormPdf() As MemoryStream
        Using doc As New PdfDocument()
            Dim page = doc.AddPage()
            Dim field As New PdfDictionary(doc)
            field.Elements.SetName("/Type", "/Annot")
            field.Elements.SetName("/Subtype", "/Widget")
            field.Elements.SetName("/FT", "/Tx")
            field.Elements.SetString("/T", "Applicant")
            field.Elements.SetString("/V", "Smith (Ltd)")
            field.Elements.SetRectangle("/Rect", New PdfRectangle(New PdfSharp.Drawing.XRect(50, 50, 200, 20)))
            doc.Internals.AddObject(field)
            Dim fields As New PdfArray(doc)
            fields.Elements.Add(field.Reference)
            Dim acroForm As New PdfDictionary(doc)
            acroForm.Elements("/Fields") = fields
            doc.Internals.AddObject(acroForm)
            doc.Internals.Catalog.Elements("/AcroForm") = acroForm.Reference
            Dim annotations As New PdfArray(doc)
            annotations.Elements.Add(field.Reference)
            page.Elements("/Annots") = annotations
            Dim ms As New MemoryStream()
            doc.Save(ms, False)
            ms.Position = 0
            Return ms
        End Using
    End Function

    ''' <summary>Names and values are read, a value's parentheses as they are; Fields lists each field on its page.</summary>
    <Fact>
    Public Sub FieldsAreRead()
        Using pdf = FormPdf(), form As New DalteVik.Pdf.Forms.Form(pdf)
            Assert.Equal({"Applicant"}, form.GetFieldNames().ToArray())
            Assert.Equal("Smith (Ltd)", form.GetFieldValue("Applicant"))
            Dim field = DirectCast(Assert.Single(form.Fields), DalteVik.Pdf.Forms.Field)
            Assert.Equal("Applicant", field.FullName)
            Assert.Equal("Smith (Ltd)", field.Value)
        End Using
    End Sub

    <Fact>
    Public Sub AFieldSetIsSavedWithTheDocument()
        Using pdf = FormPdf(), saved As New MemoryStream()
            Using form As New DalteVik.Pdf.Forms.Form(pdf)
                form.SetFieldValue("Applicant", "Nowak AG (Wien)")
                form.Save(saved, MELVANIA.Documents.Saving.SaveFormat.Pdf)
            End Using
            saved.Position = 0
            Using form As New DalteVik.Pdf.Forms.Form(saved)
                Assert.Equal("Nowak AG (Wien)", form.GetFieldValue("Applicant"))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub AnUnknownFieldIsReported()
        Using pdf = FormPdf(), form As New DalteVik.Pdf.Forms.Form(pdf)
            Dim ex = Assert.Throws(Of DalteVik.Pdf.Forms.FieldNotFoundException)(Sub() form.GetFieldValue("Missing"))
            Assert.Equal("Missing", ex.FieldName)
        End Using
    End Sub

End Class
