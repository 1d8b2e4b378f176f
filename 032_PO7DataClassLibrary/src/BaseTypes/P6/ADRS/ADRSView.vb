' Declares the typed view over the ADRS model table, a ModelView subclass that holds one protected
' ModelColumn field per column and offers four constructors. A view is built in one of three ways:
' from a document, which is first wrapped in a new ADRSTable; directly from an ADRSTable; or from
' a parent row plus a ModelRelation. Every path ends in a base-class constructor that receives the
' fixed name "ADRS", so each overload lands on the same named base setup. The column fields are
' declared but not assigned in this code, so by the language's default they hold Nothing until
' something assigns them, and code reading them must allow for that.
Imports PO7DataClassLibrary.BaseTypes.P6.ADRS
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.ADRS

	Partial Public Class ADRSView

		Inherits ObroFen.Data.Specialized.ModelView

#Region "Class-Level Declarations"

#End Region

#Region "Model Table Columns"
		Protected _ADRS_ADRMEMOColumn As ModelColumn(Of String, String)
		''' <summary>
		''' Double columns such as this one store binary floating-point values, while others such as
		''' DEBWBERECH use Decimal, which is exact in base 10. Moving a column between the two
		''' changes rounding and equality behaviour, not only the declared type.
		''' </summary>
		Protected _ADRS_ALLGZHLZIELColumn As ModelColumn(Of Double, Double)
		Protected _ADRS_ALTERKEYColumn As ModelColumn(Of String, String)
		Protected _ADRS_ANSICHTP01KURZColumn As ModelColumn(Of Integer, Integer)
		Protected _ADRS_ANZMAHNColumn As ModelColumn(Of Double, Double)
		Protected _ADRS_AUFBREGSLColumn As ModelColumn(Of String, String)
		Protected _ADRS_AUFBREGSLTAXColumn As ModelColumn(Of String, String)
		Protected _ADRS_BEREICHColumn As ModelColumn(Of String, String)
		Protected _ADRS_CHARSETColumn As ModelColumn(Of String, String)
		''' <summary>
		''' These change-date columns, DATUMZU and the other Date fields, are typed as the
		''' non-nullable Date structure. In Visual Basic, assigning Nothing to a Date gives
		''' Date.MinValue, not an empty value.
		''' </summary>
		Protected _ADRS_DATUMÄN1Column As ModelColumn(Of Date, Date)
		Protected _ADRS_DATUMÄN2Column As ModelColumn(Of Date, Date)
		Protected _ADRS_DATUMÄN3Column As ModelColumn(Of Date, Date)
		Protected _ADRS_DATUMZUColumn As ModelColumn(Of Date, Date)
		Protected _ADRS_DEBITNRColumn As ModelColumn(Of String, String)
		Protected _ADRS_DEBITNRBEIColumn As ModelColumn(Of String, String)
		Protected _ADRS_DEBITORKZColumn As ModelColumn(Of Integer, Integer)
		Protected _ADRS_DEBKTOBLJAHRESWColumn As ModelColumn(Of Integer, Integer)
		Protected _ADRS_DEBWAEHRSLColumn As ModelColumn(Of String, String)
		Protected _ADRS_DEBWBERECHColumn As ModelColumn(Of Decimal, Decimal)
		Protected _ADRS_DEBWBERECHEINHColumn As ModelColumn(Of String, String)
		Protected _ADRS_DTAEXTRABEGUENNAMEColumn As ModelColumn(Of String, String)
		Protected _ADRS_DTAEXTRABEGUENPLZORTColumn As ModelColumn(Of String, String)
		Protected _ADRS_DTAEXTRABEGUENSTRASSEColumn As ModelColumn(Of String, String)
		Protected _ADRS_EUSTEUERIDColumn As ModelColumn(Of String, String)
		''' <summary>
		''' IMAGE is the only column typed as a byte array. Arrays are reference types, so a value
		''' read through this column can be Nothing, and callers that take its length should check
		''' for that first.
		''' </summary>
		Protected _ADRS_IMAGEColumn As ModelColumn(Of Byte(), Byte())
		Protected _ADRS_KNDCDRGALLGFBRIEFColumn As ModelColumn(Of String, String)
		Protected _ADRS_KNDCDRGTAXFBRIEFColumn As ModelColumn(Of String, String)
		Protected _ADRS_KREACColumn As ModelColumn(Of String, String)
		Protected _ADRS_KREDITNRColumn As ModelColumn(Of String, String)
		Protected _ADRS_KREDITNRBEIColumn As ModelColumn(Of String, String)
		Protected _ADRS_KREDITORKZColumn As ModelColumn(Of Integer, Integer)
		Protected _ADRS_KREKTOBLJAHRESWColumn As ModelColumn(Of Integer, Integer)
		Protected _ADRS_KRESKONTOPZColumn As ModelColumn(Of Decimal, Decimal)
		Protected _ADRS_KRESKTONRColumn As ModelColumn(Of String, String)
		Protected _ADRS_KREVOLGRANZColumn As ModelColumn(Of Double, Double)
		Protected _ADRS_KREVOLGRBETRColumn As ModelColumn(Of Decimal, Decimal)
		Protected _ADRS_KREVSTSLColumn As ModelColumn(Of String, String)
		Protected _ADRS_KREWAEHRSLColumn As ModelColumn(Of String, String)
		Protected _ADRS_KREWBERECHColumn As ModelColumn(Of Decimal, Decimal)
		Protected _ADRS_KREWBERECHEINHColumn As ModelColumn(Of String, String)
		Protected _ADRS_KREWBERECHENTFColumn As ModelColumn(Of Integer, Integer)
		Protected _ADRS_KREZHLZIELColumn As ModelColumn(Of Double, Double)
		Protected _ADRS_KRZNAMEColumn As ModelColumn(Of String, String)
		Protected _ADRS_LENLFDNRColumn As ModelColumn(Of Integer, Integer)
		Protected _ADRS_LIEFADRColumn As ModelColumn(Of String, String)
		Protected _ADRS_LZHLGBETRColumn As ModelColumn(Of Decimal, Decimal)
		Protected _ADRS_LZHLGDATUMColumn As ModelColumn(Of Date, Date)
		Protected _ADRS_LZTMAHNDATColumn As ModelColumn(Of Date, Date)
		Protected _ADRS_MAHNENTFColumn As ModelColumn(Of Integer, Integer)
		Protected _ADRS_MAHNFBRIEFColumn As ModelColumn(Of String, String)
		Protected _ADRS_MAHNMITRGColumn As ModelColumn(Of Integer, Integer)
		Protected _ADRS_MASKBEZColumn As ModelColumn(Of String, String)
		Protected _ADRS_MWSTColumn As ModelColumn(Of Integer, Integer)
		Protected _ADRS_NATPERSONColumn As ModelColumn(Of Integer, Integer)
		Protected _ADRS_ORTColumn As ModelColumn(Of String, String)
		Protected _ADRS_ORTPOSTFACHColumn As ModelColumn(Of String, String)
		Protected _ADRS_PERBEZColumn As ModelColumn(Of String, String)
		Protected _ADRS_PKEYColumn As ModelColumn(Of String, String)
		Protected _ADRS_PLZColumn As ModelColumn(Of String, String)
		Protected _ADRS_PLZPOSTFACHColumn As ModelColumn(Of String, String)
		Protected _ADRS_POSTADRColumn As ModelColumn(Of String, String)
		Protected _ADRS_POSTFACHColumn As ModelColumn(Of String, String)
		Protected _ADRS_RGTXINBWSLColumn As ModelColumn(Of Integer, Integer)
		Protected _ADRS_SRECFBRIEFColumn As ModelColumn(Of String, String)
		Protected _ADRS_STANDDATUMColumn As ModelColumn(Of Date, Date)
		Protected _ADRS_STRASSEColumn As ModelColumn(Of String, String)
		Protected _ADRS_TAXZHLZIELColumn As ModelColumn(Of Double, Double)
		Protected _ADRS_TAXZHLZIELFLL0Column As ModelColumn(Of Integer, Integer)
		Protected _ADRS_TAXZHLZIELMAXColumn As ModelColumn(Of Integer, Integer)
		Protected _ADRS_TAXZHLZIELRGDTColumn As ModelColumn(Of Integer, Integer)
		Protected _ADRS_UNIFLDColumn As ModelColumn(Of String, String)
		Protected _ADRS_USERÄN1Column As ModelColumn(Of String, String)
		Protected _ADRS_USERÄN2Column As ModelColumn(Of String, String)
		Protected _ADRS_USERÄN3Column As ModelColumn(Of String, String)
		Protected _ADRS_USERZUColumn As ModelColumn(Of String, String)
		Protected _ADRS_UZPRÄFIXColumn As ModelColumn(Of String, String)
		Protected _ADRS_VSTColumn As ModelColumn(Of Integer, Integer)
		Protected _ADRS_WARNSTGRColumn As ModelColumn(Of Double, Double)
		Protected _ADRS_WBERAUFSCHLNURAUSLColumn As ModelColumn(Of Integer, Integer)
		Protected _ADRS_WBERAUFSCHLNURFWColumn As ModelColumn(Of Integer, Integer)
		Protected _ADRS_ZUSERINNBEZColumn As ModelColumn(Of String, String)
		Protected _ADRS_ZUSERINNZEITColumn As ModelColumn(Of Integer, Integer)
		Protected _ADRS_ZUWBLANDColumn As ModelColumn(Of String, String)
		Protected _ADRS_ZUWNAMEColumn As ModelColumn(Of String, String)
		Protected _ADRS_ZUWTITELColumn As ModelColumn(Of String, String)
		Protected _ADRS_ZUWVORNAMEColumn As ModelColumn(Of String, String)
		''' <summary>
		''' From here the fields come in named groups, each sharing a prefix such as ANSVOR, BULA or
		''' SATZTYP. Every group has the same five suffixes: VALUE, VALUEDB, VALUEFIC,
		''' VALUEINFOCONDPARAM and VALUEQMODE, all typed as String. A new group added in the same
		''' form would need all five fields to match its neighbours.
		''' </summary>
		Protected _ANSVOR_VALUEColumn As ModelColumn(Of String, String)
		Protected _ANSVOR_VALUEDBColumn As ModelColumn(Of String, String)
		Protected _ANSVOR_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _ANSVOR_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _ANSVOR_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _BABREDE_VALUEColumn As ModelColumn(Of String, String)
		Protected _BABREDE_VALUEDBColumn As ModelColumn(Of String, String)
		Protected _BABREDE_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _BABREDE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _BABREDE_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _BANREDE_VALUEColumn As ModelColumn(Of String, String)
		Protected _BANREDE_VALUEDBColumn As ModelColumn(Of String, String)
		Protected _BANREDE_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _BANREDE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _BANREDE_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _BULA_VALUEColumn As ModelColumn(Of String, String)
		Protected _BULA_VALUEDBColumn As ModelColumn(Of String, String)
		Protected _BULA_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _BULA_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _BULA_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _DEBITORGR_VALUEColumn As ModelColumn(Of String, String)
		Protected _DEBITORGR_VALUEDBColumn As ModelColumn(Of String, String)
		Protected _DEBITORGR_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _DEBITORGR_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _DEBITORGR_VALUEQMODEColumn As ModelColumn(Of String, String)
		''' <summary>
		''' GESCHLECHT, NUMERUS and STATUS widen the five-field pattern with VALUE1 through VALUE5.
		''' LANDSL adds only VALUE1 and VALUE2.
		''' </summary>
		Protected _GESCHLECHT_VALUEColumn As ModelColumn(Of String, String)
		Protected _GESCHLECHT_VALUE1Column As ModelColumn(Of String, String)
		Protected _GESCHLECHT_VALUE2Column As ModelColumn(Of String, String)
		Protected _GESCHLECHT_VALUE3Column As ModelColumn(Of String, String)
		''' <summary>
		''' In each group that has VALUE4 (GESCHLECHT, NUMERUS and STATUS), that field is typed
		''' Double while its sibling fields are String. Code that handles these groups generically
		''' cannot treat every VALUEn field as text.
		''' </summary>
		Protected _GESCHLECHT_VALUE4Column As ModelColumn(Of Double, Double)
		Protected _GESCHLECHT_VALUE5Column As ModelColumn(Of String, String)
		Protected _GESCHLECHT_VALUEDBColumn As ModelColumn(Of String, String)
		Protected _GESCHLECHT_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _GESCHLECHT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _GESCHLECHT_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _KREWBERGRUNDNB_VALUEColumn As ModelColumn(Of String, String)
		Protected _KREWBERGRUNDNB_VALUEDBColumn As ModelColumn(Of String, String)
		Protected _KREWBERGRUNDNB_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _KREWBERGRUNDNB_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _KREWBERGRUNDNB_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _LANDSL_VALUEColumn As ModelColumn(Of String, String)
		Protected _LANDSL_VALUE1Column As ModelColumn(Of String, String)
		Protected _LANDSL_VALUE2Column As ModelColumn(Of String, String)
		Protected _LANDSL_VALUEDBColumn As ModelColumn(Of String, String)
		Protected _LANDSL_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _LANDSL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _LANDSL_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _NUMERUS_VALUEColumn As ModelColumn(Of String, String)
		Protected _NUMERUS_VALUE1Column As ModelColumn(Of String, String)
		Protected _NUMERUS_VALUE2Column As ModelColumn(Of String, String)
		Protected _NUMERUS_VALUE3Column As ModelColumn(Of String, String)
		Protected _NUMERUS_VALUE4Column As ModelColumn(Of Double, Double)
		Protected _NUMERUS_VALUE5Column As ModelColumn(Of String, String)
		Protected _NUMERUS_VALUEDBColumn As ModelColumn(Of String, String)
		Protected _NUMERUS_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _NUMERUS_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _NUMERUS_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _PERSART_VALUEColumn As ModelColumn(Of String, String)
		Protected _PERSART_VALUEDBColumn As ModelColumn(Of String, String)
		Protected _PERSART_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _PERSART_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _PERSART_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _SATZTYP_VALUEColumn As ModelColumn(Of String, String)
		Protected _SATZTYP_VALUEDBColumn As ModelColumn(Of String, String)
		Protected _SATZTYP_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _SATZTYP_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _SATZTYP_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _SPRSL_VALUEColumn As ModelColumn(Of String, String)
		Protected _SPRSL_VALUEDBColumn As ModelColumn(Of String, String)
		Protected _SPRSL_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _SPRSL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _SPRSL_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _STATUS_VALUEColumn As ModelColumn(Of String, String)
		Protected _STATUS_VALUE1Column As ModelColumn(Of String, String)
		Protected _STATUS_VALUE2Column As ModelColumn(Of String, String)
		Protected _STATUS_VALUE3Column As ModelColumn(Of String, String)
		Protected _STATUS_VALUE4Column As ModelColumn(Of Double, Double)
		Protected _STATUS_VALUE5Column As ModelColumn(Of String, String)
		Protected _STATUS_VALUEDBColumn As ModelColumn(Of String, String)
		Protected _STATUS_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _STATUS_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _STATUS_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _VARIANTE_VALUEColumn As ModelColumn(Of String, String)
		Protected _VARIANTE_VALUEDBColumn As ModelColumn(Of String, String)
		Protected _VARIANTE_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _VARIANTE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _VARIANTE_VALUEQMODEColumn As ModelColumn(Of String, String)
