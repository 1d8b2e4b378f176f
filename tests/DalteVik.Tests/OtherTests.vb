Imports System.IO
Imports System.Text
Imports Xunit

Public Class EncodingTests

    <Fact>
    Public Sub DetectsUtf8Text()
        Dim text = "Größenänderung für Übermäßige Straßenschäden, Grüße aus München und Köln. " &
                   "Prüfung der Änderungen an den Gebäuden, Schlüssel für Türen und Fenster."
        Using ms As New MemoryStream(Encoding.UTF8.GetBytes(text))
            Assert.Equal("UTF-8", DalteVik.ContentTypeDetector.DetectCurrentEncoding(ms))
        End Using
    End Sub

    <Fact>
    Public Sub UndetectableGivesEmptyString()
        Using ms As New MemoryStream()
            Assert.Equal(String.Empty, DalteVik.ContentTypeDetector.DetectCurrentEncoding(ms))
        End Using
    End Sub

End Class

Public Class MailTests

    <Fact>
    Public Sub BuildsAndSavesAMail()
        Dim mail = DalteVik.Mails.MailMessageFactory.Create("a@example.org", "b@example.org", "Subject line", "Body text", True)
        Assert.True(mail.IsDraft)
        Assert.Equal("b@example.org", mail.To(0).Address)
        Using ms As New MemoryStream()
            mail.Save(ms)
            Dim eml = Encoding.UTF8.GetString(ms.ToArray())
            Assert.Contains("Subject line", eml)
            Assert.Contains("Body text", eml)
        End Using
    End Sub

End Class
