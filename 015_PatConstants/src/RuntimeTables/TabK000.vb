Namespace RuntimeTables
    ''' <summary>
    ''' Several values here contain Ä, such as UZÄNDERBAR and INLWÄHRKRZL. File and database
    ''' encoding must keep that character.
    ''' </summary>
    Public Class TabK000
        ''' <summary>Für den Vorlagenimport an einigen Rubriken vorhanden / laut Projektinfo Standort (Zahl) 0 keine Steuerdokumente vorhanden, sonst vorhanden</summary>
        Public Const csColDocFileMitUZ As String = "DOCFILEMITUZ"

        ' Beim Vorlagenimport an einigen Rubriken vorhandener Eintrag in K000 ('S'/'N')
        Public Const csColRgAnt101Sav As String = "RGANT101SAV"

        ''' <summary>Standort(1/2) auf dem gerade gearbeitet wird</summary>
        Public Const csColStandort As String = "STANDORT"

        ''' <summary>Codeanpassung für Prozedur Dove2XSql in Mietverjahren-ProbCode (C16) 20.06.2002
        ''' 0 oder leer (kein), 1 alte Syntax Eigentümer, 2 alte Syntax Mieter, 3 neue Syntax, 4 beiden Eigentümer, 5 beide Mieter, 6 Bruchteilseigentümer, 7 Bruchteilseigentümer mit Anschriften</summary>
        Public Const csColVerProbC16 As String = "VERPROBC16"

        ''' <summary>FuncTask Postanlagen K000.USPostanlagen auswerten und die Funcs abarbeiten</summary>
        ''' <remarks>isActivated (Termin bei K000 nicht ausfüllen) oder Dokumentendatum speichern (history)</remarks>
        Public Const csColVerProbC17 As String = "VERPROBC17"

        Public Const csColAdrLng As String = "ADRLNG"

        Public Const csColUSEngl As String = "USENGL"

        Public Const csColUZLNG As String = "UZLNG"

        Public Const csColUZBLDVOR As String = "UZBLDVOR"

        Public Const csColUZAUFBER As String = "UZAUFBER"

        Public Const csColUZÄNDERBAR As String = "UZÄNDERBAR"

        Public Const csColINLANDSL As String = "INLANDSL"

        'BV-7174
        Public Const csColAdrAufbMitLd As String = "ADRAUFBMITLD"
        Public Const csColAdrAufbOrtUCase As String = "ADRAUFBORTUCASE"
        Public Const csColAdrAufbLndSpr As String = "ADRAUFBLNDSPR"
        Public Const csColAdrAufbLdUCase As String = "ADRAUFBLDUCASE"

        ''' <summary>Status der Hinweistexte für Bearbeiter (Bemerkungen-TexteBearbeiterintern)
        ''' </summary>
        ''' <remarks>indeterminate (grau), not available (blau), final (grün)</remarks>
        Public Const csColStatusTx As String = "STATUSTX"

        Public Const csColLagOrt As String = "LAGORT"

        ''' <summary>C11 produzierte Files werden für Post ins C12 weitergeschickt.  Das C12 schimpft immer über COMMENTS. Lösung: ist kein Kommentar, muss klein geschrieben sein.</summary>
        Public Const csColC11C12 As String = "C11C12"

        ''' <summary>CodeAnpassung für das C11 CodeGen Teil (C16)</summary>
        Public Const csColC11C12Fkt As String = "C11C12FKT"

        ''' <summary>VK FID bei K000</summary>
        Public Const csColSprSlEl01 As String = "SPRSLEL01"
        ''' <summary>
        ''' SPRSLEL02 to SPRSLEL05 have no summary of their own and continue the numbered series
        ''' begun by SPRSLEL01.
        ''' </summary>
        Public Const csColSprSlEl02 As String = "SPRSLEL02"
        Public Const csColSprSlEl03 As String = "SPRSLEL03"
        Public Const csColSprSlEl04 As String = "SPRSLEL04"
        Public Const csColSprSlEl05 As String = "SPRSLEL05"

        ''' <summary>
        ''' The member is spelled with AE, but the value uses Ä. Match database columns by the
        ''' value, since a search for INLWAEHRKRZL finds nothing.
        ''' </summary>
        Public Const csColINLWAEHRKRZL As String = "INLWÄHRKRZL"

    End Class
End Namespace
