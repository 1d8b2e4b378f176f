Imports Xunit

Public Class LanguageDetectorTests

    <Fact>
    Public Sub DetectsGermanAndEnglish()
        Dim detector As New MELVANIA.Documents.LanguageDetector()
        Assert.Equal("de", detector.Detect("Der Antrag wird von dem Anmelder mit der Beschreibung und den Ansprüchen bei dem Amt eingereicht."))
        Assert.Equal("en", detector.Detect("The application is filed by the applicant with the description and the claims at the office."))
    End Sub

    <Fact>
    Public Sub TextWithoutKnownWordsGivesNothing()
        Assert.Null(New MELVANIA.Documents.LanguageDetector().Detect("12345 67890"))
    End Sub

End Class
