' Declares a typed view over the DOVE model table. It holds a long set of protected, strongly
' typed column fields and three constructors that pass the name DOVE to the ModelView base class,
' together with either a table or a parent row and a relation. The document constructor wraps its
' document in a new DOVETable and forwards it to the table constructor, so those two routes end in
' the same base call. The relation constructor reaches the base on its own route, starting from a
' DOVERowView parent instead of a table. None of the constructors assigns any of the column
' fields.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.DOVE
''' <summary>
''' A strongly typed <see cref="DataView"/> class for DOVE Informaion
''' </summary>
Partial Public Class DOVEView
Inherits ObroFen.Data.Specialized.ModelView

	''' <summary>
	''' Every field is Protected, so subclasses and other parts of this partial class can read or
	''' replace it, and nothing here guards against reassignment. Each ModelColumn repeats one type
	''' in both type arguments, either String, Integer, Double or Date. If a column's type changes,
	''' change both arguments together to keep that pattern.
	''' </summary>
	Protected _DOVE_AMTAZColumn As ModelColumn(Of String, String)
	Protected _DOVE_AMTAZIDColumn As ModelColumn(Of String, String)
	''' <summary>
	''' The Integer columns among the DOVE_ fields are ANSICHTSTEUER, ANSICHTT11, DLGWOFL,
	''' DOMEDATMAN, EMAASATT, EMAILUNSENT, EMAMAKEDOVE, EMAPDF and MAPHISTANZ. Every other DOVE_
	''' field is String, Double or Date.
	''' </summary>
	Protected _DOVE_ANSICHTSTEUERColumn As ModelColumn(Of Integer, Integer)
	Protected _DOVE_ANSICHTT11Column As ModelColumn(Of Integer, Integer)
	''' <summary>
	''' ANZTXTAUFZ and ANZTXTSEITE are the only Double-typed columns in the whole class.
	''' </summary>
	Protected _DOVE_ANZTXTAUFZColumn As ModelColumn(Of Double, Double)
	Protected _DOVE_ANZTXTSEITEColumn As ModelColumn(Of Double, Double)
	Protected _DOVE_BEZEICHNUNGColumn As ModelColumn(Of String, String)
	Protected _DOVE_CONTAINERColumn As ModelColumn(Of String, String)
	''' <summary>
	''' Several identifiers contain the letter Ä, which Visual Basic accepts in names. The source
	''' file must be saved in an encoding that keeps that character, or these declarations will not
	''' compile under the same names.
	''' </summary>
	Protected _DOVE_DATUMÄN1Column As ModelColumn(Of Date, Date)
	Protected _DOVE_DATUMÄN2Column As ModelColumn(Of Date, Date)
	Protected _DOVE_DATUMÄN3Column As ModelColumn(Of Date, Date)
	''' <summary>
	''' Date columns use the Date structure in both type arguments rather than a nullable Date, so
	''' these declarations do not express whether a date may be absent.
	''' </summary>
	Protected _DOVE_DATUMUEBTRAColumn As ModelColumn(Of Date, Date)
	Protected _DOVE_DATUMZUColumn As ModelColumn(Of Date, Date)
	Protected _DOVE_DLGWOFLColumn As ModelColumn(Of Integer, Integer)
	Protected _DOVE_DOMEDATColumn As ModelColumn(Of Date, Date)
	Protected _DOVE_DOMEDATMANColumn As ModelColumn(Of Integer, Integer)
	Protected _DOVE_DONEDATETAXColumn As ModelColumn(Of Date, Date)
	Protected _DOVE_DONEDATEWOFLColumn As ModelColumn(Of Date, Date)
	Protected _DOVE_DONEUSERTAXColumn As ModelColumn(Of String, String)
	Protected _DOVE_DONEUSERWOFLColumn As ModelColumn(Of String, String)
	Protected _DOVE_DOVEMASKColumn As ModelColumn(Of String, String)
	Protected _DOVE_EDITDATÄN1Column As ModelColumn(Of Date, Date)
	Protected _DOVE_EDITDATÄN2Column As ModelColumn(Of Date, Date)
	Protected _DOVE_EDITDATÄN3Column As ModelColumn(Of Date, Date)
	Protected _DOVE_EDITDATZUColumn As ModelColumn(Of Date, Date)
	Protected _DOVE_EDITUSRÄN1Column As ModelColumn(Of String, String)
	Protected _DOVE_EDITUSRÄN2Column As ModelColumn(Of String, String)
	Protected _DOVE_EDITUSRÄN3Column As ModelColumn(Of String, String)
	Protected _DOVE_EDITUSRZUColumn As ModelColumn(Of String, String)
	Protected _DOVE_EMAASATTColumn As ModelColumn(Of Integer, Integer)
	Protected _DOVE_EMABETREFFColumn As ModelColumn(Of String, String)
	Protected _DOVE_EMABPPColumn As ModelColumn(Of String, String)
	Protected _DOVE_EMACCColumn As ModelColumn(Of String, String)
	Protected _DOVE_EMAEMPFColumn As ModelColumn(Of String, String)
	Protected _DOVE_EMAILANColumn As ModelColumn(Of String, String)
	Protected _DOVE_EMAILBCCColumn As ModelColumn(Of String, String)
	Protected _DOVE_EMAILCCColumn As ModelColumn(Of String, String)
	Protected _DOVE_EMAILDATColumn As ModelColumn(Of Date, Date)
	Protected _DOVE_EMAILSUBJColumn As ModelColumn(Of String, String)
	Protected _DOVE_EMAILUNSENTColumn As ModelColumn(Of Integer, Integer)
	Protected _DOVE_EMAILVONColumn As ModelColumn(Of String, String)
	Protected _DOVE_EMAMAKEDOVEColumn As ModelColumn(Of Integer, Integer)
	Protected _DOVE_EMAPDFColumn As ModelColumn(Of Integer, Integer)
	Protected _DOVE_FORMBRColumn As ModelColumn(Of String, String)
	Protected _DOVE_HERKUNFTColumn As ModelColumn(Of String, String)
	Protected _DOVE_INARBHINColumn As ModelColumn(Of String, String)
	Protected _DOVE_MAPABZDATColumn As ModelColumn(Of Date, Date)
	Protected _DOVE_MAPCLOSEDATColumn As ModelColumn(Of Date, Date)
	Protected _DOVE_MAPEMPFDATColumn As ModelColumn(Of Date, Date)
	Protected _DOVE_MAPFREIDATColumn As ModelColumn(Of Date, Date)
	Protected _DOVE_MAPGESDATColumn As ModelColumn(Of Date, Date)
	Protected _DOVE_MAPHISTColumn As ModelColumn(Of String, String)
	Protected _DOVE_MAPHISTANZColumn As ModelColumn(Of Integer, Integer)
	Protected _DOVE_MAPIDColumn As ModelColumn(Of String, String)
	Protected _DOVE_MAPKOMMColumn As ModelColumn(Of String, String)
	Protected _DOVE_MAPSENDDATColumn As ModelColumn(Of Date, Date)
	Protected _DOVE_MAPSENDERLColumn As ModelColumn(Of Date, Date)
	Protected _DOVE_MAPSKZColumn As ModelColumn(Of String, String)
	Protected _DOVE_MAPSTAPBEZColumn As ModelColumn(Of String, String)
	Protected _DOVE_MAPZRKDATColumn As ModelColumn(Of Date, Date)
	Protected _DOVE_MAPZRKDATBISColumn As ModelColumn(Of Date, Date)
	Protected _DOVE_MASKBEZColumn As ModelColumn(Of String, String)
	Protected _DOVE_MESSAGEIDColumn As ModelColumn(Of String, String)
	Protected _DOVE_ORIGINALFILENAMEColumn As ModelColumn(Of String, String)
	Protected _DOVE_PARAMColumn As ModelColumn(Of String, String)
	''' <summary>
	''' PKEY and REINPKEY are declared as plain String columns like their neighbours, and nothing in
	''' this class marks either one as a key.
	''' </summary>
	Protected _DOVE_PKEYColumn As ModelColumn(Of String, String)
	Protected _DOVE_PROCESSINGCODEColumn As ModelColumn(Of String, String)
	Protected _DOVE_REINPKEYColumn As ModelColumn(Of String, String)
	Protected _DOVE_RICHTUNGColumn As ModelColumn(Of String, String)
	Protected _DOVE_STATUSDATColumn As ModelColumn(Of Date, Date)
	Protected _DOVE_STATUSUIDColumn As ModelColumn(Of String, String)
	Protected _DOVE_THREADIDColumn As ModelColumn(Of String, String)
	Protected _DOVE_TXTDATUMÄNColumn As ModelColumn(Of Date, Date)
	Protected _DOVE_TXTDATUMZUColumn As ModelColumn(Of Date, Date)
	Protected _DOVE_UNIFLDColumn As ModelColumn(Of String, String)
	Protected _DOVE_URSPIDColumn As ModelColumn(Of String, String)
	Protected _DOVE_USERÄN1Column As ModelColumn(Of String, String)
	Protected _DOVE_USERÄN2Column As ModelColumn(Of String, String)
	Protected _DOVE_USERÄN3Column As ModelColumn(Of String, String)
	Protected _DOVE_USERUEBTRAColumn As ModelColumn(Of String, String)
	Protected _DOVE_USERZUColumn As ModelColumn(Of String, String)
	Protected _DOVE_VERBDATEIColumn As ModelColumn(Of String, String)
	Protected _DOVE_WOFLABSColumn As ModelColumn(Of String, String)
	Protected _DOVE_WORDINFOColumn As ModelColumn(Of String, String)
	''' <summary>
	''' From here on the fields are all String and come in groups that share a prefix. Every group
	''' carries the same five suffixes: VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE.
	''' Some groups also add numbered columns, and BELEGART is the only group with both VALUE1 and
	''' VALUE2, giving it seven fields.
	''' </summary>
	Protected _BELEGART_VALUEColumn As ModelColumn(Of String, String)
	Protected _BELEGART_VALUE1Column As ModelColumn(Of String, String)
	Protected _BELEGART_VALUE2Column As ModelColumn(Of String, String)
	Protected _BELEGART_VALUEDBColumn As ModelColumn(Of String, String)
	Protected _BELEGART_VALUEFICColumn As ModelColumn(Of String, String)
	Protected _BELEGART_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Protected _BELEGART_VALUEQMODEColumn As ModelColumn(Of String, String)
	''' <summary>
	''' BEREICH, DOMEART and KATEG carry only the five common suffixes, with no numbered VALUE
	''' column.
	''' </summary>
	Protected _BEREICH_VALUEColumn As ModelColumn(Of String, String)
	Protected _BEREICH_VALUEDBColumn As ModelColumn(Of String, String)
	Protected _BEREICH_VALUEFICColumn As ModelColumn(Of String, String)
	Protected _BEREICH_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Protected _BEREICH_VALUEQMODEColumn As ModelColumn(Of String, String)
	Protected _DOMEART_VALUEColumn As ModelColumn(Of String, String)
	Protected _DOMEART_VALUEDBColumn As ModelColumn(Of String, String)
	Protected _DOMEART_VALUEFICColumn As ModelColumn(Of String, String)
	Protected _DOMEART_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Protected _DOMEART_VALUEQMODEColumn As ModelColumn(Of String, String)
	Protected _KATEG_VALUEColumn As ModelColumn(Of String, String)
	Protected _KATEG_VALUEDBColumn As ModelColumn(Of String, String)
	Protected _KATEG_VALUEFICColumn As ModelColumn(Of String, String)
	Protected _KATEG_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Protected _KATEG_VALUEQMODEColumn As ModelColumn(Of String, String)
	''' <summary>
	''' The ten plain MAP groups each have six fields, including VALUE1. These are MAPABZ, MAPCLOSE,
	''' MAPEMPF, MAPFREI, MAPGES, MAPOWNER, MAPSEND, MAPSTAP, MAPVORB and MAPZRK. Each OE-suffixed
	''' group has only the five common fields. A new group added here would take one of these two
	''' shapes.
	''' </summary>
	Protected _MAPABZ_VALUEColumn As ModelColumn(Of String, String)
	Protected _MAPABZ_VALUE1Column As ModelColumn(Of String, String)
	Protected _MAPABZ_VALUEDBColumn As ModelColumn(Of String, String)
	Protected _MAPABZ_VALUEFICColumn As ModelColumn(Of String, String)
	Protected _MAPABZ_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Protected _MAPABZ_VALUEQMODEColumn As ModelColumn(Of String, String)
	''' <summary>
	''' MAPABZOE is the first OE group and follows its plain counterpart directly. The same
	''' plain-then-OE ordering repeats for CLOSE, EMPF, FREI, OWNER, SEND, VORB and ZRK.
	''' </summary>
	Protected _MAPABZOE_VALUEColumn As ModelColumn(Of String, String)
	Protected _MAPABZOE_VALUEDBColumn As ModelColumn(Of String, String)
	Protected _MAPABZOE_VALUEFICColumn As ModelColumn(Of String, String)
	Protected _MAPABZOE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Protected _MAPABZOE_VALUEQMODEColumn As ModelColumn(Of String, String)
	Protected _MAPCLOSE_VALUEColumn As ModelColumn(Of String, String)
	Protected _MAPCLOSE_VALUE1Column As ModelColumn(Of String, String)
	Protected _MAPCLOSE_VALUEDBColumn As ModelColumn(Of String, String)
	Protected _MAPCLOSE_VALUEFICColumn As ModelColumn(Of String, String)
	Protected _MAPCLOSE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Protected _MAPCLOSE_VALUEQMODEColumn As ModelColumn(Of String, String)
	Protected _MAPCLOSEOE_VALUEColumn As ModelColumn(Of String, String)
	Protected _MAPCLOSEOE_VALUEDBColumn As ModelColumn(Of String, String)
	Protected _MAPCLOSEOE_VALUEFICColumn As ModelColumn(Of String, String)
	Protected _MAPCLOSEOE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Protected _MAPCLOSEOE_VALUEQMODEColumn As ModelColumn(Of String, String)
	Protected _MAPEMPF_VALUEColumn As ModelColumn(Of String, String)
	Protected _MAPEMPF_VALUE1Column As ModelColumn(Of String, String)
	Protected _MAPEMPF_VALUEDBColumn As ModelColumn(Of String, String)
	Protected _MAPEMPF_VALUEFICColumn As ModelColumn(Of String, String)
	Protected _MAPEMPF_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Protected _MAPEMPF_VALUEQMODEColumn As ModelColumn(Of String, String)
	Protected _MAPEMPFOE_VALUEColumn As ModelColumn(Of String, String)
	Protected _MAPEMPFOE_VALUEDBColumn As ModelColumn(Of String, String)
	Protected _MAPEMPFOE_VALUEFICColumn As ModelColumn(Of String, String)
	Protected _MAPEMPFOE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Protected _MAPEMPFOE_VALUEQMODEColumn As ModelColumn(Of String, String)
	Protected _MAPFREI_VALUEColumn As ModelColumn(Of String, String)
	Protected _MAPFREI_VALUE1Column As ModelColumn(Of String, String)
	Protected _MAPFREI_VALUEDBColumn As ModelColumn(Of String, String)
	Protected _MAPFREI_VALUEFICColumn As ModelColumn(Of String, String)
	Protected _MAPFREI_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Protected _MAPFREI_VALUEQMODEColumn As ModelColumn(Of String, String)
	Protected _MAPFREIOE_VALUEColumn As ModelColumn(Of String, String)
	Protected _MAPFREIOE_VALUEDBColumn As ModelColumn(Of String, String)
	Protected _MAPFREIOE_VALUEFICColumn As ModelColumn(Of String, String)
	Protected _MAPFREIOE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Protected _MAPFREIOE_VALUEQMODEColumn As ModelColumn(Of String, String)
	''' <summary>
	''' MAPGES has no OE twin, unlike the MAP groups before it, so plain and OE groups do not pair
	''' up one to one.
	''' </summary>
	Protected _MAPGES_VALUEColumn As ModelColumn(Of String, String)
	Protected _MAPGES_VALUE1Column As ModelColumn(Of String, String)
	Protected _MAPGES_VALUEDBColumn As ModelColumn(Of String, String)
	Protected _MAPGES_VALUEFICColumn As ModelColumn(Of String, String)
	Protected _MAPGES_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Protected _MAPGES_VALUEQMODEColumn As ModelColumn(Of String, String)
	Protected _MAPOWNER_VALUEColumn As ModelColumn(Of String, String)
	Protected _MAPOWNER_VALUE1Column As ModelColumn(Of String, String)
	Protected _MAPOWNER_VALUEDBColumn As ModelColumn(Of String, String)
	Protected _MAPOWNER_VALUEFICColumn As ModelColumn(Of String, String)
	Protected _MAPOWNER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Protected _MAPOWNER_VALUEQMODEColumn As ModelColumn(Of String, String)
	Protected _MAPOWNEROE_VALUEColumn As ModelColumn(Of String, String)
	Protected _MAPOWNEROE_VALUEDBColumn As ModelColumn(Of String, String)
	Protected _MAPOWNEROE_VALUEFICColumn As ModelColumn(Of String, String)
	Protected _MAPOWNEROE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Protected _MAPOWNEROE_VALUEQMODEColumn As ModelColumn(Of String, String)
	Protected _MAPSEND_VALUEColumn As ModelColumn(Of String, String)
	Protected _MAPSEND_VALUE1Column As ModelColumn(Of String, String)
	Protected _MAPSEND_VALUEDBColumn As ModelColumn(Of String, String)
	Protected _MAPSEND_VALUEFICColumn As ModelColumn(Of String, String)
	Protected _MAPSEND_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Protected _MAPSEND_VALUEQMODEColumn As ModelColumn(Of String, String)
	Protected _MAPSENDOE_VALUEColumn As ModelColumn(Of String, String)
	Protected _MAPSENDOE_VALUEDBColumn As ModelColumn(Of String, String)
	Protected _MAPSENDOE_VALUEFICColumn As ModelColumn(Of String, String)
	Protected _MAPSENDOE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Protected _MAPSENDOE_VALUEQMODEColumn As ModelColumn(Of String, String)
	''' <summary>
	''' MAPSTAP likewise has no OE twin. That leaves ten plain MAP groups against eight OE groups:
	''' MAPABZOE, MAPCLOSEOE, MAPEMPFOE, MAPFREIOE, MAPOWNEROE, MAPSENDOE, MAPVORBOE and MAPZRKOE.
	''' </summary>
	Protected _MAPSTAP_VALUEColumn As ModelColumn(Of String, String)
	Protected _MAPSTAP_VALUE1Column As ModelColumn(Of String, String)
	Protected _MAPSTAP_VALUEDBColumn As ModelColumn(Of String, String)
	Protected _MAPSTAP_VALUEFICColumn As ModelColumn(Of String, String)
	Protected _MAPSTAP_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Protected _MAPSTAP_VALUEQMODEColumn As ModelColumn(Of String, String)
	Protected _MAPVORB_VALUEColumn As ModelColumn(Of String, String)
	Protected _MAPVORB_VALUE1Column As ModelColumn(Of String, String)
	Protected _MAPVORB_VALUEDBColumn As ModelColumn(Of String, String)
	Protected _MAPVORB_VALUEFICColumn As ModelColumn(Of String, String)
	Protected _MAPVORB_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Protected _MAPVORB_VALUEQMODEColumn As ModelColumn(Of String, String)
	Protected _MAPVORBOE_VALUEColumn As ModelColumn(Of String, String)
	Protected _MAPVORBOE_VALUEDBColumn As ModelColumn(Of String, String)
	Protected _MAPVORBOE_VALUEFICColumn As ModelColumn(Of String, String)
	Protected _MAPVORBOE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Protected _MAPVORBOE_VALUEQMODEColumn As ModelColumn(Of String, String)
	Protected _MAPZRK_VALUEColumn As ModelColumn(Of String, String)
	Protected _MAPZRK_VALUE1Column As ModelColumn(Of String, String)
	Protected _MAPZRK_VALUEDBColumn As ModelColumn(Of String, String)
	Protected _MAPZRK_VALUEFICColumn As ModelColumn(Of String, String)
	Protected _MAPZRK_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Protected _MAPZRK_VALUEQMODEColumn As ModelColumn(Of String, String)
	Protected _MAPZRKOE_VALUEColumn As ModelColumn(Of String, String)
	Protected _MAPZRKOE_VALUEDBColumn As ModelColumn(Of String, String)
	Protected _MAPZRKOE_VALUEFICColumn As ModelColumn(Of String, String)
	Protected _MAPZRKOE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Protected _MAPZRKOE_VALUEQMODEColumn As ModelColumn(Of String, String)
	''' <summary>
	''' SPRSL, STATUS, STORELOC, TAXFSID, VERFSTAND, VERZID and WOFLID close the list. These seven
	''' groups have the five common suffixes and no numbered column.
	''' </summary>
	Protected _SPRSL_VALUEColumn As ModelColumn(Of String, String)
	Protected _SPRSL_VALUEDBColumn As ModelColumn(Of String, String)
	Protected _SPRSL_VALUEFICColumn As ModelColumn(Of String, String)
	Protected _SPRSL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Protected _SPRSL_VALUEQMODEColumn As ModelColumn(Of String, String)
	Protected _STATUS_VALUEColumn As ModelColumn(Of String, String)
	Protected _STATUS_VALUEDBColumn As ModelColumn(Of String, String)
	Protected _STATUS_VALUEFICColumn As ModelColumn(Of String, String)
	Protected _STATUS_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Protected _STATUS_VALUEQMODEColumn As ModelColumn(Of String, String)
	Protected _STORELOC_VALUEColumn As ModelColumn(Of String, String)
	Protected _STORELOC_VALUEDBColumn As ModelColumn(Of String, String)
	Protected _STORELOC_VALUEFICColumn As ModelColumn(Of String, String)
	Protected _STORELOC_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Protected _STORELOC_VALUEQMODEColumn As ModelColumn(Of String, String)
	Protected _TAXFSID_VALUEColumn As ModelColumn(Of String, String)
	Protected _TAXFSID_VALUEDBColumn As ModelColumn(Of String, String)
	Protected _TAXFSID_VALUEFICColumn As ModelColumn(Of String, String)
	Protected _TAXFSID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Protected _TAXFSID_VALUEQMODEColumn As ModelColumn(Of String, String)
	Protected _VERFSTAND_VALUEColumn As ModelColumn(Of String, String)
	Protected _VERFSTAND_VALUEDBColumn As ModelColumn(Of String, String)
	Protected _VERFSTAND_VALUEFICColumn As ModelColumn(Of String, String)
	Protected _VERFSTAND_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Protected _VERFSTAND_VALUEQMODEColumn As ModelColumn(Of String, String)
	Protected _VERZID_VALUEColumn As ModelColumn(Of String, String)
	Protected _VERZID_VALUEDBColumn As ModelColumn(Of String, String)
	Protected _VERZID_VALUEFICColumn As ModelColumn(Of String, String)
	Protected _VERZID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Protected _VERZID_VALUEQMODEColumn As ModelColumn(Of String, String)
	''' <summary>
	''' WOFLID is the last group, and no column field is declared after its five members.
	''' </summary>
	Protected _WOFLID_VALUEColumn As ModelColumn(Of String, String)
	Protected _WOFLID_VALUEDBColumn As ModelColumn(Of String, String)
	Protected _WOFLID_VALUEFICColumn As ModelColumn(Of String, String)
	Protected _WOFLID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Protected _WOFLID_VALUEQMODEColumn As ModelColumn(Of String, String)

#Region "Construction"


	''' <summary>
	''' Builds a view straight from a document by wrapping it in a new DOVETable and delegating to
	''' the table constructor. Each call creates its own table, so two views made from one document
	''' through this path do not share a DOVETable instance.
	''' </summary>
	Public Sub New(ByVal document As DOVEDocument)
		' Me.New must be the first statement in a Visual Basic constructor, so the table is
		' created inline inside the call rather than stored in a local variable beforehand.
		Me.New(New DOVETable(document))
	End Sub

	''' <summary>
	''' The document constructor also ends here, so anything added to this body runs for
	''' document-built views as well as table-built ones.
	''' </summary>
	Public Sub New(ByVal mt As DOVETable)
		' The literal DOVE is the same name the relation constructor passes to the base. Changing
		' it in only one place would give ModelView different names depending on which constructor
		' built the view.
		MyBase.New("DOVE", mt)
	End Sub


	''' <summary>
	''' Creates a DOVEView filtering the passed DOVERowView over the passed relation
	''' </summary>
	Public Sub New(ByVal parentRow As DOVERowView, relation As ModelRelation)
		' This route does not pass through the table constructor, so code added to that body does
		' not run for views built from a parent row. The parent row and relation reach the base
		' exactly as given, with no null check in this class.
		MyBase.New("DOVE", parentRow, relation)
	End Sub

#End Region


End Class
End Namespace
