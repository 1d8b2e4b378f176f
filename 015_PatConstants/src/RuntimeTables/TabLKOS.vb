' Holds the column names of TabLKOS as string constants, with the nested classes ST01 and ST01ST01
' for the sub-levels. Each level is reached through its own path, such as
' TabLKOS.ST01.csColAbrZeit or TabLKOS.ST01.ST01ST01.csColStartZeit. Several values, such as
' STATUS, STATUSUID and SPRSL, equal constants in TabDove, but the classes are separate, so
' editing one leaves the other unchanged.
Namespace RuntimeTables
    Public Class TabLKOS

        Public Const csColSTATUS As String = "STATUS"
        Public Const csColSTATUSDATUM As String = "STATUSDATUM"
        Public Const csColBEZDATSEG As String = "BEZDATSEG"
        ''' <summary>
        ''' UZ and FEGRU also appear with the same values in TabP6FRST.
        ''' </summary>
        Public Const csColUZ As String = "UZ"
        Public Const csColSPRSL As String = "SPRSL"
        Public Const csColAUSGDATUM As String = "AUSGDATUM"
        Public Const csColGEBONR As String = "GEBONR"
        Public Const csColGEBOBEZ As String = "GEBOBEZ"
        Public Const csColPOSTXT As String = "POSTXT"
        Public Const csColABGERPOSKY As String = "ABGERPOSKY"
        Public Const csColADRSNR As String = "ADRSNR"
        Public Const csColANTEIL As String = "ANTEIL"
        Public Const csColSTATUSUID As String = "STATUSUID"
        Public Const csColMNGIDBER As String = "MNGIDBER"
        Public Const csColOPWÄHRSL As String = "OPWHRSL"
        Public Const csColOPPOSBETRAG As String = "OPPOSBETRAG"
        Public Const csColISMUSTERMASKE As String = "ISMUSTERMASKE"
        Public Const csColFEGRU As String = "FEGRU"
        Public Const csColISTZEIT As String = "ISTZEIT"
        Public Const csColISTLEISTUNG As String = "ISTLEISTUNG"

        'Savelogic für P6 (T23Pkt.31344)
        Public Const csColANSICHTV23LANG As String = "ANSICHTV23LANG"

        'Kosten - T23/23837
        Public Const csColOPKOKY As String = "OPKOKY"

        Public Const csColZTRGICD As String = "ZTRGICD"

        Public Const csColZEITMESSUNGPKEY As String = "ZEITMESSUNGPKEY"

        'BV-3690
        Public Const csColNULLABR As String = "NULLABR"

        Public Const csColGRUID As String = "GRUID"

        Public Const csColANSICHTV20LANG As String = "ANSICHTV20LANG"

        Public Const csColREDATUM As String = "REDATUM"

        Public Const csColRENR As String = "RENR"

        'BV-9347
        Public Const csColCOSTINDEX As String = "COSTINDEX"

        Public Const csColHINTXT As String = "HINTXT"

        ''' <summary>
        ''' Column names of the first sub-level; its nested ST01ST01 holds the start and end time
        ''' columns.
        ''' </summary>
        Public Class ST01

            ''' <summary>
            ''' The parent reference is stored under REFPKEY, a value that is not derived from the
            ''' identifier csColLKOSKey.
            ''' </summary>
            Public Const csColLKOSKey As String = "REFPKEY"
            Public Const csColAbrZeit As String = "ABR_ZEIT"
            Public Const csColIsAbrechenbar As String = "IS_ABRECHENBAR"
            Public Const csColBearbeiter As String = "BEARBEITER"
            Public Const csColBearbeiterGruppe As String = "BEARBEITERGRUPPE"
            Public Const csColStundensatz As String = "STUNDENSATZ"

            ''' <summary>
            ''' START_ZEIT and END_ZEIT, like ABR_ZEIT and IS_ABRECHENBAR, contain underscores,
            ''' unlike the values in the outer class.
            ''' </summary>
            Public Class ST01ST01
                Public Const csColEndZeit As String = "END_ZEIT"
                Public Const csColStartZeit As String = "START_ZEIT"
            End Class

        End Class

    End Class
End Namespace
