Namespace P6Culture

''' <summary>
''' These are full culture names usable with CultureInfo, whereas LanguageCodes holds single letters
''' under the same member names.
''' </summary>
Public Class CultureCodes
    Public Const csDeutsch As String = "de-DE"
    Public Const csEnglisch As String = "en-GB"
End Class

''' <summary>
''' Holds the same letters as PatConstants.LanguageIds. The two classes are separate copies, so
''' changing one does not change the other.
''' </summary>
Public Class LanguageCodes
    ''' <summary> Abkürzung für die deutsche Sprache in Patentobjekt-String </summary>
    Public Const csDeutsch As String = "D"
    ''' <summary> Abkürzung für die englische Sprache in Patentobjekt-String </summary>
    Public Const csEnglisch As String = "E"
    ''' <summary> Abkürzung für die französische Sprache in Patentobjekt-String </summary>
    Public Const csFranzoesisch As String = "F"
    ''' <summary> Abkürzung für die italienische Sprache in Patentobjekt-String </summary>
    Public Const csItalienisch As String = "I"

End Class

End Namespace

Public Class P6
    Public Const ptAdrLngMax As Integer = 6
    Public Const ptAdrLngKySub As Integer = 2

    ' #Schalter zu #Adresse    Status
    Public Const ptAdrStatusDeakt As String = "+"

    '' Akten-Nr
    Public Const ptAPHauptsatz As String = "00A"

    Public Const ptAkteNameAgAnMan As String = "1"

    ''' <summary>
    ''' The member prefix does not match the value: csDB000 is B000, not DB000, while csD000 is
    ''' D000.
    ''' </summary>
    Public Class AbfrModes
        Public Const csDB000 = "B000"
        Public Const csDB001 = "B001"
        Public Const csD000 = "D000"
        Public Const csD001 = "D001"
    End Class
End Class
