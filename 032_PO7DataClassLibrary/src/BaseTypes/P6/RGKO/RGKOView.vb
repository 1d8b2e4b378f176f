' Declares one protected typed column holder for each field of an "RGKO" view, along with four
' constructors that pass that name to ModelView with either a table or a parent row and relation.
' The document constructor wraps the document in a new RGKOTable and chains to the table
' constructor, so both reach the same base call. The two parent-row constructors differ only in
' the row type they accept. Every column field uses the same type for both generic arguments, and
' none is assigned in this code, so each starts as Nothing. Option Strict Off allows late binding
' and implicit narrowing conversions throughout the class.
Option Strict Off
Option Explicit On

Imports System
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.RGKO
Partial Public Class RGKOView
	Inherits ObroFen.Data.Specialized.ModelView

#Region "Fields"

	''' <summary>
	''' The RGKO_-prefixed columns come first, in alphabetical order of their suffixes. Each pairs
	''' identical types: String/String, Decimal/Decimal, Date/Date, Double/Double or
	''' Integer/Integer. Changing one argument without the other would break the pattern every field
	''' here follows.
	''' </summary>
	Protected _RGKO_ADRSSZColumn as ModelColumn(Of String, String)
	''' <summary>
	''' Decimal columns hold exact base-10 values, unlike the Double columns such as the EXTRG and
	''' RG factor and rate fields, which can carry binary rounding error. With Option Strict Off,
	''' arithmetic that mixes the two converts implicitly instead of failing to compile.
	''' </summary>
	Protected _RGKO_ANTEILColumn as ModelColumn(Of Decimal, Decimal)
	Protected _RGKO_BEZDATSEGColumn as ModelColumn(Of String, String)
	Protected _RGKO_BUPERColumn as ModelColumn(Of Date, Date)
	''' <summary>
	''' The ÄN1 to ÄN3 date columns and the USERÄN1 to USERÄN3 string columns form parallel numbered
	''' sets. The identifiers contain Ä, which VB accepts, so any reference must use that exact
	''' spelling.
	''' </summary>
	Protected _RGKO_DATUMÄN1Column as ModelColumn(Of Date, Date)
	Protected _RGKO_DATUMÄN2Column as ModelColumn(Of Date, Date)
	Protected _RGKO_DATUMÄN3Column as ModelColumn(Of Date, Date)
	Protected _RGKO_DATUMZUColumn as ModelColumn(Of Date, Date)
	Protected _RGKO_EXTRGBETRAGColumn as ModelColumn(Of Decimal, Decimal)
	Protected _RGKO_EXTRGFAKTNACHEUROColumn as ModelColumn(Of Double, Double)
	Protected _RGKO_EXTRGFAKTVONEUROColumn as ModelColumn(Of Double, Double)
	Protected _RGKO_EXTRGKURSNACHEUROColumn as ModelColumn(Of Double, Double)
	Protected _RGKO_EXTRGKURSVONEUROColumn as ModelColumn(Of Double, Double)
	Protected _RGKO_EXTRGWÄHRSLColumn as ModelColumn(Of String, String)
	Protected _RGKO_FAKTNRColumn as ModelColumn(Of String, String)
	''' <summary>
	''' Integer columns like this one take whole numbers only. With Option Strict Off, assigning a
	''' Double compiles and rounds to even, so 2.5 is stored as 2 and 3.5 as 4.
	''' </summary>
	Protected _RGKO_GUTGESCHRIEBENColumn as ModelColumn(Of Integer, Integer)
	Protected _RGKO_ISTKNDCDRGColumn as ModelColumn(Of Integer, Integer)
	Protected _RGKO_ISTTAXColumn as ModelColumn(Of Integer, Integer)
	Protected _RGKO_ISTUEBWColumn as ModelColumn(Of Integer, Integer)
	Protected _RGKO_ISTZTABRColumn as ModelColumn(Of Integer, Integer)
	Protected _RGKO_KRZNAMEColumn as ModelColumn(Of String, String)
	''' <summary>
	''' This column, like RGPOSANZ, is typed Double rather than Integer, so its values are not
	''' limited to whole numbers and can carry binary rounding error.
	''' </summary>
	Protected _RGKO_LZTPOSNRColumn as ModelColumn(Of Double, Double)
	Protected _RGKO_MANVERRECHNETColumn as ModelColumn(Of Integer, Integer)
	Protected _RGKO_MAXPREISSTColumn as ModelColumn(Of String, String)
	Protected _RGKO_MITRABATTColumn as ModelColumn(Of Integer, Integer)
	Protected _RGKO_MWSTBETRAGColumn as ModelColumn(Of Decimal, Decimal)
	Protected _RGKO_MWSTPZColumn as ModelColumn(Of Decimal, Decimal)
	Protected _RGKO_NETTOSTFREIColumn as ModelColumn(Of Decimal, Decimal)
	Protected _RGKO_NETTOSTPFLColumn as ModelColumn(Of Decimal, Decimal)
	Protected _RGKO_OPERSTELLENColumn as ModelColumn(Of Integer, Integer)
	Protected _RGKO_OPERSTELLTColumn as ModelColumn(Of Integer, Integer)
	Protected _RGKO_OPKYColumn as ModelColumn(Of String, String)
	Protected _RGKO_OPMWSTBETRAGColumn as ModelColumn(Of Decimal, Decimal)
	Protected _RGKO_OPNETTOSTFREIColumn as ModelColumn(Of Decimal, Decimal)
	Protected _RGKO_OPNETTOSTPFLColumn as ModelColumn(Of Decimal, Decimal)
	Protected _RGKO_OPRGBETRAGColumn as ModelColumn(Of Decimal, Decimal)
	Protected _RGKO_OPVORAUSZHLBTRColumn as ModelColumn(Of Decimal, Decimal)
	Protected _RGKO_OPWÄHRSLColumn as ModelColumn(Of String, String)
	Protected _RGKO_PKEYColumn as ModelColumn(Of String, String)
	Protected _RGKO_RABATTDEAKTIVIERENColumn as ModelColumn(Of Integer, Integer)
	Protected _RGKO_RGBETRAGColumn as ModelColumn(Of Decimal, Decimal)
	Protected _RGKO_RGDATUMColumn as ModelColumn(Of Date, Date)
	Protected _RGKO_RGFAKTORNACHEUROColumn as ModelColumn(Of Double, Double)
	Protected _RGKO_RGFAKTORVONEUROColumn as ModelColumn(Of Double, Double)
	Protected _RGKO_RGKURSNACHEUROColumn as ModelColumn(Of Double, Double)
	Protected _RGKO_RGKURSVONEUROColumn as ModelColumn(Of Double, Double)
	Protected _RGKO_RGPOSANZColumn as ModelColumn(Of Double, Double)
	Protected _RGKO_RGWÄHRSLColumn as ModelColumn(Of String, String)
	Protected _RGKO_RT_VERRBTRColumn as ModelColumn(Of Decimal, Decimal)
	Protected _RGKO_STATUSDATColumn as ModelColumn(Of Date, Date)
	Protected _RGKO_STORNIERTColumn as ModelColumn(Of Integer, Integer)
	Protected _RGKO_STORNOColumn as ModelColumn(Of Integer, Integer)
	Protected _RGKO_SUBSTARTColumn as ModelColumn(Of String, String)
	Protected _RGKO_SUBSTTEILColumn as ModelColumn(Of String, String)
	Protected _RGKO_USERÄN1Column as ModelColumn(Of String, String)
	Protected _RGKO_USERÄN2Column as ModelColumn(Of String, String)
	Protected _RGKO_USERÄN3Column as ModelColumn(Of String, String)
	Protected _RGKO_USERZUColumn as ModelColumn(Of String, String)
	Protected _RGKO_VORAUSZHLBTRColumn as ModelColumn(Of Decimal, Decimal)
	Protected _RGKO_VORAUSZHLDATColumn as ModelColumn(Of Date, Date)
	Protected _RGKO_ZHLFLLDATColumn as ModelColumn(Of Date, Date)
	Protected _RGKO_ZTABRBISColumn as ModelColumn(Of Date, Date)
	Protected _RGKO_ZTABRMANColumn as ModelColumn(Of Integer, Integer)
	Protected _RGKO_ZTABRVONColumn as ModelColumn(Of Date, Date)

	''' <summary>
	''' From here on, the columns come in groups that share a prefix. Every group has String columns
	''' with the suffixes VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE, so adding a
	''' group means repeating that full set of five.
	''' </summary>
	Protected _ADRSAP_VALUEColumn as ModelColumn(Of String, String)
	Protected _ADRSAP_VALUEDBColumn as ModelColumn(Of String, String)
	Protected _ADRSAP_VALUEFICColumn as ModelColumn(Of String, String)
	Protected _ADRSAP_VALUEINFOCONDPARAMColumn as ModelColumn(Of String, String)
	Protected _ADRSAP_VALUEQMODEColumn as ModelColumn(Of String, String)

	''' <summary>
	''' ADRSNR adds VALUE1 and VALUE2 to the five base columns, giving seven in all. CONTEXT,
	''' EMPFLANDSL and ZIELLANDSL have the same seven-column shape.
	''' </summary>
	Protected _ADRSNR_VALUEColumn as ModelColumn(Of String, String)
	Protected _ADRSNR_VALUE1Column as ModelColumn(Of String, String)
	Protected _ADRSNR_VALUE2Column as ModelColumn(Of String, String)
	Protected _ADRSNR_VALUEDBColumn as ModelColumn(Of String, String)
	Protected _ADRSNR_VALUEFICColumn as ModelColumn(Of String, String)
	Protected _ADRSNR_VALUEINFOCONDPARAMColumn as ModelColumn(Of String, String)
	Protected _ADRSNR_VALUEQMODEColumn as ModelColumn(Of String, String)

	Protected _AUFBREGSL_VALUEColumn as ModelColumn(Of String, String)
	Protected _AUFBREGSL_VALUEDBColumn as ModelColumn(Of String, String)
	Protected _AUFBREGSL_VALUEFICColumn as ModelColumn(Of String, String)
	Protected _AUFBREGSL_VALUEINFOCONDPARAMColumn as ModelColumn(Of String, String)
	Protected _AUFBREGSL_VALUEQMODEColumn as ModelColumn(Of String, String)

	Protected _BERSL_VALUEColumn as ModelColumn(Of String, String)
	Protected _BERSL_VALUEDBColumn as ModelColumn(Of String, String)
	Protected _BERSL_VALUEFICColumn as ModelColumn(Of String, String)
	Protected _BERSL_VALUEINFOCONDPARAMColumn as ModelColumn(Of String, String)
	Protected _BERSL_VALUEQMODEColumn as ModelColumn(Of String, String)

	''' <summary>
	''' The numbered columns are declared in text order, so VALUE10 to VALUE13 sit between VALUE1
	''' and VALUE2. Including the four base suffixes and VALUE, this group has eighteen columns,
	''' numbered 1 through 13.
	''' </summary>
	Protected _BEZFAKTNR_VALUEColumn as ModelColumn(Of String, String)
	Protected _BEZFAKTNR_VALUE1Column as ModelColumn(Of String, String)
	Protected _BEZFAKTNR_VALUE10Column as ModelColumn(Of String, String)
	''' <summary>
	''' VALUE11 and VALUE9 are the only Double columns in this group; every other BEZFAKTNR column
	''' is String.
	''' </summary>
	Protected _BEZFAKTNR_VALUE11Column as ModelColumn(Of Double, Double)
	Protected _BEZFAKTNR_VALUE12Column as ModelColumn(Of String, String)
	Protected _BEZFAKTNR_VALUE13Column as ModelColumn(Of String, String)
	Protected _BEZFAKTNR_VALUE2Column as ModelColumn(Of String, String)
	Protected _BEZFAKTNR_VALUE3Column as ModelColumn(Of String, String)
	Protected _BEZFAKTNR_VALUE4Column as ModelColumn(Of String, String)
	Protected _BEZFAKTNR_VALUE5Column as ModelColumn(Of String, String)
	Protected _BEZFAKTNR_VALUE6Column as ModelColumn(Of String, String)
	Protected _BEZFAKTNR_VALUE7Column as ModelColumn(Of String, String)
	Protected _BEZFAKTNR_VALUE8Column as ModelColumn(Of String, String)
	Protected _BEZFAKTNR_VALUE9Column as ModelColumn(Of Double, Double)
	Protected _BEZFAKTNR_VALUEDBColumn as ModelColumn(Of String, String)
	Protected _BEZFAKTNR_VALUEFICColumn as ModelColumn(Of String, String)
	Protected _BEZFAKTNR_VALUEINFOCONDPARAMColumn as ModelColumn(Of String, String)
	Protected _BEZFAKTNR_VALUEQMODEColumn as ModelColumn(Of String, String)

	''' <summary>
	''' BUTYP adds four numbered String columns to the five base ones, nine in all.
	''' </summary>
	Protected _BUTYP_VALUEColumn as ModelColumn(Of String, String)
	Protected _BUTYP_VALUE1Column as ModelColumn(Of String, String)
	Protected _BUTYP_VALUE2Column as ModelColumn(Of String, String)
	Protected _BUTYP_VALUE3Column as ModelColumn(Of String, String)
	Protected _BUTYP_VALUE4Column as ModelColumn(Of String, String)
	Protected _BUTYP_VALUEDBColumn as ModelColumn(Of String, String)
	Protected _BUTYP_VALUEFICColumn as ModelColumn(Of String, String)
	Protected _BUTYP_VALUEINFOCONDPARAMColumn as ModelColumn(Of String, String)
	Protected _BUTYP_VALUEQMODEColumn as ModelColumn(Of String, String)

	Protected _CONTEXT_VALUEColumn as ModelColumn(Of String, String)
	Protected _CONTEXT_VALUE1Column as ModelColumn(Of String, String)
	Protected _CONTEXT_VALUE2Column as ModelColumn(Of String, String)
	Protected _CONTEXT_VALUEDBColumn as ModelColumn(Of String, String)
	Protected _CONTEXT_VALUEFICColumn as ModelColumn(Of String, String)
	Protected _CONTEXT_VALUEINFOCONDPARAMColumn as ModelColumn(Of String, String)
	Protected _CONTEXT_VALUEQMODEColumn as ModelColumn(Of String, String)

	Protected _EMPFLANDSL_VALUEColumn as ModelColumn(Of String, String)
	Protected _EMPFLANDSL_VALUE1Column as ModelColumn(Of String, String)
	Protected _EMPFLANDSL_VALUE2Column as ModelColumn(Of String, String)
	Protected _EMPFLANDSL_VALUEDBColumn as ModelColumn(Of String, String)
	Protected _EMPFLANDSL_VALUEFICColumn as ModelColumn(Of String, String)
	Protected _EMPFLANDSL_VALUEINFOCONDPARAMColumn as ModelColumn(Of String, String)
	Protected _EMPFLANDSL_VALUEQMODEColumn as ModelColumn(Of String, String)

	Protected _MWSTSL_VALUEColumn as ModelColumn(Of String, String)
	''' <summary>
	''' VALUE1 is Double here, as in the VORAUSZHLMWSTSL group, while every other member of both
	''' groups is String.
	''' </summary>
	Protected _MWSTSL_VALUE1Column as ModelColumn(Of Double, Double)
	Protected _MWSTSL_VALUEDBColumn as ModelColumn(Of String, String)
	Protected _MWSTSL_VALUEFICColumn as ModelColumn(Of String, String)
	Protected _MWSTSL_VALUEINFOCONDPARAMColumn as ModelColumn(Of String, String)
	Protected _MWSTSL_VALUEQMODEColumn as ModelColumn(Of String, String)

	''' <summary>
	''' RGTYP, and each group after it up to VORAUSZHLMWSTSL, has only the five base String columns.
	''' </summary>
	Protected _RGTYP_VALUEColumn as ModelColumn(Of String, String)
	Protected _RGTYP_VALUEDBColumn as ModelColumn(Of String, String)
	Protected _RGTYP_VALUEFICColumn as ModelColumn(Of String, String)
	Protected _RGTYP_VALUEINFOCONDPARAMColumn as ModelColumn(Of String, String)
	Protected _RGTYP_VALUEQMODEColumn as ModelColumn(Of String, String)

	Protected _SPRSL_VALUEColumn as ModelColumn(Of String, String)
	Protected _SPRSL_VALUEDBColumn as ModelColumn(Of String, String)
	Protected _SPRSL_VALUEFICColumn as ModelColumn(Of String, String)
	Protected _SPRSL_VALUEINFOCONDPARAMColumn as ModelColumn(Of String, String)
	Protected _SPRSL_VALUEQMODEColumn as ModelColumn(Of String, String)

	Protected _SRECNR_VALUEColumn as ModelColumn(Of String, String)
	Protected _SRECNR_VALUEDBColumn as ModelColumn(Of String, String)
	Protected _SRECNR_VALUEFICColumn as ModelColumn(Of String, String)
	Protected _SRECNR_VALUEINFOCONDPARAMColumn as ModelColumn(Of String, String)
	Protected _SRECNR_VALUEQMODEColumn as ModelColumn(Of String, String)

	Protected _STANDORT_VALUEColumn as ModelColumn(Of String, String)
	Protected _STANDORT_VALUEDBColumn as ModelColumn(Of String, String)
	Protected _STANDORT_VALUEFICColumn as ModelColumn(Of String, String)
	Protected _STANDORT_VALUEINFOCONDPARAMColumn as ModelColumn(Of String, String)
	Protected _STANDORT_VALUEQMODEColumn as ModelColumn(Of String, String)

	Protected _STATUS_VALUEColumn as ModelColumn(Of String, String)
	Protected _STATUS_VALUEDBColumn as ModelColumn(Of String, String)
	Protected _STATUS_VALUEFICColumn as ModelColumn(Of String, String)
	Protected _STATUS_VALUEINFOCONDPARAMColumn as ModelColumn(Of String, String)
	Protected _STATUS_VALUEQMODEColumn as ModelColumn(Of String, String)

	Protected _TAXKY_VALUEColumn as ModelColumn(Of String, String)
	Protected _TAXKY_VALUEDBColumn as ModelColumn(Of String, String)
	Protected _TAXKY_VALUEFICColumn as ModelColumn(Of String, String)
	Protected _TAXKY_VALUEINFOCONDPARAMColumn as ModelColumn(Of String, String)
	Protected _TAXKY_VALUEQMODEColumn as ModelColumn(Of String, String)

	Protected _UZ_VALUEColumn as ModelColumn(Of String, String)
	Protected _UZ_VALUEDBColumn as ModelColumn(Of String, String)
	Protected _UZ_VALUEFICColumn as ModelColumn(Of String, String)
	Protected _UZ_VALUEINFOCONDPARAMColumn as ModelColumn(Of String, String)
	Protected _UZ_VALUEQMODEColumn as ModelColumn(Of String, String)

	Protected _VGART_VALUEColumn as ModelColumn(Of String, String)
	Protected _VGART_VALUEDBColumn as ModelColumn(Of String, String)
	Protected _VGART_VALUEFICColumn as ModelColumn(Of String, String)
	Protected _VGART_VALUEINFOCONDPARAMColumn as ModelColumn(Of String, String)
	Protected _VGART_VALUEQMODEColumn as ModelColumn(Of String, String)

	''' <summary>
	''' VORAUSZHLMWSTSL has the same six-column shape as MWSTSL: the five base suffixes plus a
	''' Double VALUE1.
	''' </summary>
	Protected _VORAUSZHLMWSTSL_VALUEColumn as ModelColumn(Of String, String)
	Protected _VORAUSZHLMWSTSL_VALUE1Column as ModelColumn(Of Double, Double)
	Protected _VORAUSZHLMWSTSL_VALUEDBColumn as ModelColumn(Of String, String)
	Protected _VORAUSZHLMWSTSL_VALUEFICColumn as ModelColumn(Of String, String)
	Protected _VORAUSZHLMWSTSL_VALUEINFOCONDPARAMColumn as ModelColumn(Of String, String)
	Protected _VORAUSZHLMWSTSL_VALUEQMODEColumn as ModelColumn(Of String, String)

	''' <summary>
	''' ZIELLANDSL matches EMPFLANDSL column for column, with VALUE1 and VALUE2 both String.
	''' </summary>
	Protected _ZIELLANDSL_VALUEColumn as ModelColumn(Of String, String)
	Protected _ZIELLANDSL_VALUE1Column as ModelColumn(Of String, String)
	Protected _ZIELLANDSL_VALUE2Column as ModelColumn(Of String, String)
	Protected _ZIELLANDSL_VALUEDBColumn as ModelColumn(Of String, String)
	Protected _ZIELLANDSL_VALUEFICColumn as ModelColumn(Of String, String)
	Protected _ZIELLANDSL_VALUEINFOCONDPARAMColumn as ModelColumn(Of String, String)
	Protected _ZIELLANDSL_VALUEQMODEColumn as ModelColumn(Of String, String)

	''' <summary>
	''' The last group has no numbered columns, only the five base suffixes.
	''' </summary>
	Protected _ZTABRFRMBR_VALUEColumn as ModelColumn(Of String, String)
	Protected _ZTABRFRMBR_VALUEDBColumn as ModelColumn(Of String, String)
	Protected _ZTABRFRMBR_VALUEFICColumn as ModelColumn(Of String, String)
	Protected _ZTABRFRMBR_VALUEINFOCONDPARAMColumn as ModelColumn(Of String, String)
	Protected _ZTABRFRMBR_VALUEQMODEColumn as ModelColumn(Of String, String)

