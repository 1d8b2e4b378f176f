' Exposes, as read-only typed properties of the RGPOView model view, the column objects for a run
' of view columns whose names start with MAGE__ or RGKO__. Each getter returns its
' underscore-prefixed backing field as it stands, with no lazy creation, checks or side effects,
' so a read yields whatever the field holds at that moment, Nothing included if it was never
' assigned. The generic ModelColumn type fixes each column's value type at compile time, so
' callers get String, Decimal, Double, Integer or Date columns without casts. Option Strict On
' makes those types binding, because implicit narrowing conversions and late binding are rejected
' when this code and its callers compile.
Option Strict On
Option Explicit On
Imports System
Imports ObroFen.Data.Enum
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.RGPO

	Partial Public Class RGPOView
		Inherits ModelView

#Region "Spalteninfo als Properties"

		''' <summary>
		''' The getter only forwards its backing field, so renaming the property or the field means
		''' changing both names here. In every property of this file both ModelColumn type arguments
		''' are the same type, here String twice, and a caller that needs another value type must
		''' convert explicitly, since Option Strict On rejects implicit narrowing.
		''' </summary>
		Public ReadOnly Property MAGE__USERDATAENIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
			Get
				Return _MAGE__USERDATAENIDBER_VALUEQMODEColumn
			End Get
		End Property
		''' <summary>
		''' The MAGE__USERDATZUIDBER columns come in two groups, _ID and _VALUE, and each group has
		''' the same suffix set: the plain name, then DB, FIC, INFOCONDPARAM and QMODE. A caller
		''' that walks one group by suffix can rely on that set being present for both groups here.
		''' </summary>
		Public ReadOnly Property MAGE__USERDATZUIDBER_IDColumn As ModelColumn(Of String, String)
			Get
				Return _MAGE__USERDATZUIDBER_IDColumn
			End Get
		End Property
		Public ReadOnly Property MAGE__USERDATZUIDBER_IDDBColumn As ModelColumn(Of String, String)
			Get
				Return _MAGE__USERDATZUIDBER_IDDBColumn
			End Get
		End Property
		Public ReadOnly Property MAGE__USERDATZUIDBER_IDFICColumn As ModelColumn(Of String, String)
			Get
				Return _MAGE__USERDATZUIDBER_IDFICColumn
			End Get
		End Property
		Public ReadOnly Property MAGE__USERDATZUIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return _MAGE__USERDATZUIDBER_IDINFOCONDPARAMColumn
			End Get
		End Property
		''' <summary>
		''' QMODE closes the _ID group and the VALUE group starts right after, so the suffix order
		''' here matches the ordering used within the other RGKO__ families further down.
		''' </summary>
		Public ReadOnly Property MAGE__USERDATZUIDBER_IDQMODEColumn As ModelColumn(Of String, String)
			Get
				Return _MAGE__USERDATZUIDBER_IDQMODEColumn
			End Get
		End Property
		''' <summary>
		''' The VALUE group repeats the five suffixes of the ID group above it in the same order,
		''' and all of its columns are String typed, like every MAGE__ column in this file.
		''' </summary>
		Public ReadOnly Property MAGE__USERDATZUIDBER_VALUEColumn As ModelColumn(Of String, String)
			Get
				Return _MAGE__USERDATZUIDBER_VALUEColumn
			End Get
		End Property
		Public ReadOnly Property MAGE__USERDATZUIDBER_VALUEDBColumn As ModelColumn(Of String, String)
			Get
				Return _MAGE__USERDATZUIDBER_VALUEDBColumn
			End Get
		End Property
		Public ReadOnly Property MAGE__USERDATZUIDBER_VALUEFICColumn As ModelColumn(Of String, String)
			Get
				Return _MAGE__USERDATZUIDBER_VALUEFICColumn
			End Get
		End Property
		Public ReadOnly Property MAGE__USERDATZUIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return _MAGE__USERDATZUIDBER_VALUEINFOCONDPARAMColumn
			End Get
		End Property
		Public ReadOnly Property MAGE__USERDATZUIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
			Get
				Return _MAGE__USERDATZUIDBER_VALUEQMODEColumn
			End Get
		End Property
		''' <summary>
		''' The RGKO__RGKO_ columns start here and mix five value types: String, Decimal, Double,
		''' Integer and Date. Because the type argument fixes what a column carries, a caller must
		''' take each value as the type declared on its property; reading a Decimal column into an
		''' Integer, for example, needs CInt or similar under Option Strict.
		''' </summary>
		Public ReadOnly Property RGKO__RGKO_ADRSSZColumn As ModelColumn(Of String, String)
			Get
				Return _RGKO__RGKO_ADRSSZColumn
			End Get
		End Property
		''' <summary>
		''' Decimal is the exact base-10 type with 28 to 29 significant digits, so sums of Decimal
		''' column values such as 0.1D + 0.2D give exactly 0.3D, unlike the Double columns further
		''' down.
		''' </summary>
		Public ReadOnly Property RGKO__RGKO_ANTEILColumn As ModelColumn(Of Decimal, Decimal)
			Get
				Return _RGKO__RGKO_ANTEILColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__RGKO_BEZDATSEGColumn As ModelColumn(Of String, String)
			Get
				Return _RGKO__RGKO_BEZDATSEGColumn
			End Get
		End Property
		''' <summary>
		''' Date is the non-nullable System.DateTime structure, not Nullable(Of Date), so any empty
		''' or missing date has to be represented by ModelColumn itself rather than by this getter,
		''' which adds no handling of its own.
		''' </summary>
		Public ReadOnly Property RGKO__RGKO_BUPERColumn As ModelColumn(Of Date, Date)
			Get
				Return _RGKO__RGKO_BUPERColumn
			End Get
		End Property
		''' <summary>
		''' The Ä in this and later identifiers is a legal Unicode letter in Visual Basic names. The
		''' source must therefore be saved in an encoding that keeps it, and any code that builds
		''' these property names as strings, for reflection or binding, must use the same character.
		''' </summary>
		Public ReadOnly Property RGKO__RGKO_DATUMÄN1Column As ModelColumn(Of Date, Date)
			Get
				Return _RGKO__RGKO_DATUMÄN1Column
			End Get
		End Property
		Public ReadOnly Property RGKO__RGKO_DATUMÄN2Column As ModelColumn(Of Date, Date)
			Get
				Return _RGKO__RGKO_DATUMÄN2Column
			End Get
		End Property
		Public ReadOnly Property RGKO__RGKO_DATUMÄN3Column As ModelColumn(Of Date, Date)
			Get
				Return _RGKO__RGKO_DATUMÄN3Column
			End Get
		End Property
		Public ReadOnly Property RGKO__RGKO_DATUMZUColumn As ModelColumn(Of Date, Date)
			Get
				Return _RGKO__RGKO_DATUMZUColumn
			End Get
		End Property
		''' <summary>
		''' Amount-like columns in this block are Decimal while the factor and rate columns that
		''' follow are Double. Mixing them in arithmetic widens the Decimal to Double, so 100.10D *
		''' 2.0 gives the Double 200.2, and storing the result back into a Decimal column needs CDec
		''' under Option Strict.
		''' </summary>
		Public ReadOnly Property RGKO__RGKO_EXTRGBETRAGColumn As ModelColumn(Of Decimal, Decimal)
			Get
				Return _RGKO__RGKO_EXTRGBETRAGColumn
			End Get
		End Property
		''' <summary>
		''' Double is binary floating point, so a value such as 0.1 is held only approximately and
		''' equality tests on these columns can fail where the decimal text looks equal; compare
		''' with a tolerance or convert with CDec before comparing with Decimal amounts.
		''' </summary>
		Public ReadOnly Property RGKO__RGKO_EXTRGFAKTNACHEUROColumn As ModelColumn(Of Double, Double)
			Get
				Return _RGKO__RGKO_EXTRGFAKTNACHEUROColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__RGKO_EXTRGFAKTVONEUROColumn As ModelColumn(Of Double, Double)
			Get
				Return _RGKO__RGKO_EXTRGFAKTVONEUROColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__RGKO_EXTRGKURSNACHEUROColumn As ModelColumn(Of Double, Double)
			Get
				Return _RGKO__RGKO_EXTRGKURSNACHEUROColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__RGKO_EXTRGKURSVONEUROColumn As ModelColumn(Of Double, Double)
			Get
				Return _RGKO__RGKO_EXTRGKURSVONEUROColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__RGKO_EXTRGWÄHRSLColumn As ModelColumn(Of String, String)
			Get
				Return _RGKO__RGKO_EXTRGWÄHRSLColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__RGKO_FAKTNRColumn As ModelColumn(Of String, String)
			Get
				Return _RGKO__RGKO_FAKTNRColumn
			End Get
		End Property
		''' <summary>
		''' Integer columns hold 32-bit signed values. Under Option Strict a Boolean cannot be
		''' assigned to one implicitly, and an explicit CInt(True) yields -1 rather than 1, so code
		''' that writes truth values here must pick the number it stores deliberately.
		''' </summary>
		Public ReadOnly Property RGKO__RGKO_GUTGESCHRIEBENColumn As ModelColumn(Of Integer, Integer)
			Get
				Return _RGKO__RGKO_GUTGESCHRIEBENColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__RGKO_ISTKNDCDRGColumn As ModelColumn(Of Integer, Integer)
			Get
				Return _RGKO__RGKO_ISTKNDCDRGColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__RGKO_ISTTAXColumn As ModelColumn(Of Integer, Integer)
			Get
				Return _RGKO__RGKO_ISTTAXColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__RGKO_ISTUEBWColumn As ModelColumn(Of Integer, Integer)
			Get
				Return _RGKO__RGKO_ISTUEBWColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__RGKO_ISTZTABRColumn As ModelColumn(Of Integer, Integer)
			Get
				Return _RGKO__RGKO_ISTZTABRColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__RGKO_KRZNAMEColumn As ModelColumn(Of String, String)
			Get
				Return _RGKO__RGKO_KRZNAMEColumn
			End Get
		End Property
		''' <summary>
		''' This column is Double rather than Integer, so comparing it with an Integer counter
		''' widens the counter to Double, and storing it into an Integer variable needs CInt, which
		''' rounds half to even, so 2.5 becomes 2.
		''' </summary>
		Public ReadOnly Property RGKO__RGKO_LZTPOSNRColumn As ModelColumn(Of Double, Double)
			Get
				Return _RGKO__RGKO_LZTPOSNRColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__RGKO_MANVERRECHNETColumn As ModelColumn(Of Integer, Integer)
			Get
				Return _RGKO__RGKO_MANVERRECHNETColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__RGKO_MAXPREISSTColumn As ModelColumn(Of String, String)
			Get
				Return _RGKO__RGKO_MAXPREISSTColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__RGKO_MITRABATTColumn As ModelColumn(Of Integer, Integer)
			Get
				Return _RGKO__RGKO_MITRABATTColumn
			End Get
		End Property
		''' <summary>
		''' Like the other Decimal columns, this one keeps exact base-10 values; rounding to a fixed
		''' number of places is not done by the getter and must happen wherever values are computed
		''' or stored.
		''' </summary>
		Public ReadOnly Property RGKO__RGKO_MWSTBETRAGColumn As ModelColumn(Of Decimal, Decimal)
			Get
				Return _RGKO__RGKO_MWSTBETRAGColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__RGKO_MWSTPZColumn As ModelColumn(Of Decimal, Decimal)
			Get
				Return _RGKO__RGKO_MWSTPZColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__RGKO_NETTOSTFREIColumn As ModelColumn(Of Decimal, Decimal)
			Get
				Return _RGKO__RGKO_NETTOSTFREIColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__RGKO_NETTOSTPFLColumn As ModelColumn(Of Decimal, Decimal)
			Get
				Return _RGKO__RGKO_NETTOSTPFLColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__RGKO_OPERSTELLENColumn As ModelColumn(Of Integer, Integer)
			Get
				Return _RGKO__RGKO_OPERSTELLENColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__RGKO_OPERSTELLTColumn As ModelColumn(Of Integer, Integer)
			Get
				Return _RGKO__RGKO_OPERSTELLTColumn
			End Get
		End Property
		''' <summary>
		''' Several columns in this stretch share an OP prefix after RGKO_ and mirror the types of
		''' unprefixed columns, for example OPMWSTBETRAG and MWSTBETRAG are both Decimal, so code
		''' that copies between such a pair needs no conversion.
		''' </summary>
		Public ReadOnly Property RGKO__RGKO_OPKYColumn As ModelColumn(Of String, String)
			Get
				Return _RGKO__RGKO_OPKYColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__RGKO_OPMWSTBETRAGColumn As ModelColumn(Of Decimal, Decimal)
			Get
				Return _RGKO__RGKO_OPMWSTBETRAGColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__RGKO_OPNETTOSTFREIColumn As ModelColumn(Of Decimal, Decimal)
			Get
				Return _RGKO__RGKO_OPNETTOSTFREIColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__RGKO_OPNETTOSTPFLColumn As ModelColumn(Of Decimal, Decimal)
			Get
				Return _RGKO__RGKO_OPNETTOSTPFLColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__RGKO_OPRGBETRAGColumn As ModelColumn(Of Decimal, Decimal)
			Get
				Return _RGKO__RGKO_OPRGBETRAGColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__RGKO_OPVORAUSZHLBTRColumn As ModelColumn(Of Decimal, Decimal)
			Get
				Return _RGKO__RGKO_OPVORAUSZHLBTRColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__RGKO_OPWÄHRSLColumn As ModelColumn(Of String, String)
			Get
				Return _RGKO__RGKO_OPWÄHRSLColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__RGKO_RABATTDEAKTIVIERENColumn As ModelColumn(Of Integer, Integer)
			Get
				Return _RGKO__RGKO_RABATTDEAKTIVIERENColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__RGKO_RGBETRAGColumn As ModelColumn(Of Decimal, Decimal)
			Get
				Return _RGKO__RGKO_RGBETRAGColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__RGKO_RGDATUMColumn As ModelColumn(Of Date, Date)
			Get
				Return _RGKO__RGKO_RGDATUMColumn
			End Get
		End Property
		''' <summary>
		''' The four Double columns RGFAKTORNACHEURO, RGFAKTORVONEURO, RGKURSNACHEURO and
		''' RGKURSVONEURO match the four EXTRG Double columns above in name pattern and type, so any
		''' handling written for one set applies to the other with the same conversions.
		''' </summary>
		Public ReadOnly Property RGKO__RGKO_RGFAKTORNACHEUROColumn As ModelColumn(Of Double, Double)
			Get
				Return _RGKO__RGKO_RGFAKTORNACHEUROColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__RGKO_RGFAKTORVONEUROColumn As ModelColumn(Of Double, Double)
			Get
				Return _RGKO__RGKO_RGFAKTORVONEUROColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__RGKO_RGKURSNACHEUROColumn As ModelColumn(Of Double, Double)
			Get
				Return _RGKO__RGKO_RGKURSNACHEUROColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__RGKO_RGKURSVONEUROColumn As ModelColumn(Of Double, Double)
			Get
				Return _RGKO__RGKO_RGKURSVONEUROColumn
			End Get
		End Property
		''' <summary>
		''' Another Double column where whole numbers might be expected; the same CInt rounding rule
		''' applies when it is read into an Integer, and a value such as 3.0000000001 would not
		''' compare equal to 3.
		''' </summary>
		Public ReadOnly Property RGKO__RGKO_RGPOSANZColumn As ModelColumn(Of Double, Double)
			Get
				Return _RGKO__RGKO_RGPOSANZColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__RGKO_RGWÄHRSLColumn As ModelColumn(Of String, String)
			Get
				Return _RGKO__RGKO_RGWÄHRSLColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__RGKO_RT_VERRBTRColumn As ModelColumn(Of Decimal, Decimal)
			Get
				Return _RGKO__RGKO_RT_VERRBTRColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__RGKO_STATUSDATColumn As ModelColumn(Of Date, Date)
			Get
				Return _RGKO__RGKO_STATUSDATColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__RGKO_STORNIERTColumn As ModelColumn(Of Integer, Integer)
			Get
				Return _RGKO__RGKO_STORNIERTColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__RGKO_STORNOColumn As ModelColumn(Of Integer, Integer)
			Get
				Return _RGKO__RGKO_STORNOColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__RGKO_SUBSTARTColumn As ModelColumn(Of String, String)
			Get
				Return _RGKO__RGKO_SUBSTARTColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__RGKO_SUBSTTEILColumn As ModelColumn(Of String, String)
			Get
				Return _RGKO__RGKO_SUBSTTEILColumn
			End Get
		End Property
		''' <summary>
		''' The USERÄN1 to USERÄN3 String columns pair by number with the DATUMÄN1 to DATUMÄN3 Date
		''' columns above, and USERZU pairs with DATUMZU in the same way; keep both sides in step
		''' when adding or renaming one of them.
		''' </summary>
		Public ReadOnly Property RGKO__RGKO_USERÄN1Column As ModelColumn(Of String, String)
			Get
				Return _RGKO__RGKO_USERÄN1Column
			End Get
		End Property
		Public ReadOnly Property RGKO__RGKO_USERÄN2Column As ModelColumn(Of String, String)
			Get
				Return _RGKO__RGKO_USERÄN2Column
			End Get
		End Property
		Public ReadOnly Property RGKO__RGKO_USERÄN3Column As ModelColumn(Of String, String)
			Get
				Return _RGKO__RGKO_USERÄN3Column
			End Get
		End Property
		Public ReadOnly Property RGKO__RGKO_USERZUColumn As ModelColumn(Of String, String)
			Get
				Return _RGKO__RGKO_USERZUColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__RGKO_VORAUSZHLBTRColumn As ModelColumn(Of Decimal, Decimal)
			Get
				Return _RGKO__RGKO_VORAUSZHLBTRColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__RGKO_VORAUSZHLDATColumn As ModelColumn(Of Date, Date)
			Get
				Return _RGKO__RGKO_VORAUSZHLDATColumn
			End Get
		End Property
		''' <summary>
		''' These Date columns, like all Date columns here, carry a time part as well as a date, so
		''' comparing two of them with = also compares hours, minutes and seconds; use the Date
		''' property of the value when only the day matters.
		''' </summary>
		Public ReadOnly Property RGKO__RGKO_ZHLFLLDATColumn As ModelColumn(Of Date, Date)
			Get
				Return _RGKO__RGKO_ZHLFLLDATColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__RGKO_ZTABRBISColumn As ModelColumn(Of Date, Date)
			Get
				Return _RGKO__RGKO_ZTABRBISColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__RGKO_ZTABRMANColumn As ModelColumn(Of Integer, Integer)
			Get
				Return _RGKO__RGKO_ZTABRMANColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__RGKO_ZTABRVONColumn As ModelColumn(Of Date, Date)
			Get
				Return _RGKO__RGKO_ZTABRVONColumn
			End Get
		End Property
		''' <summary>
		''' From here on the RGKO__ columns are grouped in families named by a stem and _VALUE. Each
		''' family lists the plain VALUE column, any numbered VALUEn columns, then DB, FIC,
		''' INFOCONDPARAM and QMODE, in that order where present.
		''' </summary>
		Public ReadOnly Property RGKO__ADRSAP_VALUEColumn As ModelColumn(Of String, String)
			Get
				Return _RGKO__ADRSAP_VALUEColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__ADRSAP_VALUEDBColumn As ModelColumn(Of String, String)
			Get
				Return _RGKO__ADRSAP_VALUEDBColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__ADRSAP_VALUEFICColumn As ModelColumn(Of String, String)
			Get
				Return _RGKO__ADRSAP_VALUEFICColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__ADRSAP_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return _RGKO__ADRSAP_VALUEINFOCONDPARAMColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__ADRSAP_VALUEQMODEColumn As ModelColumn(Of String, String)
			Get
				Return _RGKO__ADRSAP_VALUEQMODEColumn
			End Get
		End Property
		''' <summary>
		''' ADRSNR adds two numbered columns, VALUE1 and VALUE2, between VALUE and VALUEDB. All
		''' columns of this family are String typed, so numbered columns need no conversions of
		''' their own here.
		''' </summary>
		Public ReadOnly Property RGKO__ADRSNR_VALUEColumn As ModelColumn(Of String, String)
			Get
				Return _RGKO__ADRSNR_VALUEColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__ADRSNR_VALUE1Column As ModelColumn(Of String, String)
			Get
				Return _RGKO__ADRSNR_VALUE1Column
			End Get
		End Property
		Public ReadOnly Property RGKO__ADRSNR_VALUE2Column As ModelColumn(Of String, String)
			Get
				Return _RGKO__ADRSNR_VALUE2Column
			End Get
		End Property
		Public ReadOnly Property RGKO__ADRSNR_VALUEDBColumn As ModelColumn(Of String, String)
			Get
				Return _RGKO__ADRSNR_VALUEDBColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__ADRSNR_VALUEFICColumn As ModelColumn(Of String, String)
			Get
				Return _RGKO__ADRSNR_VALUEFICColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__ADRSNR_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return _RGKO__ADRSNR_VALUEINFOCONDPARAMColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__ADRSNR_VALUEQMODEColumn As ModelColumn(Of String, String)
			Get
				Return _RGKO__ADRSNR_VALUEQMODEColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__AUFBREGSL_VALUEColumn As ModelColumn(Of String, String)
			Get
				Return _RGKO__AUFBREGSL_VALUEColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__AUFBREGSL_VALUEDBColumn As ModelColumn(Of String, String)
			Get
				Return _RGKO__AUFBREGSL_VALUEDBColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__AUFBREGSL_VALUEFICColumn As ModelColumn(Of String, String)
			Get
				Return _RGKO__AUFBREGSL_VALUEFICColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__AUFBREGSL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return _RGKO__AUFBREGSL_VALUEINFOCONDPARAMColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__AUFBREGSL_VALUEQMODEColumn As ModelColumn(Of String, String)
			Get
				Return _RGKO__AUFBREGSL_VALUEQMODEColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__BERSL_VALUEColumn As ModelColumn(Of String, String)
			Get
				Return _RGKO__BERSL_VALUEColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__BERSL_VALUEDBColumn As ModelColumn(Of String, String)
			Get
				Return _RGKO__BERSL_VALUEDBColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__BERSL_VALUEFICColumn As ModelColumn(Of String, String)
			Get
				Return _RGKO__BERSL_VALUEFICColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__BERSL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return _RGKO__BERSL_VALUEINFOCONDPARAMColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__BERSL_VALUEQMODEColumn As ModelColumn(Of String, String)
			Get
				Return _RGKO__BERSL_VALUEQMODEColumn
			End Get
		End Property
		''' <summary>
		''' The BEZFAKTNR numbered columns are listed in text order, 1, 10, 11, 12, 13, 2 and on to
		''' 9, not in numeric order, so a new VALUE14 belongs after VALUE13 in this listing if the
		''' same order is kept.
		''' </summary>
		Public ReadOnly Property RGKO__BEZFAKTNR_VALUEColumn As ModelColumn(Of String, String)
			Get
				Return _RGKO__BEZFAKTNR_VALUEColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__BEZFAKTNR_VALUE1Column As ModelColumn(Of String, String)
			Get
				Return _RGKO__BEZFAKTNR_VALUE1Column
			End Get
		End Property
		Public ReadOnly Property RGKO__BEZFAKTNR_VALUE10Column As ModelColumn(Of String, String)
			Get
				Return _RGKO__BEZFAKTNR_VALUE10Column
			End Get
		End Property
		''' <summary>
		''' VALUE11 is Double while most of its numbered siblings are String, so code that loops
		''' over the BEZFAKTNR columns cannot treat them all as ModelColumn(Of String, String);
		''' VALUE9 below is Double as well.
		''' </summary>
		Public ReadOnly Property RGKO__BEZFAKTNR_VALUE11Column As ModelColumn(Of Double, Double)
			Get
				Return _RGKO__BEZFAKTNR_VALUE11Column
			End Get
		End Property
		Public ReadOnly Property RGKO__BEZFAKTNR_VALUE12Column As ModelColumn(Of String, String)
			Get
				Return _RGKO__BEZFAKTNR_VALUE12Column
			End Get
		End Property
		Public ReadOnly Property RGKO__BEZFAKTNR_VALUE13Column As ModelColumn(Of String, String)
			Get
				Return _RGKO__BEZFAKTNR_VALUE13Column
			End Get
		End Property
		Public ReadOnly Property RGKO__BEZFAKTNR_VALUE2Column As ModelColumn(Of String, String)
			Get
				Return _RGKO__BEZFAKTNR_VALUE2Column
			End Get
		End Property
		Public ReadOnly Property RGKO__BEZFAKTNR_VALUE3Column As ModelColumn(Of String, String)
			Get
				Return _RGKO__BEZFAKTNR_VALUE3Column
			End Get
		End Property
		Public ReadOnly Property RGKO__BEZFAKTNR_VALUE4Column As ModelColumn(Of String, String)
			Get
				Return _RGKO__BEZFAKTNR_VALUE4Column
			End Get
		End Property
		Public ReadOnly Property RGKO__BEZFAKTNR_VALUE5Column As ModelColumn(Of String, String)
			Get
				Return _RGKO__BEZFAKTNR_VALUE5Column
			End Get
		End Property
		Public ReadOnly Property RGKO__BEZFAKTNR_VALUE6Column As ModelColumn(Of String, String)
			Get
				Return _RGKO__BEZFAKTNR_VALUE6Column
			End Get
		End Property
		Public ReadOnly Property RGKO__BEZFAKTNR_VALUE7Column As ModelColumn(Of String, String)
			Get
				Return _RGKO__BEZFAKTNR_VALUE7Column
			End Get
		End Property
		Public ReadOnly Property RGKO__BEZFAKTNR_VALUE8Column As ModelColumn(Of String, String)
			Get
				Return _RGKO__BEZFAKTNR_VALUE8Column
			End Get
		End Property
		''' <summary>
		''' Second Double column in the BEZFAKTNR family, next to the String typed VALUE8; any
		''' generic handling of this family has to branch on the two types, String and Double.
		''' </summary>
		Public ReadOnly Property RGKO__BEZFAKTNR_VALUE9Column As ModelColumn(Of Double, Double)
			Get
				Return _RGKO__BEZFAKTNR_VALUE9Column
			End Get
		End Property
		Public ReadOnly Property RGKO__BEZFAKTNR_VALUEDBColumn As ModelColumn(Of String, String)
			Get
				Return _RGKO__BEZFAKTNR_VALUEDBColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__BEZFAKTNR_VALUEFICColumn As ModelColumn(Of String, String)
			Get
				Return _RGKO__BEZFAKTNR_VALUEFICColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__BEZFAKTNR_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return _RGKO__BEZFAKTNR_VALUEINFOCONDPARAMColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__BEZFAKTNR_VALUEQMODEColumn As ModelColumn(Of String, String)
			Get
				Return _RGKO__BEZFAKTNR_VALUEQMODEColumn
			End Get
		End Property
		''' <summary>
		''' BUTYP has four numbered columns, VALUE1 to VALUE4, all String typed, so it can be
		''' handled like ADRSNR with a larger count.
		''' </summary>
		Public ReadOnly Property RGKO__BUTYP_VALUEColumn As ModelColumn(Of String, String)
			Get
				Return _RGKO__BUTYP_VALUEColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__BUTYP_VALUE1Column As ModelColumn(Of String, String)
			Get
				Return _RGKO__BUTYP_VALUE1Column
			End Get
		End Property
		Public ReadOnly Property RGKO__BUTYP_VALUE2Column As ModelColumn(Of String, String)
			Get
				Return _RGKO__BUTYP_VALUE2Column
			End Get
		End Property
		Public ReadOnly Property RGKO__BUTYP_VALUE3Column As ModelColumn(Of String, String)
			Get
				Return _RGKO__BUTYP_VALUE3Column
			End Get
		End Property
		Public ReadOnly Property RGKO__BUTYP_VALUE4Column As ModelColumn(Of String, String)
			Get
				Return _RGKO__BUTYP_VALUE4Column
			End Get
		End Property
		Public ReadOnly Property RGKO__BUTYP_VALUEDBColumn As ModelColumn(Of String, String)
			Get
				Return _RGKO__BUTYP_VALUEDBColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__BUTYP_VALUEFICColumn As ModelColumn(Of String, String)
			Get
				Return _RGKO__BUTYP_VALUEFICColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__BUTYP_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return _RGKO__BUTYP_VALUEINFOCONDPARAMColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__BUTYP_VALUEQMODEColumn As ModelColumn(Of String, String)
			Get
				Return _RGKO__BUTYP_VALUEQMODEColumn
			End Get
		End Property
		''' <summary>
		''' CONTEXT follows the ADRSNR layout exactly, with VALUE1 and VALUE2 between the plain
		''' VALUE column and the DB, FIC, INFOCONDPARAM and QMODE suffixes, all typed as String.
		''' </summary>
		Public ReadOnly Property RGKO__CONTEXT_VALUEColumn As ModelColumn(Of String, String)
			Get
				Return _RGKO__CONTEXT_VALUEColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__CONTEXT_VALUE1Column As ModelColumn(Of String, String)
			Get
				Return _RGKO__CONTEXT_VALUE1Column
			End Get
		End Property
		Public ReadOnly Property RGKO__CONTEXT_VALUE2Column As ModelColumn(Of String, String)
			Get
				Return _RGKO__CONTEXT_VALUE2Column
			End Get
		End Property
		Public ReadOnly Property RGKO__CONTEXT_VALUEDBColumn As ModelColumn(Of String, String)
			Get
				Return _RGKO__CONTEXT_VALUEDBColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__CONTEXT_VALUEFICColumn As ModelColumn(Of String, String)
			Get
				Return _RGKO__CONTEXT_VALUEFICColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__CONTEXT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return _RGKO__CONTEXT_VALUEINFOCONDPARAMColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__CONTEXT_VALUEQMODEColumn As ModelColumn(Of String, String)
			Get
				Return _RGKO__CONTEXT_VALUEQMODEColumn
			End Get
		End Property
		''' <summary>
		''' EMPFLANDSL has the same seven-column layout as CONTEXT and ADRSNR, so helpers written
		''' for one of these three families fit the others without type changes.
		''' </summary>
		Public ReadOnly Property RGKO__EMPFLANDSL_VALUEColumn As ModelColumn(Of String, String)
			Get
				Return _RGKO__EMPFLANDSL_VALUEColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__EMPFLANDSL_VALUE1Column As ModelColumn(Of String, String)
			Get
				Return _RGKO__EMPFLANDSL_VALUE1Column
			End Get
		End Property
		Public ReadOnly Property RGKO__EMPFLANDSL_VALUE2Column As ModelColumn(Of String, String)
			Get
				Return _RGKO__EMPFLANDSL_VALUE2Column
			End Get
		End Property
		Public ReadOnly Property RGKO__EMPFLANDSL_VALUEDBColumn As ModelColumn(Of String, String)
			Get
				Return _RGKO__EMPFLANDSL_VALUEDBColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__EMPFLANDSL_VALUEFICColumn As ModelColumn(Of String, String)
			Get
				Return _RGKO__EMPFLANDSL_VALUEFICColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__EMPFLANDSL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return _RGKO__EMPFLANDSL_VALUEINFOCONDPARAMColumn
			End Get
		End Property
		Public ReadOnly Property RGKO__EMPFLANDSL_VALUEQMODEColumn As ModelColumn(Of String, String)
			Get
				Return _RGKO__EMPFLANDSL_VALUEQMODEColumn
			End Get
		End Property
		''' <summary>
		''' In the MWSTSL family the plain VALUE and VALUEDB columns are String while VALUE1 is
		''' Double, so the numbered column cannot be read through the same generic type as its
		''' siblings.
		''' </summary>
		Public ReadOnly Property RGKO__MWSTSL_VALUEColumn As ModelColumn(Of String, String)
			Get
				Return _RGKO__MWSTSL_VALUEColumn
			End Get
		End Property
		''' <summary>
		''' Reading VALUE1 into a String requires an explicit conversion such as ToString, whose
		''' output depends on the current culture, so 19.5 may appear as 19,5; pass a fixed culture
		''' when the text is compared or stored.
		''' </summary>
		Public ReadOnly Property RGKO__MWSTSL_VALUE1Column As ModelColumn(Of Double, Double)
			Get
				Return _RGKO__MWSTSL_VALUE1Column
			End Get
		End Property
		''' <summary>
		''' Like all properties here, this one has no setter, so assigning to it fails at compile
		''' time; the backing field can only be set inside RGPOView itself.
		''' </summary>
		Public ReadOnly Property RGKO__MWSTSL_VALUEDBColumn As ModelColumn(Of String, String)
			Get
				Return _RGKO__MWSTSL_VALUEDBColumn
			End Get
		End Property
#End Region

	End Class

End Namespace
