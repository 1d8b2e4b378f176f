Imports System.IO
Imports MELVANIA.Documents.Utils.MicrosoftOffice
Imports Xunit

Public Class PrintingTests

    ''' <summary>
    ''' Word and Excel printing stops at the automation object: with no Word/Excel to create
    ''' (no COM here), opening and printing report failure instead of throwing.
    ''' </summary>
    <Fact>
    Public Sub OfficePrintingStopsAtTheAutomationObject()
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "022-print-" & Guid.NewGuid().ToString("N") & ".docx")
        File.WriteAllText(path, "x")
        Try
            Assert.False(WordDocument.StartNew())
            Assert.False(WordDocument.Open(path))
            Assert.False(WordDocument.PrintOut())
            WordDocument.Quit()

            ExcelDocument.Open(path)
            Assert.False(ExcelDocument.PrintOut())
            ExcelDocument.Quit()
        Finally
            File.Delete(path)
        End Try
    End Sub

End Class
