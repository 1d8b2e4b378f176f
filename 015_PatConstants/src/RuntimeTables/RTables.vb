Namespace RuntimeTables
''' <summary>
''' Central list of table names. Public Const values are copied into each assembly that uses them
''' when it is compiled, so a changed value reaches callers only after they are rebuilt. Two pairs
''' share one value: csTabGalbeto and csTabContext are both GALBETO, and csTabNoteList and csTabNote are
''' both NOTE. Change both members of a pair or neither.
''' </summary>
Public Class Tables
    ''' <summary>
    ''' Only the BUDDY table names are here; the ACTION, USER, SENDTO and MESSAGE names are in
    ''' TabBuddy at the end of this file.
    ''' </summary>
    Public Const csTabBuddyAction As String = "BUDDYACTION"
    Public Const csTabBuddyList As String = "BUDDYLIST"
    Public Const csTabBuddyMessage As String = "BUDDYMESSAGE"

    ''' <summary>
    ''' TabOpenDocument, below, carries the same OpenDocument name and holds the CONTEXT and PKEY
    ''' names.
    ''' </summary>
    Public Const csTabOpenDocument As String = "OPENDOCUMENT"

    ''' <summary> Message which is used for client requests on server </summary>
    ''' <remarks> Doesn't depend on client </remarks>
    Public Const csTabClientMessageRequest As String = "CLIENTMESSAGEREQUEST"

    ''' <summary>
    ''' Table name Base
    ''' </summary>
    ''' <remarks></remarks>
    Public Const csTabBase As String = "BASE"
    ''' <summary>
    ''' Table name Context
    ''' </summary>
    ''' <remarks></remarks>
    Public Const csTabGalbeto As String = "GALBETO"

    Public Const csTabDummy As String = "DUMMY"

    ''' <summary> Table name DocInfo </summary>
    ''' <remarks></remarks>
    Public Const csTabDocInfo As String = "DOCINFO"
    ''' <summary> Table name DataSetProperties </summary>
    ''' <remarks></remarks>
    Public Const csTabDataSetProperties As String = "DATASETPROPERTIES"
    ''' <summary> Table name TargetInfo </summary>
    ''' <remarks></remarks>
    Public Const csTabTargetInfo As String = "TARGETINFO"
    ''' <summary> Table name Query </summary>
    ''' <remarks></remarks>
    Public Const csTabQuery As String = "QUERY"
    ''' <summary> Table name Client Info </summary>
    ''' <remarks></remarks>
    Public Const csTabClientInfo As String = "CLIENTINFO"
    ''' <summary>
    ''' Lager Messages
    ''' </summary>
    ''' <remarks></remarks>
    Public Const csTabMessages As String = "TABMESSAGES"
    ''' <summary>
    ''' Targets
    ''' </summary>
    ''' <remarks></remarks>
    Public Const csTabTargets As String = "TARGETS"
    ''' <summary>
    ''' Open Documents
    ''' </summary>
    ''' <remarks></remarks>
    Public Const csTabDocuments As String = "DOCUMENTS"        ' for lager of opened documents

    Public Const csTabDocumentContents As String = "DOCUMENTCONTENTS"
    Public Const csTabActions As String = "ACTIONS"
    ' for lager of changes of documents

    Public Const csTabFileRequest As String = "FILEREQUEST"
    Public Const csTabExtResRequest As String = "EXTRESREQUEST"

    Public Const csTabContentStreamInfo As String = "CONTENTSTREAMINFO"

    Public Const csTabFileUpload As String = "FILEUPLOAD"

    ''' <summary>
    ''' Table name FieldInfo
    ''' </summary>
    ''' <remarks></remarks>
    Public Const csTabFieldInfoRequest As String = "FIELDINFOREQUEST"

    ''' <summary>
    ''' Table name Filter
    ''' </summary>
    ''' <remarks></remarks>
    Public Const csTabFilt As String = "FILT"
    ''' <summary>
    ''' Table name Filter
    ''' </summary>
    ''' <remarks></remarks>
    Public Const csTabFilter As String = "FILTER"
    ''' <summary>
    ''' Table name FilterItems
    ''' </summary>
    ''' <remarks></remarks>
    Public Const csTabFilterItems As String = "FILTERITEMS"
    ''' <summary>
    ''' IPMV
    ''' </summary>
    ''' <remarks></remarks>
    Public Const csTabIPMV As String = "IPMV"
    ''' <summary>
    ''' Changed Occurrence
    ''' </summary>
    ''' <remarks></remarks>
    Public Const csTabChangedOccurrence As String = "CHANGEDOCCURRENCE"
    ' Queries

    ''' <summary>
    ''' Table name viewed by the user
    ''' </summary>
    ''' <remarks></remarks>
    Public Const csTabQueryPnl As String = "QUERYPNL"
    ''' <summary>
    ''' Table name Documents
    ''' </summary>
    ''' <remarks></remarks>
    Public Const csTabTemplates As String = "TEMPLATES"
    ''' <summary>
    ''' The value is LFLD, the value of csTabListFields, followed by PARAMETER, while the member
    ''' name spells ListFieldParameter. Search by value, not by member name, when tracing where it
    ''' is used.
    ''' </summary>
    Public Const csTabListFieldParameter As String = "LFLDPARAMETER"
    Public Const csTabListFields As String = "LFLD"
    Public Const csTabDlls As String = "DLLS"

    Public Const csTabChangePassword As String = "CHANGEPASSWORD"
    Public Const csTabUserInfo As String = "USERINFO"
    Public Const csTabFeedBack As String = "FEEDBACK"

    ''' <summary>
    ''' Table name FE group
    ''' </summary>
    ''' <remarks></remarks>
    Public Const csTabFEGRU As String = "FEGRU" 'BIB EXPORT

    ''' <summary>
    ''' Table name FE group berater
    ''' </summary>
    ''' <remarks></remarks>
    Public Const csTabFegruBer As String = "FEGRUBER" 'BIB EXPORT

    ''' <summary>
    ''' Table name Formtemplate
    ''' </summary>
    Public Const csTabFrmo As String = "FRMO" 'BIB EXPORT

    ''' <summary>
    ''' Table name Search results Berater
    ''' </summary>
    ''' <remarks></remarks>
    Public Const csBerVerbTabPrefix As String = "BV_" '"   '"SUPERSEARCH_BERV_"
    ''' <summary>
    ''' Table name Content
    ''' </summary>
    ''' <remarks></remarks>
    Public Const csTabContent As String = "CONTENT" 'BIB EXPORT 
    Public Const csTabListing As String = "LISTING"
    ''' <summary>
    ''' Table name Histories
    ''' </summary>
    ''' <remarks></remarks>
    Public Const csTabHistory As String = "HISTORY" 'BIB EXPORT
    ''' <summary>
    ''' Table name Appendices
    ''' </summary>
    ''' <remarks></remarks>
    Public Const csTabAppendix As String = "APPENDIX" 'BIB EXPORT
    Public Const csTabApdf As String = "APDF" 'BIB EXPORT
    ''' <summary>
    ''' Persistent Name of the Name of an Appendix
    ''' </summary>
    ''' <remarks></remarks>
    Public Const csTabAppendixContent As String = "APPENDIXCONTENT"
    ''' <summary>
    ''' divides the groups and members of a berater
    ''' </summary>
    ''' <remarks></remarks>
    Public Const csBerNameDivider As String = "-"
    ''' <summary>
    ''' Table ListInfo
    ''' </summary>
    ''' <remarks></remarks>
    Public Const csTabListInfo As String = "LISTINFO" '"WAsListen"

    ''' <summary>
    ''' Tabelle Listen 
    ''' </summary>
    ''' <remarks></remarks>
    Public Const csTabList As String = "LIST"
    ''' <summary>
    ''' Table Constraints
    ''' </summary>
    ''' <remarks></remarks>
    Public Const csTabConstraints As String = "CNST"
    ''' <summary>
    ''' Table ConstraintsInfo
    ''' </summary>
    ''' <remarks></remarks>
    Public Const csTabConstraintInfo As String = "CNSTINFO"

    '02.03.2015
    ''' <summary>
    ''' Table name Context
    ''' </summary>
    ''' <remarks></remarks>
    Public Const csTabContext As String = "GALBETO" ' BASE_IPMV for RITA, BASE for SQLDB 	

    Public Const csTabExecWofl As String = "EXECWOFL"

    Public Const csTabFirms As String = "FIRMS" '"WFirms"

    Public Const csTabModalDialog As String = "MODDLG" '"WModalDialog"

    Public Const csTabModalDialogFunctions As String = "MODDLGFUNC" '"WModalDialogFunctions"

    ''' <summary>
    ''' I-Mainparam
    ''' </summary>
    ''' <remarks></remarks>
    Public Const csTabMNPR As String = "MNPR" '"WMainParam"

    ''' <summary>
    ''' Table name Todos
    ''' </summary>
    ''' <remarks></remarks>
    Public Const csTabTodo As String = "TODO"

    ''' <summary>
    ''' Table name Lo/Hi Values
    ''' </summary>
    ''' <remarks></remarks>
    Public Const csTabLoHi As String = "LOHI"
    ''' <summary>
    ''' Table name infinity
    ''' </summary>
    ''' <remarks></remarks>
    Public Const csTabInfi As String = "INFI"

    ''' <summary>
    ''' Table name Search Results splitted
    ''' </summary>
    ''' <remarks></remarks>
    Public Const csTabSubTable01Suffix As String = "ST01"
    ''' <summary>
    ''' Each suffix is appended to a base name to form a sub-table name. For example, INVR plus ST01
    ''' gives INVRST01, the value of csTabINVRSt01. Suffixes are two digits with a leading zero, so
    ''' ST01 to ST13 also sort in order as text.
    ''' </summary>
    Public Const csTabSubTable02Suffix As String = "ST02"
    Public Const csTabSubTable03Suffix As String = "ST03"
    Public Const csTabSubTable04Suffix As String = "ST04"
    Public Const csTabSubTable05Suffix As String = "ST05"
    Public Const csTabSubTable06Suffix As String = "ST06"
    Public Const csTabSubTable07Suffix As String = "ST07"
    Public Const csTabSubTable08Suffix As String = "ST08"
    Public Const csTabSubTable09Suffix As String = "ST09"
    Public Const csTabSubTable10Suffix As String = "ST10"
    Public Const csTabSubTable11Suffix As String = "ST11"
    Public Const csTabSubTable12Suffix As String = "ST12"
    Public Const csTabSubTable13Suffix As String = "ST13"
    ''' <summary>
    ''' Table name Functions
    ''' </summary>
    ''' <remarks></remarks>
    Public Const csTabFuncCore As String = "FNCO" '"TACopy_Funktionen nach Namen"
    Public Const csTabFuncBands As String = "FNBD" '"WTACopy_FunktionsListensuche"
    Public Const csTabFunctions As String = "FUNC" ' "TACctns" 

    Public Const csTabMBar As String = "MBAR" 'GotoTable MenueBar


    ''' <summary>
    ''' Global variable cChangeFirm for German Firm table
    ''' </summary>
    ''' <remarks></remarks>
    Public Const csTabCopyIntoFirm As String = "COPYINTOFIRM"
    '''' <summary>
    '''' Tabelle Filter
    '''' </summary>
    '''' <remarks></remarks>
    Public Const csTabUserFilter As String = "USERFILT" ' "WFiltTab"
    '''' <summary>
    '''' Tabelle Filterliste
    '''' </summary>
    '''' <remarks></remarks>
    Public Const csTabQery As String = "QERY" ' "WQuery"   
    ''' <summary>
    ''' Spelled QERY, not QUERY; QUERY is the separate value of csTabQuery. This value is QERY
    ''' followed by the ST01 suffix.
    ''' </summary>
    Public Const csTabQerySt01 As String = "QERYST01" '  "WQueryST01"

    Public Const csTabUserMenu As String = "USERMENU" ' "WMenu" 

    Public Const csTabValueLists As String = "VALUELISTS" '"WValueLists"
    '''' <summary>
    '''' Table name Index
    '''' </summary>
    '''' <remarks></remarks>
    Public Const csTabIndexRecherche As String = "INDEXRECHERCHE" '"WIndexRecherche"

    Public Const csTabParams As String = "PARAMS" ' "WParamTab"  
    Public Const csTabDocParams As String = "DOCPARAMS"  '  "WDocParamTab"

    Public Const csTabValues As String = "VALUES" 'BIB EXPORT

    Public Const csTabTasks As String = "TASKS" ' BIB EXPORT

    Public Const csTabAuthentications As String = "AUTHENTICATIONS" '"TAbAuth"


    ' L I S T S ###################################################################################################
    '''' <summary>
    '''' Table name Value List
    '''' </summary>
    '''' <remarks></remarks>

    Public Const csTabS003 As String = "S003" '"WMito"
    Public Const csTabS004 As String = "S004" '
    Public Const csTabS016 As String = "S016" '
    Public Const csTabS018 As String = "S018" '"WS018_"   '#### Neu 14.3.2010
    Public Const csTabS019 As String = "S019" '"WS019_"   '#### Neu 14.3.2010
    Public Const csTabS022 As String = "S022" '"WS022_"   '#### Neu 14.3.2010
    Public Const csTabS026 As String = "S026"
    ' Als Kontext, d.h. Bedingung der Kostenstelle hinzugefügt
    ' normal W검rteigenschaften + Kostenstelle
    Public Const csTabS027 As String = "S027"
    Public Const csTabS029 As String = "S029"
    Public Const csTabS055 As String = "S055"
    Public Const csTabS495 As String = "S495" ' Table of unternahmensart

    Public Const csTabI565 As String = "I565" ' Langtext FOBR
    Public Const csTabI563 As String = "I563" ' Langtext GEBO
    Public Const csTabI569 As String = "I569" ' Langtext K070

    Public Const csTabS701 As String = "S701" ' Verkehrssprache


    ' Copied auf Grund der Korrektur der Tabellen HOCD, IDSF, REIN zur Sicherheit! 
    ' Damit wird in der Exceltabelle und damit im Finder die 
    ' Identitybez "BIB_IDENTITY" verwendet
    ' Die sonst gleiche, aber doppelt vorhandene Tabelle REIN wird ausgeblendet
    Public Const csTabABFR As String = "ABFR" 'BIB EXPORT 20
    Public Const csTabAKFA As String = "AKFA" 'BIB EXPORT 20 
    Public Const csTabAGEB As String = "AGEB" 'BIB EXPORT 20
    Public Const csTabAKLI As String = "AKLI" 'BIB EXPORT 20
    Public Const csTabRENNETO As String = "RENNETO" ' Akten-Kostenstelle vorher PCOS erstmals benötigt für Zuordnung Berater
    Public Const csTabBERE As String = "BERE" 'BIB EXPORT 20
    Public Const csTabBAHW As String = "BAHW" 'BIB EXPORT 20
    Public Const csTabBRAG As String = "BRAG" 'BIB EXPORT 20
    Public Const csTabBWAV As String = "BWAV" 'BIB EXPORT 20
    Public Const csTabK070 As String = "K070" 'BIB EXPORT 20
    Public Const csTabDOKU As String = "DOKU" 'BIB EXPORT 20
    Public Const csTabDOVE As String = "DOVE" 'BIB EXPORT 20
    Public Const csTabEFAB As String = "EFAB" 'BIB EXPORT 20
    Public Const csTabFIBU As String = "FIBU" 'BIB EXPORT 20
    Public Const csTabFOBR As String = "FOBR" 'BIB EXPORT 20
    Public Const csTabFRML As String = "FRML" 'BIB EXPORT 20
    Public Const csTabGEBO As String = "GEBO" 'BIB EXPORT 20
    Public Const csTabHOCD As String = "HOCD" 'BIB EXPORT 20
    'EDITABLE VON JSON ZU VBASE TABELLE MIGRIERT

    Public Const csTabIDSF As String = "IDSF" 'BIB EXPORT 20

    Public Const csTabDOVEMASK As String = "DOVEMASK" 'BIB EXPORT 20
    Public Const csTabREIN As String = "REIN" 'BIB EXPORT 20

    ''' <summary>
    ''' K067 Abrechnungsobjekte
    ''' </summary>
    Public Const csTabK067 As String = "K067" 'BIB EXPORT 20 GEBÜRDATENEID

    ''' <summary>
    ''' Table produktklassen
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Public Const csTabK185 As String = "K185" 'BIB EXPORT 20 GEBÜRDATENEID

    ''' <summary>
    ''' Zustellgrund
    ''' </summary>
    Public Const csTabK564 As String = "K564" '#### Neu 19.7.2016 FNAPPENDIX

    ''' <summary>
    ''' Revaluation index
    ''' </summary>
    Public Const csTabK566 As String = "K566" '#### Neu 19.7.2016 FNAPPENDIX

    ''' <summary>
    ''' STAMP image VALUCS per Country
    ''' </summary>
    Public Const csTabK567 As String = "K567" '#### Neu 19.7.2016 FNAPPENDIX

    Public Const csTabK000 As String = "K000"
    Public Const csTabK011 As String = "K011"

    ''' <summary>
    ''' Vollmacht
    ''' </summary>
    Public Const csTabK021 As String = "K021" 'BIB EXPORT 20 AKTENEID

    ''' <summary>
    ''' Documents CPA for TTES
    ''' </summary>
    Public Const csTabK024 As String = "K024" '"WK024_"   '#### Neu 14.3.2010

    ''' <summary>
    ''' Table name Unternehmensart
    ''' </summary>
    Public Const csTabK033 As String = "K033" 'BIB EXPORT 20 AKTENEID

    ''' <summary>
    ''' PKE
    ''' </summary>
    ''' <remarks></remarks>
    Public Const csTabK075 As String = "K075" 'BIB EXPORT 20 

    ''' <summary>
    ''' Table Akte with wide caption
    ''' </summary>
    Public Const csTabK096AKTE As String = "K096AKTE" 'BIB EXPORT 20

    ''' <summary>
    ''' Table form preparation
    ''' </summary>
    Public Const csTabK183 As String = "K183" '  BIB EXPORT 20

    ''' <summary>
    ''' Table reporting
    ''' </summary>
    '''' <remarks></remarks>
    Public Const csTabK270AKTE As String = "K270AKTE" 'BIB EXPORT 20

    '''' <summary>
    '''' Tabelle Text-Bausteine
    '''' </summary>
    '''' <remarks></remarks>
    Public Const csTabKABS As String = "KABS" 'BIB EXPORT 20
    Public Const csTabKOBU As String = "KOBU" 'BIB EXPORT 20
    Public Const csTabPOAG As String = "POAG" 'BIB EXPORT 20
    Public Const csTabPOEG As String = "POEG" 'BIB EXPORT 20

    ''' <summary>
    ''' Tabelle Preise und Params
    ''' </summary>
    Public Const csTabPRDK As String = "PRDK" 'BIB EXPORT 20 PREISEPARAMS


    Public Const csTabRGPO As String = "RGPO" 'BIB EXPORT 20 RGBUDAT
    Public Const csTabRGRE As String = "RGRE" 'BIB EXPORT 20 RGBUDAT

    '''' <summary>
    '''' Register type
    '''' </summary>
    '''' <remarks></remarks>
    Public Const csTabRTYP As String = "RTYP" 'BIB EXPORT 20 REGEIDDATEN
    Public Const csTabSKTO As String = "SKTO" 'BIB EXPORT 20 
    Public Const csTabSTAF As String = "STAF" 'BIB EXPORT 20 




    '###########

    Public Const csTabTABA As String = "TABA" 'BIB EXPORT 20 AKTENEID UND GEBÜR
    Public Const csTabTALA As String = "TALA" 'BIB EXPORT 20 AKTENEID UND GEBÜR
    Public Const csTabVGAR As String = "VGAR" 'BIB EXPORT 20 AKTENEID UND GEBÜR
    Public Const csTabWFPO As String = "WFPO" 'BIB EXPORT 20 AKTENEID UND GEBÜR
    Public Const csTabWFST As String = "WFST" 'BIB EXPORT 20 AKTENEID UND GEBÜR


    Public Const csTabStorage As String = "STOR"
    Public Const csTabXDoc As String = "XDOC"
    Public Const csTabHist As String = "HIST" '"WAKBdateX" alt und sehr umstritten
    Public Const csTabHistGalbeto As String = "HISTCNTX" 'Kontext-Objekte

    Public Const csTabMCho As String = "MCHO" '"WDumpTab" ' Name of the accntst20 zum Smartbrowser
    ''' <summary>
    ''' Written out in full as MCHO plus ST01, so it does not follow a change to
    ''' csTabSubTable01Suffix.
    ''' </summary>
    Public Const csTabMChoSt01 As String = "MCHOST01" '"WDumpTabST01" '
    Public Const csTabINVR As String = "INVR"
    ''' <summary>
    ''' INVR has four sub-table names, ST01 to ST04. Each is spelled out rather than built from the
    ''' csTabSubTable suffixes, so changing a suffix constant leaves these values as they are.
    ''' </summary>
    Public Const csTabINVRSt01 As String = "INVRST01"
    Public Const csTabINVRSt02 As String = "INVRST02"
    Public Const csTabINVRSt03 As String = "INVRST03"
    Public Const csTabINVRSt04 As String = "INVRST04"

    Public Const csTabComu As String = "COMU" 'BIB EXPORT 20
    Public Const csTabKomu As String = "KOMU" 'BIB EXPORT 20
    Public Const csTabKomuStrand As String = "KOMUSTRAND" 'BIB EXPORT 20

    Public Const csTabKost As String = "KOST" 'BIB EXPORT 20
    ' This constant is used to establish 
    ' a relation between the local table and the 
    ' central table.  "KOST": Cost center  
    Public Const csTabKove As String = "KOVE" 'BIB EXPORT AKTENEID
    Public Const csTabLand As String = "LAND" 'BIB EXPORT 20
    Public Const csTabLkos As String = "LKOS" 'BIB EXPORT 20
    Public Const csTabProject As String = "PROJECT" 'BIB EXPORT 20
    Public Const csTabMage As String = "MAGE" 'BIB EXPORT 20
    Public Const csTabOpKo As String = "OPKO" 'BIB EXPORT 20.
    Public Const csTabPage As String = "PAGE" 'BIB EXPORT 20 UNTERNEHMEN
    Public Const csTabPerz As String = "PERZ" 'BIB EXPORT 20
    Public Const csTabBibl As String = "BIBL" 'BIB EXPORT 17
    Public Const csTabBiblImpo As String = "BIBLIMPO"

    Public Const csTabLaCi As String = "LACI" 'BIB EXPORT 20
    Public Const csTabRiRe As String = "RIRE" 'BIB EXPORT 20

    ''' <summary>
    ''' PRODUKT
    ''' </summary>
    ''' <remarks></remarks>
    Public Const csTabPRDT As String = "PRDT"

    Public Const csTabWGHT As String = "WGHT"

    ''' <summary>
    ''' Table designated to user statistics for AKLI
    ''' </summary>
    ''' <remarks></remarks>
    Public Const csTabAkliStat As String = "AKLISTAT"

    Public Const csTabOFPUStat As String = "OFPUSTAT"

    ''' <summary>
    ''' PV02 
    ''' </summary>
    ''' <remarks></remarks>
    Public Const csTabPV02 As String = "PV02"

    ''' <summary>
    ''' PV03 SONDERAKTE 
    ''' </summary>
    ''' <remarks></remarks>
    Public Const csTabPV03 As String = "PV03"

    ''' <summary>
    ''' PV07 Special decision, 
    ''' introduced to enable a special rejection text analog to the OfficeCode
    ''' </summary>
    ''' <remarks>ITEXTE = 5001, RECHTSTEXTE = 2001</remarks>
    Public Const csTabPV07 As String = "PV07"

    ''' <summary>
    ''' Technical field
    ''' </summary>
    ''' <remarks></remarks>
    Public Const csTabFami As String = "FAMI"

    ''' <summary>
    ''' PPAM
    ''' </summary>
    ''' <remarks></remarks>
    Public Const csTabProduct As String = "PRODUCT" 'BIB EXPORT

    ''' <summary>
    ''' GRESB
    ''' </summary>
    ''' <remarks></remarks>
    Public Const csTabDepartment As String = "DEPARTMENT" 'BIB EXPORT

    ''' <summary>
    ''' CLUS
    ''' </summary>
    ''' <remarks></remarks>
    Public Const csTabClus As String = "CLUS" 'BIB EXPORT

    ''' <summary>
    ''' PORT
    ''' </summary>
    ''' <remarks></remarks>
    Public Const csTabPort As String = "PORT" 'BIB EXPORT 20 PRODUCTS

    ''' <summary>
    ''' Other time stamps backend
    ''' </summary>
    ''' <remarks></remarks>
    Public Const csTabOtherTimestamps As String = "OTHERTIMESTAMPS"

    '###########################


    Public Const csTabAdrsRelaTypes As String = "ADRSRELATYPES" 'TabSharedLists

    Public Const csMaxRangeValue As String = "MAXRANGEVALUE" 'TabSharedLists
    Public Const csTabCountryList As String = "COUNTRYLIST" 'TabSharedLists

    Public Const csTabExplStrengthWeight As String = "EXPLSTRENGTHWEIGHT" 'TabSharedLists

    Public Const csTabTechnoPos As String = "TECHNOPOS" 'TabSharedLists
    Public Const csTabTechnologyfield As String = "TECHNOLOGYFIELD" 'TabSharedLists

    Public Const csTabLandRegStatus As String = "LANDREGSTATUS" 'TabSharedLists

    Public Const csTabPkeyList As String = "PKEYLIST"


    Public Const csTabIcon As String = "ICON" '"WIcon"
    Public Const csTabConf As String = "CONF"
    Public Const csTabUserDatAen As String = "USERDATAENIDBER" '"WAcnd_username_") '"WAcnd_username_")
    Public Const csTabUserDatZu As String = "USERDATZUIDBER" '"WAcnt_username_") '"WAcnt_username_")

    Public Const csTabCurrentUser As String = "CURRENTUSER" ' "WAcust"
    Public Const csTabUserPath As String = "USERPATH" ' "WAcpased"
    ''' <summary>
    ''' USERPSWD is the base of the USERPSWDSTnn names near the end of this class. Those values are
    ''' spelled out in full, so renaming this value does not rename them.
    ''' </summary>
    Public Const csTabUserPswd As String = "USERPSWD" '"WAcpaspw"

    ''' <summary>
    ''' Table RELA holding Address Connections 
    ''' </summary>
    ''' <remarks></remarks>
    Public Const csTabRela As String = "RELA"
    ''' <summary>
    ''' Table Relation Family
    ''' </summary>
    ''' <remarks></remarks>
    Public Const csTabRelaFaml As String = "RELAFAML" ' "WRela" ''''

    ''' <summary>
    ''' Table PAIN
    ''' </summary>
    ''' <remarks></remarks>
    Public Const csTabPaIn As String = "PAIN"   ''''

    ''' <summary>
    ''' Table Ptmg
    ''' </summary>
    Public Const csTabPtmg As String = "PTMG"

    ''' <summary>
    ''' Table PTVL
    ''' </summary>
    Public Const csTabPtVl As String = "PTVL"

    ''' <summary>
    ''' Table Kenbilanz
    ''' </summary>
    ''' <remarks></remarks>
    Public Const csTabDmKb As String = "DMKB" '  "WDMKB"   '####
    Public Const csTabDmKbResult As String = "DMKBRESULT" ' "WDmKbResult"   '####


    ''' <summary>
    ''' Basic Data
    ''' </summary>
    ''' <remarks></remarks>
    Public Const csTabAdrs As String = "ADRS"   '#####

    ' as SharedTable
    ''' <summary>
    ''' Table Ptmg PriorityRights
    ''' </summary>
    ''' <remarks></remarks>
    Public Const csTabPtMgPrRt As String = "PTMGPRRT" ' WPtMgPrRt" 
    Public Const csTabPtmgPrrtChart As String = "PTMGPRRTCHART" '"WDMKBResult" <DO NOT CHANGE NAME! Otherwise Error within Limit Prio Right Chart

    ''' <summary>
    ''' Table M002 Fachliche Funktionen - ITemplate
    ''' </summary>
    Public Const csTabM002 As String = "M002"
    ''' <summary>
    ''' Table M008 Historised comment
    ''' </summary>
    Public Const csTabM008 As String = "M008"

    ''' <summary>
    ''' File
    ''' </summary>
    ''' <remarks></remarks>
    Public Const csTabAkte As String = "AKTE"

    ''' <summary>
    ''' File extended
    ''' </summary>
    ''' <remarks></remarks>
    Public Const csTabAkteWide As String = "AKTEWIDE"

    Public Const csTabTNot As String = "TNOT"
    Public Const csTabWost As String = "WOST"

    Public Const csTabRgKo As String = "RGKO" ' "WRgKo" 
    Public Const csTabNero As String = "NERO"
    Public Const csTabAllTables As String = "ALL_TABLES" 'ProgConfig lokal and RITA
    Public Const csTabPreloadScripts As String = "PRELOADSCRIPTS"

    ' Scheduling
    Public Const csTabScheduling As String = "SCED"   '#####
    Public Const csTabStatusLog As String = "SLOG"

    Public Const csTabTags As String = "TAGS"
    Public Const csTabJobs As String = "JOBS"
    Public Const csTabDeci As String = "DECI"
    Public Const csTabAutoMail As String = "AUTOMAIL"

    ''' <summary>
    ''' Workstatus
    ''' </summary>
    ''' <remarks></remarks>
    Public Const csTabWorkStatus As String = "WORKSTATUS"
    Public Const csTabFieldInfoListing As String = "FIELDINFOLISTING"

    ''' <summary>
    ''' PREFIELDINFOLISTING and LFLDFIELDINFOLISTING are FIELDINFOLISTING with a prefix, where LFLD
    ''' is the value of csTabListFields. The three are distinct table names.
    ''' </summary>
    Public Const csTabPreFieldInfoListing As String = "PREFIELDINFOLISTING"
    Public Const csTabLFLDFieldInfoListing As String = "LFLDFIELDINFOLISTING"


    ''' <summary>
    ''' Table name Report
    ''' </summary>
    Public Const csTabReport As String = "REPO"

    ''' <summary>
    ''' Table reporting with stats
    ''' </summary>
    '''' <remarks></remarks>
    Public Const csTabReporting As String = "REPORTING"

    '    ''' <summary>
    '    ''' Table knowledge_base_result created by beratung.json
    '    ''' </summary>
    '    ''' <remarks></remarks>
    Public Const csTabKnowledgeBaseResult As String = "KNOWLEDGEBASERESULT"

    ' Informix based tables
    ''' <summary>
    ''' KB Subject Lookup Class
    ''' </summary>
    Public Const csTabPiKb As String = "PIKB"

    ''' <summary>
    ''' KB Subject Subject Lookup Class
    ''' </summary>
    Public Const csTabPiKbSubj As String = "PIKBSUBJ"

    ''' <summary>
    ''' Predefined list table
    ''' </summary>
    Public Const csTabDefinedList As String = "DEFLIST"

    ''' <summary>
    ''' Table name NoteList
    ''' </summary>
    ''' <remarks></remarks>
    Public Const csTabNoteList As String = "NOTE"

    ''' <summary>
    ''' Table name NoteList
    ''' </summary>
    ''' <remarks></remarks>
    Public Const csTabNote As String = "NOTE"

    '28.6.17
    ''' <summary>
    ''' Questionnaire
    ''' </summary>
    Public Const csTabQest As String = "QEST"

    '29.6.17
    ''' <summary>
    ''' Questionnaire Question
    ''' </summary>
    Public Const csTabQAsk As String = "QASK"

    '29.6.17
    ''' <summary>
    ''' Questionnaire Answer
    ''' </summary>
    Public Const csTabQAns As String = "QANS"

    '29.6.17
    ''' <summary>
    ''' Survey
    ''' </summary>
    Public Const csTabSurv As String = "SURV"
    '29.6.17
    ''' <summary>
    ''' Day Kind
    ''' </summary>
    Public Const csTabDayKind As String = "DAYKIND"

    ''' <summary>
    ''' Dashboard
    ''' </summary>
    Public Const csTabDasb As String = "DASB"

    ''' <summary>
    ''' Dashboard sub table
    ''' </summary>
    Public Const csTabDasbSt01 As String = "DASBST01"

    ''' <summary>
    ''' Widget ID holding all available widgets
    ''' </summary>
    Public Const csTabWidgetId As String = "WIDGETID"

    ''' <summary>
    ''' These settings names are USERPSWD followed by a suffix from ST01 to ST12. No constant here
    ''' uses ST07 or ST08. None of these values is built from csTabUserPswd or the csTabSubTable
    ''' suffixes, so each must be kept in step by hand.
    ''' </summary>
    Public Const csTabContextSpecSettings As String = "USERPSWDST01"
    Public Const csTabServerMsgSettings As String = "USERPSWDST02" 'property USE_SHM of table USERPSWD used as user token
    Public Const csTabStartSettings As String = "USERPSWDST03"
    Public Const csTabViewSettings As String = "USERPSWDST04"
    Public Const csTabPreloadSettings As String = "USERPSWDST05"
    Public Const csTabServerLoginInfos As String = "USERPSWDST06"
    Public Const csTabMailSettings As String = "USERPSWDST09"
    Public Const csTabVariables As String = "USERPSWDST10"
    Public Const csTabRSSFeeds As String = "USERPSWDST11"
    Public Const csTabWebsites As String = "USERPSWDST12"

    ' First appearence of I-Workflows
    Public Const csTabWOFL As String = "WOFL"
    ''' <summary>
    ''' Both WRAPWOFL and EXECWOFL contain WOFL, the value of csTabWOFL, but they are separate names
    ''' and do not change with it.
    ''' </summary>
    Public Const csTabWRAPWOFL As String = "WRAPWOFL"
    Public Const csTabSTAT As String = "STAT"

    ' First appearence of I-Popups
    Public Const csTabDialog As String = "DIALOG"

    ' Tab where the controls are defined
    Public Const csTabUserControl As String = "USERCONTROL"

    ' #########################
    Public Const csTabVZDF As String = "VZDF"
    Public Const csTabValuelistContext As String = "VALUELISTCONTEXT"
    Public Const csTabVZEL As String = "VZEL"
    Public Const csTabQuVi As String = "QUVI"

    Public Const csTabStartActivity As String = "STARTACTIVITY" ' "WBeratUseb"
    Public Const csTabEndActivity As String = "ENDACTIVITY" ' "WBeratUseb"
    Public Const csTabFrst As String = "FRST" '"WFrst"  ' "WFirstuser"
    Public Const csTabVnRe As String = "VNRE" '"WFilter_VnRe" 
    Public Const csTabNotationInfo As String = "NOTATIONINFO"
    Public Const csTabNotationError As String = "NOTATIONERROR"
    Public Const csTabManSurrogates As String = "MANSURROGATES"

    Public Const csTabDoveRef As String = "DOVE_REF"
    ''' <summary>
    ''' Nested class, so callers reach these members as Tables.SearchResult. It holds the
    ''' SEARCHRESULT table name together with its csCol names. PKEY and PKEYS differ by one letter
    ''' and are separate values.
    ''' </summary>
    Public Class SearchResult
        Public Const csTabSearchResult As String = "SEARCHRESULT"
        Public Const csColPkey As String = "PKEY"
        Public Const csColPkeys As String = "PKEYS"
        Public Const csColContext As String = "CONTEXT"
        Public Const csColStartIndex As String = "STARTINDEX"
        Public Const csColLength As String = "LENGTH"
    End Class

    ''' <summary>
    ''' Holds two table names, INDEXINFO and SERVICEINFO, along with csCol names and two csValue
    ''' entries. The member names do not match the values: csTabGetMiningServiceResult is INDEXINFO,
    ''' and csTabGetMiningServiceStatus is SERVICEINFO.
    ''' </summary>
    Public Class GetMiningServiceInfoResult
        Public Const csTabGetMiningServiceResult As String = "INDEXINFO"
        Public Const csColFirm As String = "FIRM"
        Public Const csColService As String = "SERVICE"
        ''' <summary>
        ''' Same value as SearchResult.csColContext and TabOpenDocument.Context, but a separate
        ''' constant, so changing one does not change the others.
        ''' </summary>
        Public Const csColContext As String = "CONTEXT"
        Public Const csColCount As String = "COUNT"
        Public Const csColSourceList As String = "SOURCELIST"
        Public Const csColHitList As String = "HITLIST"
        Public Const csTabGetMiningServiceStatus As String = "SERVICEINFO"
        Public Const csColStatus As String = "STATUS"
        Public Const csColURL As String = "URL"
        Public Const csValueAutoSuggest As String = "AUTOSUGGEST"
        ''' <summary>
        ''' The member name says PatternMatch but the value is PATTERNSEARCH; compare against the
        ''' value, not the name.
        ''' </summary>
        Public Const csValuePatternMatch As String = "PATTERNSEARCH"
    End Class

End Class

''' <summary>
''' Its two values, CONTEXT and PKEY, equal SearchResult.csColContext and csColPkey, yet they are
''' separate constants and must be changed on their own.
''' </summary>
Public Class TabOpenDocument
    Public Const Context As String = "CONTEXT" 'BOERSE
    Public Const Pkey As String = "PKEY" 'NOTIZBIB

End Class

''' <summary>
''' Holds only the BUDDY column names; the BUDDY table names are in Tables.
''' </summary>
Public Class TabBuddy
    ''' <summary>Action column</summary>
    Public Const csAction As String = "ACTION"
    ''' <summary>User column</summary>
    Public Const csUser As String = "USER"
    ''' <summary>SendTo Column</summary>
    Public Const csSendTo As String = "SENDTO"
    ''' <summary>Message Column</summary>
    Public Const csMessage As String = "MESSAGE"
End Class
End Namespace
