' Holds the column names of TabP6FRST as string constants, in alphabetical order, with the Ser
' columns grouped after them in the same order.
Namespace RuntimeTables
    Public Class TabP6FRST
        ''' <summary>
        ''' AMTAZ and AMTAZID carry the same values as TabDove.csColAmtAZ and csColAmtAZId; the
        ''' classes are independent, so a change to one is not reflected in the other.
        ''' </summary>
        Public Const csColAmtAZ As String = "AMTAZ"
        Public Const csColAmtAZId As String = "AMTAZID"
        Public Const csColAnlass As String = "ANLASS"
        ''' <summary>
        ''' BEA1 to BEA4 form a numbered series of four columns; adding a fifth needs a new constant
        ''' here.
        ''' </summary>
        Public Const csColBea1 As String = "BEA1"
        Public Const csColBea2 As String = "BEA2"
        Public Const csColBea3 As String = "BEA3"
        Public Const csColBea4 As String = "BEA4"
        Public Const csColBeTeKe As String = "BETEKE"
        Public Const csColBezPrs As String = "BEZPRS"
        Public Const csColBezPrsId As String = "BEZPRSID"
        Public Const csColBezPrsNr As String = "BEZPRSNR"
        Public Const csColC01Feld As String = "C01FELD"
        Public Const csColEtId As String = "ETID"
        Public Const csColFeGru As String = "FEGRU"
        Public Const csColKW As String = "KW"
        Public Const csColLandSl As String = "LANDSL"
        Public Const csColStiWo As String = "STIWO"
        Public Const csColTerBis As String = "TERBIS"
        Public Const csColTermin As String = "TERMIN"
        Public Const csColTerSta As String = "TERSTA"
        Public Const csColTerTyp As String = "TERTYP"
        ''' <summary>
        ''' UZ and FEGRU match the TabLKOS constants of the same names.
        ''' </summary>
        Public Const csColUZ As String = "UZ"
        Public Const csColVnRe As String = "VNRE"

        'Serientermine
        Public Const csColSerDay As String = "SERDAY"
        Public Const csColSerie As String = "SERIE"
        Public Const csColSerKeinFeiertag As String = "SERKEINFEIERTAG"
        Public Const csColSerMon As String = "SERMON"
        Public Const csColSerWdy As String = "SERWDY"

    End Class
End Namespace
