''' <summary>
''' Maps four languages to the one-letter IDs D, E, F and I.
''' </summary>
Public Class LanguageIds
    Public Const csGerman As String = "D"
    Public Const csEnglish As String = "E"
    Public Const csFrench As String = "F"
    Public Const csItalian As String = "I"
End Class
