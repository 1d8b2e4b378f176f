''' <summary>
''' Holds the string keys for data contexts. Most keys sit in nested classes, and each key's value
''' starts with the class name and a dot; beside them are a few unprefixed keys and some tokens
''' wrapped in braces. The two shared methods take such a key as galbeto and compare it with these
''' constants by string equality. IsAdminContext tests for one key, and GetIconIndex turns a key
''' into an integer icon index. Because the keys are Const, callers compile the literal strings into
''' their own code, so changing a value only reaches code that is rebuilt against this class.
''' </summary>
Public Class DataContext

    ''' <summary>
    ''' These two keys have no class prefix, unlike the keys in the nested classes. GetIconIndex has
    ''' no case for them, so both get index 1.
    ''' </summary>
    Public Const dcNone As String = "NONE"
    Public Const dcSyncronisation As String = "SYNCRONISATION"

    ''' <summary>
    ''' The square brackets only escape the identifiers and are not part of the names, so callers
    ''' write DataContext.FIDate. The values are the literal tokens, braces included.
    ''' </summary>
    Public Const [FIDate] As String = "{DATE}"
    Public Const [FIDirectory] As String = "{DIRECTORY}"
    Public Const [FIFileOpen] As String = "{FILEOPEN}"
    Public Const [FIFileSave] As String = "{FILESAVE}"

    ''' <summary>
    ''' IsAdminContext does not use this profile string; it compares against PS.dcCnst instead.
    ''' </summary>
    Public Const [AdminCnstProfile] As String = "Admin"

    ''' <summary>
    ''' Looks up resources under the base name PatConstants.DataContext_ in this class's assembly.
    ''' As a Shared field it is built once, when the type is first used.
    ''' </summary>
    Public Shared _locRM As New Global.System.Resources.ResourceManager("PatConstants.DataContext_", GetType(DataContext).Assembly)
    ''' <summary>
    ''' Takes its resource base name and assembly from the ResourceComponent type. Being Private, it
    ''' can only be read from inside DataContext.
    ''' </summary>
    Private Shared resources As New Global.System.Resources.ResourceManager(GetType(ResourceComponent))

    ''' <summary>
    ''' Returns True only when galbeto equals PS.dcCnst, the string PS.CNST. Any other key, and also
    ''' an empty string or Nothing, gives False.
    ''' </summary>
    Public Shared Function IsAdminContext(ByVal galbeto As String) As Boolean
        Return galbeto = PS.dcCnst
    End Function

    ''' <summary>gibt den Index des passendes Icon zurück</summary>
    Public Shared Function GetIconIndex(ByVal galbeto As String, Optional subContext As String = "") As Integer
        ' Returns on the first matching case. PO.dcComu and PO.dcKomu hold the same value,
        ' PO.COMU, so a later case written for dcKomu would never run. Keys that are not listed
        ' fall to Case Else and get 1; examples are PS.FILE, PO.FILE, P6.AKTEWIDE and PW.AKTE0001.
        Select Case galbeto
            Case DataContext.PO.dcAkte
                Return 42
            Case DataContext.PO.dcXDoc
                Return 21
            Case DataContext.PI.dcBibl
                Return 20
            Case DataContext.PO.dcComu
                Return 19
            Case DataContext.PS.dcAbfr
                Return 12
            Case DataContext.PS.dcQery
                Return 61
            Case DataContext.PS.dcList
                Return 59
            Case DataContext.GS.dcFieldInfo
                Return 14
            Case DataContext.PS.dcMesg
                Return 15
            ' Because this case lists two constants, PW.ADRS and PO.ADRS share index 4.
            Case DataContext.PW.dcAdrs, DataContext.PO.dcAdrs
                Return 4
            Case DataContext.PW.dcAkte, DataContext.PW.dcAktewide
                ' Only the two keys of this case reach here, and their lengths tell them apart.
                ' PW.AKTE has 7 characters and keeps 2, while PW.AKTEWIDE has 11 and gets 3.
                ' galbeto cannot be Nothing here, since it matched a constant.
                Dim i As Integer = 2
                If galbeto.Length > DataContext.PW.dcAkte.Length Then
                    i = 3
                End If
                Return i
            Case DataContext.PW.dcFile
                ' subContext only counts for PW.FILE. The default empty string, or any tag not
                ' listed, ends in Case Else and gets 1, the same value as an unknown context.
                Select Case subContext
                    Case "PDF"
                        Return 6
                    Case "HTML"
                        Return 7
                    Case "GRA"
                        Return 8
                    Case "DOC"
                        Return 5
                    Case Else
                        Return 1
                End Select
            Case Else
                ' Unknown keys, an empty galbeto and Nothing all end here, so from the result
                ' alone a caller cannot tell them apart from PW.FILE with an unlisted subContext.
                Return 1
        End Select


    End Function

    ''' <summary>
    ''' Each value here starts with GS. and a dot. The dcTabRel keys end in the prefix of another
    ''' nested class; for example, dcTabRelPO is GS.TRPO.
    ''' </summary>
    Public Class GS
        Public Const dcContext As String = "GS.GALBETO"
        ''' <summary>
        ''' This is the only GS key that GetIconIndex maps to its own index, 14.
        ''' </summary>
        Public Const dcFieldInfo As String = "GS.INFI"
        Public Const dcFunctionBand As String = "GS.FNBD"
        Public Const dcCoreFunction As String = "GS.FNCO"
        Public Const dcFunctions As String = "GS.FNCT"
        Public Const dcFunctionProfile As String = "GS.FNPR"
        Public Const dcCertification As String = "GS.CERTIFICATION"
        Public Const dcFirms As String = "GS.FRMN"
        Public Const dcNero As String = "GS.NERO"
        Public Const dcTemplate As String = "GS.TMPL"
        Public Const dcDBlocks As String = "GS.DBLO"
        Public Const dcDomain As String = "GS.DOMN"
        Public Const dcIcon As String = "GS.ICON"
        Public Const dcConf As String = "GS.CONF"
        Public Const dcTabRelPI As String = "GS.TRPI"
        Public Const dcTabRelPS As String = "GS.TRPS"
        Public Const dcTabRelPO As String = "GS.TRPO"
        Public Const dcTabRelPW As String = "GS.TRPW"
        ''' <summary>
        ''' The value ends in P6, the name of the nested class below, written after TR.
        ''' </summary>
        Public Const dcTabRelP6 As String = "GS.TRP6"
        Public Const dcTabRelPV As String = "GS.TRPV"
        Public Const dcTabRelPM As String = "GS.TRPM"
        Public Const dcTabRelGS As String = "GS.TRGS"
        Public Const dcTabRelG6 As String = "GS.TRG6"
        Public Const dcTabBP6 As String = "GS.TBP6"
        ''' <summary>
        ''' The value puts SERV before SLMT, so it does not share its ending with G6.dcSLMT.
        ''' </summary>
        Public Const dcSLMTSERV As String = "GS.SERVSLMT"
    End Class

    ''' <summary>
    ''' Each value here starts with PS. and a dot. GetIconIndex maps dcAbfr to 12, dcQery to 61,
    ''' dcList to 59 and dcMesg to 15, and every other PS key, dcCnst included, to 1.
    ''' </summary>
    Public Class PS
        Public Const dcAbfr As String = "PS.ABFR"
        Public Const dcAPDF As String = "PS.APDF"
        Public Const dcAutoMail As String = "PS.AUTOMAIL"
        ''' <summary>
        ''' IsAdminContext accepts only this value. If it changes, callers compiled against the old
        ''' literal would pass a key that IsAdminContext rejects.
        ''' </summary>
        Public Const dcCnst As String = "PS.CNST"
        ''' <summary>
        ''' This key has the same suffix as PW.dcFile and PO.dcFile but is a different string, so
        ''' GetIconIndex neither reads subContext for it nor gives it an index of its own.
        ''' </summary>
        Public Const dcFile As String = "PS.FILE"
        Public Const dcFilt As String = "PS.FILT"
        Public Const dcFiltControl As String = "PS.FILTCTRL"
        Public Const dcFrmO As String = "PS.FRMO"
        Public Const dcExternalResource As String = "PS.EXTRES"
        Public Const dcLFLD As String = "PS.LFLD"
        Public Const dcList As String = "PS.LIST"
        Public Const dcListAdmin As String = "PS.LISTADMIN"
        Public Const dcMbar As String = "PS.MBAR"
        Public Const dcModalList As String = "PS.MODALLIST"
        Public Const dcMesg As String = "PS.MESG"
        Public Const dcFeedback As String = "PS.FEEDBACK"
        Public Const dcUserFilt As String = "PS.USERFILT"
        Public Const dcUserApdx As String = "PS.USERAPDX"
        Public Const dcUserList As String = "PS.USERLIST"
        Public Const dcUserPswd As String = "PS.USERPSWD"
        Public Const dcUserPath As String = "PS.USERPATH"
        Public Const dcUserMenu As String = "PS.USERMENU"
        Public Const dcUserDll As String = "PS.USERDLLS"
        Public Const dcUserTemplates As String = "PS.USERTMPL"
        Public Const dcNGen As String = "PS.NGEN"
        Public Const dcAsgn As String = "PS.ASGN"
        Public Const dcNavigation As String = "PS.NAVIGATION"
        Public Const dcMnPr As String = "PS.MNPR"
        Public Const dcStorage As String = "PS.STORAGE"
        Public Const dcPrint As String = "PS.PRNT"
        Public Const dcQery As String = "PS.QERY"
        ''' <summary>
        ''' The QERY variants are separate strings. GetIconIndex compares whole values, so only
        ''' PS.QERY itself gets 61.
        ''' </summary>
        Public Const dcQeryAdmin As String = "PS.QERYADMIN"
        Public Const dcQeryModal As String = "PS.QERYMODAL"
        Public Const dcQeryFI As String = "PS.QERYFI"
        Public Const dcIPMV As String = "PS.IPMV"
        Public Const dcChangePasswd As String = "PS.CHANGEPASSWD"
        Public Const dcQeryDasb As String = "PS.QERYDASB"
        Public Const dcQeryTemporary As String = "PS.QERYTEMPORARY"
        Public Const dcScheduling As String = "PS.SCED"
        Public Const dcSchedAdmin As String = "PS.SCEDADMIN"
        Public Const dcStatusLog As String = "PS.SLOG"
        Public Const dcExecWofl As String = "PS.EXECWOFL"
        Public Const dcReport As String = "PS.REPORT"
        Public Const dcReportAdmin As String = "PS.REPORTADMIN"
        Public Const dcReporting As String = "PS.REPORTING"
        Public Const dcS495 As String = "PS.S495"
        Public Const dcWiki As String = "PS.WIKI"
        Public Const dcWikiNameSpace As String = "PS.WIKINMSP"
        Public Const dcWofl As String = "PS.WOFL"
        Public Const dcWoflCode As String = "PS.WOFLCODE"
        Public Const dcWoflDESIGN As String = "PS.WOFLDESIGN"
        Public Const dcWoflDOCS As String = "PS.WOFLDOCS"
        Public Const dcDialog As String = "PS.DIALOG"
        Public Const dcDialogAdmin As String = "PS.DIALOGADMIN"
        Public Const dcUserCtrl As String = "PS.USERCONTROL"
        Public Const dcPaIn As String = "PS.PAIN"
        Public Const dcQuVi As String = "PS.QUVI"
        Public Const dcQuViAdmin As String = "PS.QUVIADMIN"
        Public Const dcUserQuVi As String = "PS.USERQUVI"
        Public Const dcHistGalbeto As String = "PS.HISTCNTX"
        Public Const dcCmis As String = "PS.CMIS"
        Public Const dcLoHi As String = "PS.LOHI"
        Public Const dcPwri As String = "PS.PWRI"
        Public Const dcTableRedirection As String = "PS.TBRD"
        ''' <summary>
        ''' This is the only value in the class with an underscore; code that splits keys should
        ''' keep it in mind.
        ''' </summary>
        Public Const dcRecordLocks As String = "PS.REC_LOCK"
    End Class

    ''' <summary>
    ''' Each value here starts with PW. and a dot. Several suffixes also appear under PO and P6; for
    ''' example, PW.AKTE, PO.AKTE and P6.AKTE are three different keys, so each needs its own case
    ''' wherever keys are compared.
    ''' </summary>
    Public Class PW
        Public Const dcApdx As String = "PW.APDX"
        Public Const dcAdrs As String = "PW.ADRS"
        Public Const dcRenneTo As String = "PW.RENNETO"
        ''' <summary>
        ''' GetIconIndex gives 2 for this key, against 42 for PO.AKTE.
        ''' </summary>
        Public Const dcAkte As String = "PW.AKTE"
        ''' <summary>
        ''' Being longer than dcAkte, this key takes the length branch in GetIconIndex and gets 3.
        ''' </summary>
        Public Const dcAktewide As String = "PW.AKTEWIDE"
        ''' <summary>
        ''' This value starts with the same text as dcAkte, but GetIconIndex matches whole strings
        ''' and does not list it, so it gets 1.
        ''' </summary>
        Public Const dcAkte0001 As String = "PW.AKTE0001"
        Public Const dcDove As String = "PW.DOVE"
        Public Const dcEFAB As String = "PW.EFAB"
        Public Const dcFRST As String = "PW.FRST"
        Public Const dcK049Akte As String = "PW.K049AKTE"
        Public Const dcK495 As String = "PW.K495"
        Public Const dcSTUM As String = "PW.STUM"
        ''' <summary>
        ''' This is the only key for which GetIconIndex also reads subContext, choosing 5 to 8 for
        ''' DOC, PDF, HTML and GRA, and 1 otherwise.
        ''' </summary>
        Public Const dcFile As String = "PW.FILE"
        Public Const dcK095Akte As String = "PW.K095AKTE"
        Public Const dcK499 As String = "PW.K499"
        ''' <summary>
        ''' PS.dcAbfr has the same suffix and maps to 12, but this key maps to 1.
        ''' </summary>
        Public Const dcAbfr As String = "PW.ABFR"
        Public Const dcAKTEEx01 As String = "PW.AKTEEX01"
    End Class

    ''' <summary>
    ''' Each value here starts with PI. and a dot. Of these keys, only dcBibl has a case in
    ''' GetIconIndex, with index 20.
    ''' </summary>
    Public Class PI
        Public Const dcBibl As String = "PI.BIBL" ' Publikation
        Public Const dcBiblImp As String = "PI.BIBLIMP"
        Public Const dcVzDf As String = "PI.VZDF" ' feste Listen
        Public Const dcPiKb As String = "PI.PIKB"
        Public Const dcPiKbOper As String = "PI.PIKBOPER"
        Public Const dcPiKbResult As String = "PI.PIKBRESULT"
        Public Const dcPiKbSubj As String = "PI.PIKBSUBJ"
        Public Const dcPiKbMesg As String = "PI.PIKBMESG"
        Public Const dcPiLett As String = "PI.LETT"
        Public Const dcPiPFam As String = "PI.PFAM"
        Public Const dcSTPJ As String = "PI.STPJ"
    End Class

    ''' <summary>
    ''' Each value here starts with PO. and a dot. GetIconIndex maps dcAkte to 42, dcXDoc to 21,
    ''' dcComu to 19 and dcAdrs to 4, and every other PO key to 1.
    ''' </summary>
    Public Class PO
        Public Const dcAkte As String = "PO.AKTE" ' Vorgang (Akte)
        Public Const dcAdrs As String = "PO.ADRS" ' Adressen
        Public Const dcAdrsCreate As String = "PO.ADRSCREATE"
        Public Const dcAsse As String = "PO.ASSE" ' Assoziierte Personen
        Public Const dcCasc As String = "PO.CASC" ' Vorgangskeller
        Public Const dcDasb As String = "PO.DASB"
        Public Const dcDasbAdmin As String = "PO.DASBADMIN"
        Public Const dcFamlWork As String = "PO.FAMLWORK"
        Public Const dcFile As String = "PO.FILE" ' Akten-Dateien
        Public Const dcFrst As String = "PO.FRST" ' Vorsorge-Daten
        Public Const dcHeadline As String = "PO.HEADLINE"
        Public Const dcHistory As String = "PO.HIST" ' Termine (Historie)
        Public Const dcInvR As String = "PO.INVR" ' Interview Relation
        Public Const dcComu As String = "PO.COMU" ' Kommunikation
        ''' <summary>
        ''' Holds the same string as dcComu, so any code comparing values sees the two constants as
        ''' equal, and GetIconIndex gives 19 for both.
        ''' </summary>
        Public Const dcKomu As String = "PO.COMU"
        ''' <summary>
        ''' This value spells KOMU, while dcComu and dcKomu hold COMU, so it is a different key and
        ''' gets 1 from GetIconIndex.
        ''' </summary>
        Public Const dcKomuStrand As String = "PO.KOMUSTRAND"
        Public Const dcLand As String = "PO.LAND" ' Kanzlei-Daten
        Public Const dcMCHO As String = "PO.MCHO" ' Nachrichten Inbox Notizblock
        Public Const dcRela As String = "PO.RELA" ' Basis-Relation
        Public Const dcRelaFaml As String = "PO.RELAFAML"
        Public Const dcS004 As String = "PO.S004" ' Mandanten-Daten
        Public Const dcS009 As String = "PO.S009" ' Bank-Verbindungen
        Public Const dcS012 As String = "PO.S012" ' Steuer-Beratungs
        Public Const dcS013 As String = "PO.S013" ' Rechtsschutzfall
        Public Const dcS014 As String = "PO.S014" ' Rechtsanwalt
        Public Const dcS018 As String = "PO.S018"
        Public Const dcS019 As String = "PO.S019" ' Fahrzeug
        Public Const dcS021 As String = "PO.S021" ' Versicherung
        Public Const dcS022 As String = "PO.S022" ' Vermogens-Anlage
        Public Const dcS026 As String = "PO.S026" ' Gesetzl. Berufsbetreuervereinbarung
        Public Const dcS027 As String = "PO.S027" ' Privates
        Public Const dcS029 As String = "PO.S029" ' Berufliches
        Public Const dcS055 As String = "PO.S055" ' Haftpflicht
        Public Const dcS100 As String = "PO.S100" ' Gesundheit
        Public Const dcS564 As String = "PO.S564"
        Public Const dcS701 As String = "PO.S701"
        Public Const dcStat As String = "PO.STAT" ' Statistik
        Public Const dcTags As String = "PO.TAGS" ' Tages-Übersicht
        Public Const dcTaLa As String = "PO.TALA" ' Textlagerung (Text Document)
        Public Const dcTaLaImp As String = "PO.TALAIMP"
        ''' <summary>
        ''' This key has the same suffix and the same trailing comment as PI.dcVzDf, but it is a
        ''' separate string, so comparisons treat the two as different contexts.
        ''' </summary>
        Public Const dcVzDf As String = "PO.VZDF" ' feste Listen
        Public Const dcXDoc As String = "PO.XDOC" ' Bibliotheksablage
        Public Const dcTasklist As String = "PO.TASKLIST"
        Public Const dcConvList As String = "PO.CONVLIST"
        Public Const dcNote As String = "PO.NOTE" ' Note-Blatt (Notizblock, Post-it)
        Public Const dcNoteList As String = "PO.NOTELIST" ' Note-Liste (Pinnwand)
        Public Const dcQAsk As String = "PO.QASK"
        Public Const dcQAns As String = "PO.QANS"
        Public Const dcSurv As String = "PO.SURV"
        Public Const dcTodo As String = "PO.TODO"
        Public Const dcVnRe As String = "PO.VNRE"
        Public Const dcWrapWofl As String = "PO.WRAPWOFL"
        Public Const dcTNot As String = "PO.TNOT"
        Public Const dcSNot As String = "PO.SNOT"
        Public Const dcCmisLogs As String = "PO.CMISLOGS"
    End Class

    ''' <summary>
    ''' Each value here starts with P6. and a dot. None of these keys has a case in GetIconIndex, so
    ''' each gets 1, including dcAKTE, dcADRS and dcFILE, whose PO or PW counterparts have indexes
    ''' of their own.
    ''' </summary>
    Public Class P6
        Public Const dcABFR As String = "P6.ABFR"
        Public Const dcAKFA As String = "P6.AKFA"
        Public Const dcAGEB As String = "P6.AGEB"
        Public Const dcAKLI As String = "P6.AKLI"
        Public Const dcRENNETO As String = "P6.RENNETO"
        Public Const dcBEAR As String = "P6.BEAR"
        Public Const dcBRAG As String = "P6.BRAG"
        Public Const dcBAHW As String = "P6.BAHW"
        Public Const dcBWAV As String = "P6.BWAV"
        Public Const dcBWAVPOS As String = "P6.BWAVPOS"
        Public Const dcFIPA As String = "P6.FIPA"
        Public Const dcCUOP As String = "P6.CUOP"
        Public Const dcDOKU As String = "P6.DOKU"
        Public Const dcDOVE As String = "P6.DOVE"
        Public Const dcDOVENAIL As String = "P6.DOVENAIL"
        Public Const dcDOVEMASK As String = "P6.DOVEMASK"
        Public Const dcEFAB As String = "P6.EFAB"
        Public Const dcFIBU As String = "P6.FIBU"
        Public Const dcFOBR As String = "P6.FOBR"
        Public Const dcFRML As String = "P6.FRML"
        Public Const dcGEBO As String = "P6.GEBO"
        Public Const dcHOCD As String = "P6.HOCD"
        Public Const dcIDSF As String = "P6.IDSF"
        Public Const dcAKTE As String = "P6.AKTE" ' Akte
        Public Const dcAKTEAKTY As String = "P6.AKTEAKTY" ' Akte
        ''' <summary>
        ''' PW.AKTEWIDE gets 3 through the length test, but this key is not listed, so it gets 1.
        ''' </summary>
        Public Const dcAKTEWIDE As String = "P6.AKTEWIDE" ' Akte
        Public Const dcADRS As String = "P6.ADRS" ' Adresse
        Public Const dcFRST As String = "P6.FRST" ' Vorsorge
        Public Const dcK000 As String = "P6.K000"
        Public Const dcK009 As String = "P6.K009"
        Public Const dcK011 As String = "P6.K011"
        Public Const dcK012 As String = "P6.K012"
        Public Const dcK013 As String = "P6.K013"
        Public Const dcK015 As String = "P6.K015"
        Public Const dcK016 As String = "P6.K016"
        Public Const dcK018 As String = "P6.K018"
        Public Const dcK019 As String = "P6.K019"
        Public Const dcK020ADRS As String = "P6.K020ADRS"
        Public Const dcK021 As String = "P6.K021"
        Public Const dcK022AKTE As String = "P6.K022AKTE"
        Public Const dcK024 As String = "P6.K024"
        Public Const dcK025ADRS As String = "P6.K025ADRS"
        Public Const dcK031 As String = "P6.K031"
        Public Const dcK033 As String = "P6.K033"
        Public Const dcK035 As String = "P6.K035"
        Public Const dcK040 As String = "P6.K040"
        Public Const dcK045 As String = "P6.K045"
        Public Const dcK046 As String = "P6.K046"
        Public Const dcK049AKTE As String = "P6.K049AKTE"
        Public Const dcK049DOVE As String = "P6.K049DOVE"
        Public Const dcK060 As String = "P6.K060"
        Public Const dcK061 As String = "P6.K061"
        Public Const dcK062 As String = "P6.K062"
        Public Const dcK067 As String = "P6.K067"
        Public Const dcK070 As String = "P6.K070"
        Public Const dcK075 As String = "P6.K075"
        Public Const dcK082 As String = "P6.K082"
        Public Const dcK090AKTE As String = "P6.K090AKTE"
        Public Const dcK095AKTE As String = "P6.K095AKTE"
        Public Const dcK095ADRS As String = "P6.K095ADRS"
        Public Const dcK095DOVE As String = "P6.K095DOVE"
        Public Const dcK095LAND As String = "P6.K095LAND"
        Public Const dcK095TAXA As String = "P6.K095TAXA"
        Public Const dcK096AKTE As String = "P6.K096AKTE"
        Public Const dcK097 As String = "P6.K097"
        Public Const dcK099 As String = "P6.K099"
        Public Const dcK116 As String = "P6.K116"
        Public Const dcK183 As String = "P6.K183"
        Public Const dcK185 As String = "P6.K185"
        Public Const dcK250 As String = "P6.K250"
        Public Const dcK260 As String = "P6.K260"
        Public Const dcK270AKTE As String = "P6.K270AKTE"
        Public Const dcK320 As String = "P6.K320"
        Public Const dcK337 As String = "P6.K337"
        Public Const dcK422 As String = "P6.K422"
        Public Const dcK460 As String = "P6.K460"
        Public Const dcK484 As String = "P6.K484"
        Public Const dcK493 As String = "P6.K493"
        Public Const dcK494 As String = "P6.K494"
        Public Const dcK495 As String = "P6.K495"
        Public Const dcK496 As String = "P6.K496"
        Public Const dcK499 As String = "P6.K499"
        Public Const dcK500 As String = "P6.K500"
        Public Const dcK503 As String = "P6.K503"
        Public Const dcK505 As String = "P6.K505"
        Public Const dcK507 As String = "P6.K507"
        Public Const dcK512 As String = "P6.K512"
        Public Const dcK551 As String = "P6.K551"
        Public Const dcK560 As String = "P6.K560"
        Public Const dcK561 As String = "P6.K561"
        Public Const dcK562 As String = "P6.K562"
        Public Const dcK563 As String = "P6.K563"
        Public Const dcK564 As String = "P6.K564"
        Public Const dcK566 As String = "P6.K566"
        Public Const dcK200Dove As String = "P6.K200DOVE"
        Public Const dcK200Frst As String = "P6.K200FRST"
        Public Const dcK200Lkos As String = "P6.K200LKOS"
        Public Const dcK200Akli As String = "P6.K200AKLI"
        Public Const dcKABS As String = "P6.KABS"
        Public Const dcKOBU As String = "P6.KOBU"
        Public Const dcKOMU As String = "P6.KOMU"
        Public Const dcKOST As String = "P6.KOST"
        Public Const dcKOVE As String = "P6.KOVE"
        Public Const dcLAND As String = "P6.LAND"
        Public Const dcLKOS As String = "P6.LKOS"
        Public Const dcMAGE As String = "P6.MAGE"
        Public Const dcPAGE As String = "P6.PAGE"
        Public Const dcOPKO As String = "P6.OPKO"
        Public Const dcPERZ As String = "P6.PERZ"
        Public Const dcPOAG As String = "P6.POAG"
        Public Const dcPOEG As String = "P6.POEG"
        Public Const dcPRDK As String = "P6.PRDK"
        Public Const dcPSTY As String = "P6.PSTY"
        Public Const dcREIN As String = "P6.REIN"
        Public Const dcRGKO As String = "P6.RGKO"
        Public Const dcRGKOTAXA As String = "P6.RGKOTAXA"
        Public Const dcRGPO As String = "P6.RGPO"
        Public Const dcRGRE As String = "P6.RGRE"
        Public Const dcRTYP As String = "P6.RTYP"
        Public Const dcSKTO As String = "P6.SKTO"
        Public Const dcSREC As String = "P6.SREC"
        Public Const dcSTAF As String = "P6.STAF"
        Public Const dcSTUM As String = "P6.STUM"
        Public Const dcTABA As String = "P6.TABA"
        Public Const dcTALA As String = "P6.TALA"
        Public Const dcTAXA As String = "P6.TAXA"
        Public Const dcVGAR As String = "P6.VGAR"
        Public Const dcVNRE As String = "P6.VNRE"
        Public Const dcVZDF As String = "P6.VZDF"
        Public Const dcVZEL As String = "P6.VZEL"
        Public Const dcWFHI As String = "P6.WFHI"
        Public Const dcWFPO As String = "P6.WFPO"
        Public Const dcWFST As String = "P6.WFST"
        Public Const dcWOFL As String = "P6.WOFL"
        Public Const dcDOCL As String = "P6.DOCL"
        Public Const dcSEND As String = "P6.SEND"
        Public Const dcK064 As String = "P6.K064"
        Public Const dcUSERPSWD As String = "P6.USERPSWD" ' nur für testing
        Public Const dcFILE As String = "P6.FILE"
    End Class

    ''' <summary>
    ''' Each value here starts with G6. and a dot, and GetIconIndex has no case for any of them, so
    ''' each gets 1. GS.dcTabRelG6 ends in this class's prefix.
    ''' </summary>
    Public Class G6
        Public Const dcFCAPD As String = "G6.FCAPD"
        Public Const dcBERE As String = "G6.BERE"
        Public Const dcBPRF As String = "G6.BPRF"
        Public Const dcMENU As String = "G6.MENU"
        Public Const dcMHIS As String = "G6.MHIS"
        Public Const dcMOBJ As String = "G6.MOBJ"
        Public Const dcMSTO As String = "G6.MSTO"
        Public Const dcOKEY As String = "G6.OKEY"
        Public Const dcQDBC As String = "G6.QDBC"
        Public Const dcQPOL As String = "G6.QPOL"
        Public Const dcQSCR As String = "G6.QSCR"
        Public Const dcSLMT As String = "G6.SLMT"
        Public Const dcSLMS As String = "G6.SLMS"
        Public Const dcTPRP As String = "G6.TPRP"
        Public Const dcWOST As String = "G6.WOST"
        Public Const dcCPME As String = "G6.CPME"
    End Class

End Class
