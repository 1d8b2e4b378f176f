Namespace P6.Constants
<HideModuleName()>
Public Module Constants

    Public Const ptK085LFae As String = "D-PRV"                      ' K085KEZLESS ohne Akte/LZE
    Public Const ptK085LZEAkte As String = "D-LZE"
    Public Const ptK085PrioDat As String = "D-01P"                   ' PrioDatum (= *Anmeldung *)
    Public Const ptK085BasAkte As String = "D-FBA"                   ' GeProt-Akte des Basisantrags

    Public Const ptK085Holland1 As String = "A-NL1"                  ' Holland:  crea-Dat
    Public Const ptK085Holland2 As String = "A-NL2"                  '           mother-Id
    Public Const ptK085Mexiko3 As String = "A-MX3"                   ' Mexico:   crea-Dat
    Public Const ptK085Hongkong1 As String = "A-HK1"                 ' Hongkong: GntErkBerecht ohne Tx/im EPI vorhanden
    Public Const ptK085Hongkong2 As String = "A-HK2"                 '           zusätzliches auszugebendes Tx aus 761000
    Public Const ptK085Hongkong3 As String = "A-HK3"                 '           HK-Join werden seitens 761000 NICHT erzeugt
    Public Const ptK085Hongkong4 As String = "A-HK4"                 '           Bei der Erfassung gültige OE hinzufügen

    Public Const ptK090AkteANM As String = "ANM"                     ' K090AKTE-PAR (012-3): ANM   FI-Meldg (IP APLUS)
    Public Const ptK090AkteERT As String = "ERT"                     ' K090AKTE-PAR (012-3): ERT   Erteilung
    Public Const ptK090AkteREG As String = "REG"                     ' K090AKTE-PAR (012-3): REG   Re-Registrierung
    Public Const ptK090AktePUB As String = "PUB"                     ' K090AKTE-PUB (014-5): Pub o All-Verfahren

    Public Const ptK095AkteROC As String = "ROC"                     ' K095AKTE-ROC: Recherchen-Bericht unvollst.

    ''' <summary>
    ''' Uses STERN as its wildcard, not the SQL form in ORASQL_MATCHMULTI.
    ''' </summary>
    Public Const ptTaxaFllIdLike1 As String = "1*"                    ' TAX: Fällig-ID: BeginnMit stets ...

    ' RSTATUS-Variable für Landabh und Landunabh Fristen
    Public Const ptTalaLandUnabh As String = "~~"                    ' TAL: Landunabhängig: (Lande-unabhängige Länderinfo)
    ''' <summary>
    ''' Each two-letter code has a display text right after it, so change them in pairs.
    ''' </summary>
    Public Const ptTalaLfzOptMin As String = "MI"                    ' TALä: LfzOpt Minimum bilden
    Public Const ptTalaLfzOptMinTx As String = "Minimum bilden"
    Public Const ptTalaLfzOptMax As String = "MA"                    ' TALä: LfzOpt Maximum bilden
    Public Const ptTalaLfzOptMaxTtx As String = "Maximum bilden"
    ' PTS-Ende: RSTATUS-Variable für Landabh und Landunabh Fristen

    Public Const STERN As String = "*"
    Public Const FRAGE As String = "?"
    ''' <summary>
    ''' In SQL LIKE, "%" matches any run of characters and "_" matches exactly one.
    ''' </summary>
    Public Const ORASQL_MATCHMULTI As String = "%"                              ' der 'beliebig Viele'
    Public Const ORASQL_MATCHSINGLE As String = "_"                              ' der 'genau Einer'

    Public Const MaxAnzTabaAnlaßTypen As Integer = 8

    ''' <summary>
    ''' Equality is written as the two characters "==", not "=".
    ''' </summary>
    Public Const konOperGleich As String = "=="
    Public Const konOperUnGleich As String = "<>"

	''' <summary>
	''' True is stored as the text "-1", which is the value of True converted to an integer in
	''' Visual Basic.
	''' </summary>
	Public Const TALDENOTrue4OraDB As String = "-1"

#Region "FormatString"
	''' <summary>
	''' Parse and format with the same string so that dates round-trip.
	''' </summary>
	Public Const DateFormatString_yyyyMMdd As String = "yyyyMMdd"
	Public Const DateFormatString_ddMMyyyy As String = "dd.MM.yyyy"
	''' <summary>
	''' Composite format with four decimal places: 1.5 gives "1.5000", with a separator that depends
	''' on the culture.
	''' </summary>
	Public Const TALDENOFloatingPointNummerFormatString As String = "{0:F4}"
#End Region

End Module

''' <summary>
''' Three states: ijUndefined (2) is neither checked nor unchecked.
''' </summary>
Public Enum MELRIDOR20Lib_enumValue1
    ijUnChecked = 0
    ijChecked = 1
    ijUndefined = 2
End Enum
End Namespace
