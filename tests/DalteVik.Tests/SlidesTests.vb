Imports System.IO
Imports DocumentFormat.OpenXml.Packaging
Imports Xunit
Imports A = DocumentFormat.OpenXml.Drawing
Imports P = DocumentFormat.OpenXml.Presentation

''' <summary>PowerPoint job of DalteVik.Slides.Document on a one-slide PPTX the test makes.</summary>
Public Class SlidesTests

    Friend Shared Function MakePptx(text As String) As MemoryStream
        Dim ms As New MemoryStream()
        Using package = PresentationDocument.Create(ms, DocumentFormat.OpenXml.PresentationDocumentType.Presentation)
            Dim presentationPart = package.AddPresentationPart()
            Dim slidePart = presentationPart.AddNewPart(Of SlidePart)()
            slidePart.Slide = New P.Slide(New P.CommonSlideData(New P.ShapeTree(
                New P.Shape(New P.TextBody(New A.BodyProperties(), New A.Paragraph(New A.Run(New A.Text(text))))))))
            presentationPart.Presentation = New P.Presentation(New P.SlideIdList(
                New P.SlideId() With {.Id = 256UI, .RelationshipId = presentationPart.GetIdOfPart(slidePart)}))
            package.PackageProperties.Title = "Hearing"
        End Using
        ms.Position = 0
        Return ms
    End Function

    <Fact>
    Public Sub LoadsAndSavesAsPdf()
        Using pptx = MakePptx("Oral proceedings"), document As New DalteVik.Slides.Document(pptx), pdf As New MemoryStream()
            Assert.Equal("Hearing", document.Metadata.Title)
            document.Save(pdf, New DalteVik.Slides.Saving.PdfSaveOptions())
            pdf.Position = 0
            Using result As New DalteVik.Pdf.Document(pdf)
                Assert.Contains("Oral proceedings", result.GetContent())
            End Using
        End Using
    End Sub

End Class