#End Region

#Region "Constructors"
		''' <summary>
		''' Convenience entry point for building a view over a whole document. For example, New
		''' ADRSView(doc) runs New ADRSTable(doc), passes that table to the ADRSTable overload, and
		''' that overload calls MyBase.New("ADRS", table). Each call creates its own table object,
		''' so two views built from the same document do not share one ADRSTable instance.
		''' </summary>
		Public Sub New(ByVal document As ADRSDocument)
			' Me.New must be the first statement of a constructor in Visual Basic. That is why the
			' table is built inline as the argument rather than in a separate statement before the
			' call.
			Me.New(New ADRSTable(document))
		End Sub

		' Creates a child-view from a child-collection.
		Public Sub New(ByVal mt As ADRSTable)
			' The literal "ADRS" is passed to the base class unchanged by every constructor in
			' this class. Editing it here alone would make table-based views and relation-based
			' views pass different names to the base class.
			MyBase.New("ADRS", mt)
		End Sub

		' Creates a child-view from a relation.
		Public Sub New(ByVal parentRow As ADRSRowView, ByVal relation As ModelRelation)
			' This overload takes the parent as an ADRSRowView, a row obtained through a view. The
			' parent row and relation go straight to the base constructor alongside the fixed
			' "ADRS" name, with no checks made here.
			MyBase.New("ADRS", parentRow, relation)
		End Sub

		' Creates a child-view from a relation.
		Public Sub New(ByVal parentRow As ADRSTable.ADRSRow, ByVal relation As ModelRelation)
			' This overload has the same body as the ADRSRowView overload but takes a raw
			' ADRSTable.ADRSRow. Visual Basic picks between the two by the static type of the
			' first argument, so callers holding either kind of row reach the same base
			' constructor without converting.
			MyBase.New("ADRS", parentRow, relation)
		End Sub

#End Region

	End Class

End Namespace