#End Region

	''' <summary>
	''' Tracing New RGKOView(doc): it runs New RGKOView(New RGKOTable(doc)), which then calls
	''' MyBase.New("RGKO", table). Each call therefore builds its own table object around the
	''' document.
	''' </summary>
	Public Sub New (document as RGKODocument)
		Me.New(New RGKOView.RGKOTable(document))
	End Sub

	''' <summary>
	''' Every constructor passes the same literal name "RGKO" to ModelView. Changing it in one
	''' overload but not the others would give views of this class different names depending on how
	''' they were built.
	''' </summary>
	Public Sub New (mt As RGKOView.RGKOTable)
		MyBase.New("RGKO", mt)
	End Sub

	''' <summary>
	''' Builds a view tied to a parent row and a relation instead of a table. This overload takes
	''' the row-view type and the next one takes the table's nested row type; both forward the same
	''' three arguments unchanged to the base.
	''' </summary>
	Public Sub New (parentRow As RGKOView.RGKORowView, relation As ModelRelation)
		MyBase.New("RGKO", parentRow, relation)
	End Sub

	''' <summary>
	''' Accepts the row object nested in RGKOTable, so callers holding either row form can build a
	''' view without converting it. With Option Strict Off, an argument typed Object is matched to
	''' one of these overloads at run time.
	''' </summary>
	Public Sub New (parentRow As RGKOView.RGKOTable.RGKORow, relation As ModelRelation)
		MyBase.New("RGKO", parentRow, relation)
	End Sub

End Class
End Namespace
