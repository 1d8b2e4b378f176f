Imports System.IO
Imports DocumentFormat.OpenXml.Packaging
Imports MELVANIA.Documents.Convert
Imports Xunit
Imports W = DocumentFormat.OpenXml.Wordprocessing

Public Class ConvertTests
    Implements IDisposable

    Private ReadOnly _folder As String = Path.Combine(Path.GetTempPath(), "022-convert-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(_folder)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(_folder, True)
    End Sub

    ''' <summary>A DOCX with one paragraph; with automatic hyphenation switched on when hyphenate.</summary>
    Private Function MakeDocx(name As String, text As String, Optional hyphenate As Boolean = False) As String
        Dim target = Path.Combine(_folder, name)
        Using word = WordprocessingDocument.Create(target, DocumentFormat.OpenXml.WordprocessingDocumentType.Document)
            Dim main = word.AddMainDocumentPart()
            main.Document = New W.Document(New W.Body(New W.Paragraph(New W.Run(New W.Text(text)))))
            If hyphenate Then
                main.AddNewPart(Of DocumentSettingsPart)().Settings = New W.Settings(New W.AutoHyphenation())
            End If
        End Using
        Return target
    End Function

    <Fact>
    Public Sub WordFileBecomesPdf()
        Dim source = MakeDocx("letter.docx", "Sehr geehrte Damen und Herren")
        Dim target = Path.Combine(_folder, "letter.pdf")
        Using converter As New DocumentConverter()
            converter.Convert(source, target)
        End Using
        Using pdf As New DalteVik.Pdf.Document(target)
            Assert.Equal(1, pdf.Pages.Count)
        End Using
        ' Plain text: the generic PDF options become the text document's PDF options.
        Dim note = Path.Combine(_folder, "note.txt")
        File.WriteAllText(note, "Aktenzeichen 4711")
        Using converter As New DocumentConverter()
            converter.Convert(note, Path.Combine(_folder, "note.pdf"))
        End Using
        Using pdf As New DalteVik.Pdf.Document(Path.Combine(_folder, "note.pdf"))
            Assert.Contains("Aktenzeichen 4711", pdf.GetContent())
        End Using
    End Sub

    <Fact>
    Public Sub WordFileBecomesPlainText()
        Dim source = MakeDocx("note.docx", "Zweite Zeile für")
        Dim target = Path.Combine(_folder, "note.txt")
        Using converter As New DocumentConverter()
            converter.Convert(source, target)
        End Using
        Assert.Equal("Zweite Zeile für", File.ReadAllText(target).Trim())
        ' Saving to *.rtf and RTF.Convert, which tags its source text/rtf.
        Dim rtfFile = Path.Combine(_folder, "note.rtf")
        Using converter As New DocumentConverter()
            converter.Convert(source, rtfFile)
        End Using
        Dim back = Path.Combine(_folder, "back.txt")
        Call New RTF().Convert(rtfFile, back)
        Assert.Equal("Zweite Zeile für", File.ReadAllText(back).Trim())
    End Sub

    <Fact>
    Public Sub ConvertedFileReplacesALongerOldFile()
        Dim source = Path.Combine(_folder, "kurz.txt")
        File.WriteAllText(source, "Akte 4711")
        Dim html = Path.Combine(_folder, "ziel.html")
        File.WriteAllText(html, New String("x"c, 5000))
        Assert.True(New Plain().Convert(source, html))
        Assert.DoesNotContain("xxx", File.ReadAllText(html))
        ' RTF to plain text over an older, longer text file.
        Dim rtfFile = Path.Combine(_folder, "kurz.rtf")
        File.WriteAllText(rtfFile, "{\rtf1\ansi Akte 4711}")
        Dim text = Path.Combine(_folder, "ziel.txt")
        File.WriteAllText(text, New String("x"c, 5000))
        Assert.True(New RTF().Convert(rtfFile, text))
        Assert.Equal("Akte 4711", File.ReadAllText(text).Trim())
    End Sub

End Class
