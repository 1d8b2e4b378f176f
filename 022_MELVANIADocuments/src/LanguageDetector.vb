' Detects the language of text with the LanguageDetection library and maps its three-letter code
' to a neutral .NET culture, returned as a culture name or through the culture detection handler
' interface.
Imports System.Globalization
Imports MELVANIA.Documents.Handlers.CultureDetection
Imports LanguageDetection

Public Class LanguageDetector
  Implements ICultureDetectionHandler

  Public Function Detect(content As String) As String
    Dim cultureInfo As CultureInfo = DetectCultureInfo(content)
    If cultureInfo Is Nothing Then Return Nothing
    Return cultureInfo.Name
  End Function

  Public Function DetectCultureInfo(content As String) As CultureInfo
    Const seed As Integer = 1
    ' A fixed seed makes repeated detection of the same text give the same result; every call
    ' builds a new detector with all language profiles.
    Dim detector As New LanguageDetection.LanguageDetector() With {.RandomSeed = seed}
    detector.AddAllLanguages()

    Dim language As String = detector.Detect(content)

    If String.IsNullOrEmpty(language) Then
      Return Nothing
    Else
      ' Compares the code with each neutral culture's ThreeLetterISOLanguageName, ignoring case;
      ' if nothing matches, the result is Nothing, and Detect then returns a Nothing name.
      Return CultureInfo.GetCultures(CultureTypes.NeutralCultures).FirstOrDefault(Function(x) String.Equals(x.ThreeLetterISOLanguageName, language, StringComparison.OrdinalIgnoreCase))
    End If
  End Function

  Public Function DetectCulture(content As String, cultureDetectionOptions As ICultureDetectionOptions) As ICultureDetectionInfo Implements ICultureDetectionHandler.DetectCulture
    Return New CultureDetectionInfo(DetectCultureInfo(content))
  End Function
End Class
