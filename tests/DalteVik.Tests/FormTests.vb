Imports System.IO
Imports PdfSharp.Pdf
Imports Xunit

''' <summary>AcroForm fields of DalteVik.Pdf.Forms.Form on a PDF with a text field and a read-only one the test makes.</summary>
Public Class FormTests

    Private Shared Function FormPdf() As MemoryStream
        Using doc As New PdfDocument()
            Dim page = doc.AddPage()
            Dim fields As New PdfArray(doc)
            Dim annotations As New PdfArray(doc)
            For Each entry In {("Applicant", "Smith (Ltd)", 0), ("FileNo", "AZ-77", 1)}
                Dim field As New PdfDictionary(doc)
                field.Elements.SetName("/Type", "/Annot")
                field.Elements.SetName("/Subtype", "/Widget")
                field.Elements.SetName("/FT", "/Tx")
                field.Elements.SetString("/T", entry.Item1)
                field.Elements.SetString("/V", entry.Item2)
                field.Elements.SetInteger("/Ff", entry.Item3)
                field.Elements.SetRectangle("/Rect", New PdfRectangle(New PdfSharp.Drawing.XRect(50, 50 + 30 * fields.Elements.Count, 200, 20)))
                doc.Internals.AddObject(field)
                fields.Elements.Add(field.Reference)
                annotations.Elements.Add(field.Reference)
            Next
            Dim acroForm As New PdfDictionary(doc)
            acroForm.Elements("/Fields") = fields
            doc.Internals.AddObject(acroForm)
            doc.Internals.Catalog.Elements("/AcroForm") = acroForm.Reference
            page.Elements("/Annots") = annotations
            Dim ms As New MemoryStream()
            doc.Save(ms, False)
            ms.Position = 0
            Return ms
        End Using
    End Function

    Private Shared Function Field(form As DalteVik.Pdf.Forms.Form, name As String) As DalteVik.Pdf.Forms.Field
        Return form.Fields.Cast(Of DalteVik.Pdf.Forms.Field)().Single(Function(f) f.FullName = name)
    End Function

    ''' <summary>Names, values and read-only flags are read, a value's parentheses as they are; Fields lists each field.</summary>
    <Fact>
    Public Sub FieldsAreRead()
        Using pdf = FormPdf(), form As New DalteVik.Pdf.Forms.Form(pdf)
            Assert.Equal({"Applicant", "FileNo"}, form.GetFieldNames().ToArray())
            Assert.Equal("Smith (Ltd)", form.GetFieldValue("Applicant"))
            Assert.Equal(2, form.Fields.Count)
            Assert.Equal("Smith (Ltd)", Field(form, "Applicant").Value)
            Assert.False(Field(form, "Applicant").IsReadOnly)
            Assert.True(Field(form, "FileNo").IsReadOnly)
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
            ' The widget's old appearance shows the old value: the saved form asks the viewer to draw its fields anew.
            saved.Position = 0
            Using pdf2 = PdfSharp.Pdf.IO.PdfReader.Open(saved, PdfSharp.Pdf.IO.PdfDocumentOpenMode.Import)
                Assert.True(pdf2.AcroForm.Elements.GetBoolean("/NeedAppearances"))
            End Using
        End Using
    End Sub

    ''' <summary>A form with a filled read-only field is saved with both values; flags set through Fields are saved.</summary>
    <Fact>
    Public Sub AFormWithAReadOnlyFieldIsSavedWithItsFlags()
        Using pdf = FormPdf(), saved As New MemoryStream()
            Using form As New DalteVik.Pdf.Forms.Form(pdf)
                form.SetFieldValue("Applicant", "Nowak AG")
                form.Fields.SetIsReadOnly(True)
                form.Save(saved, MELVANIA.Documents.Saving.SaveFormat.Pdf)
            End Using
            saved.Position = 0
            Using form As New DalteVik.Pdf.Forms.Form(saved)
                Assert.Equal("Nowak AG", form.GetFieldValue("Applicant"))
                Assert.Equal("AZ-77", form.GetFieldValue("FileNo"))
                Assert.True(Field(form, "Applicant").IsReadOnly)
                Assert.True(Field(form, "FileNo").IsReadOnly)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub AClearedFieldIsSavedEmpty()
        Using pdf = FormPdf(), saved As New MemoryStream()
            Using form As New DalteVik.Pdf.Forms.Form(pdf)
                form.Clear("Applicant")
                form.Save(saved, MELVANIA.Documents.Saving.SaveFormat.Pdf)
            End Using
            saved.Position = 0
            Using form As New DalteVik.Pdf.Forms.Form(saved)
                Assert.Null(form.GetFieldValue("Applicant"))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub AValueSetThroughFieldsAfterASaveIsSavedByTheNext()
        Using pdf = FormPdf(), first As New MemoryStream(), second As New MemoryStream()
            Using form As New DalteVik.Pdf.Forms.Form(pdf)
                Dim applicant = Field(form, "Applicant")
                applicant.Value = "First (1)"
                form.Save(first, MELVANIA.Documents.Saving.SaveFormat.Pdf)
                applicant.Value = "Second (2)"
                form.Save(second, MELVANIA.Documents.Saving.SaveFormat.Pdf)
            End Using
            second.Position = 0
            Using form As New DalteVik.Pdf.Forms.Form(second)
                Assert.Equal("Second (2)", form.GetFieldValue("Applicant"))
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

    ''' <summary>Mapped list items show their display texts and keep the field's items as their export values.</summary>
    <Fact>
    Public Sub ListItemsTakeTheirDisplayTexts()
        Using doc As New PdfDocument()
            doc.AddPage()
            Dim field As New PdfDictionary(doc)
            field.Elements.SetName("/FT", "/Ch")
            field.Elements.SetInteger("/Ff", 1 << 17)
            field.Elements.SetString("/T", "Country")
            doc.Internals.AddObject(field)
            Dim fields As New PdfArray(doc)
            fields.Elements.Add(field.Reference)
            Dim acroForm As New PdfDictionary(doc)
            acroForm.Elements("/Fields") = fields
            doc.Internals.AddObject(acroForm)
            doc.Internals.Catalog.Elements("/AcroForm") = acroForm.Reference
            Using pdf As New MemoryStream()
                doc.Save(pdf, False)
                pdf.Position = 0
                Using form As New DalteVik.Pdf.Forms.Form(pdf)
                    form.AddListItem("Country", "DE")
                    form.AddListItem("Country", "AT")
                    Dim items As New DalteVik.Pdf.Forms.OptionCollection()
                    items.Add("Germany", "DE")
                    items.Add("Austria", "AT")
                    form.AddListItems("Country", items)
                    form.SetFieldValue("Country", "Austria")
                    Assert.Equal("AT", form.GetFieldValue("Country"))
                End Using
            End Using
        End Using
    End Sub

End Class
