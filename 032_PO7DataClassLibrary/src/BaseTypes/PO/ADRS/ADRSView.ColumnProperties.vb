Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.PO.ADRS

    Partial Public Class ADRSView
        Inherits ObroFen.Data.Specialized.ModelView


#Region "Column Properties"

		''' <summary>
		''' Every column is exposed through a ReadOnly property with no setter. Callers can read a
		''' column object but cannot assign a different one through this view. Both type arguments
		''' of ModelColumn are the same for every column in this class.
		''' </summary>
		Public ReadOnly Property ADRS_ADRMEMOColumn() As ModelColumn(Of String, String)
			Get
				' The getter only returns the backing field: it creates nothing and checks
				' nothing. Each read costs one field load and gives the caller whatever that field
				' holds at that moment, or the field's default if it was never assigned.
				Return _ADRS_ADRMEMOColumn
			End Get
		End Property
	
		''' <summary>
		''' This column is held as String, like ADRMEMO, so its content travels as plain text.
		''' Nothing in this view parses or checks what that text contains.
		''' </summary>
		Public ReadOnly Property ADRS_ADRSXAMLColumn() As ModelColumn(Of String, String)
			Get
				Return _ADRS_ADRSXAMLColumn
			End Get
		End Property
	
		''' <summary>
		''' This column is held as Double, like KREZHLZIEL and TAXZHLZIEL. A value such as 0.1 is
		''' stored only approximately, so comparing these columns with = can miss values that look
		''' equal.
		''' </summary>
		Public ReadOnly Property ADRS_ALLGZHLZIELColumn() As ModelColumn(Of Double, Double)
			Get
				Return _ADRS_ALLGZHLZIELColumn
			End Get
		End Property
	
		''' <summary>
		''' ALTERPKEY and PKEY are both String. Comparing them with = follows Visual Basic string
		''' comparison, which under the default Option Compare Binary is ordinal and case-sensitive,
		''' so "ab" and "AB" count as different.
		''' </summary>
		Public ReadOnly Property ADRS_ALTERPKEYColumn() As ModelColumn(Of String, String)
			Get
				Return _ADRS_ALTERPKEYColumn
			End Get
		End Property
	
		''' <summary>
		''' AUFBREGSL and AUFBREGSLTAX share a name stem but have separate properties and separate
		''' backing fields. A change to the type of one is not carried over to the other.
		''' </summary>
		Public ReadOnly Property ADRS_AUFBREGSLColumn() As ModelColumn(Of String, String)
			Get
				Return _ADRS_AUFBREGSLColumn
			End Get
		End Property
	
		Public ReadOnly Property ADRS_AUFBREGSLTAXColumn() As ModelColumn(Of String, String)
			Get
				Return _ADRS_AUFBREGSLTAXColumn
			End Get
		End Property
	
		Public ReadOnly Property ADRS_BEZEICHNUNGColumn() As ModelColumn(Of String, String)
			Get
				Return _ADRS_BEZEICHNUNGColumn
			End Get
		End Property
	
		''' <summary>
		''' Ten ADRS columns are Integer, a 32-bit signed type that runs from -2,147,483,648 to
		''' 2,147,483,647. Under Visual Basic's default overflow checking, arithmetic that leaves
		''' this range, such as 50000 * 50000, throws OverflowException instead of wrapping.
		''' </summary>
		Public ReadOnly Property ADRS_CLERKColumn() As ModelColumn(Of Integer, Integer)
			Get
				Return _ADRS_CLERKColumn
			End Get
		End Property
	
		''' <summary>
		''' In Visual Basic, 7 / 2 on two Integer values gives the Double 3.5, while 7 \ 2 gives the
		''' Integer 3. The operator chosen decides whether the result still fits an Integer column
		''' like this one without a conversion.
		''' </summary>
		Public ReadOnly Property ADRS_CLERKDUEDATEColumn() As ModelColumn(Of Integer, Integer)
			Get
				Return _ADRS_CLERKDUEDATEColumn
			End Get
		End Property
	
		''' <summary>
		''' DEBITNR, DEBITNRBEI and EUSTEUERID have counterparts in KREDITNR, KREDITNRBEI and
		''' KREEUSTEUERID. KRESKONTOPZ and KREZHLZIEL exist only on the KREDITNR side.
		''' </summary>
		Public ReadOnly Property ADRS_DEBITNRColumn() As ModelColumn(Of String, String)
			Get
				Return _ADRS_DEBITNRColumn
			End Get
		End Property
	
		''' <summary>
		''' Because this column is String, a number-like value is compared and sorted as text. "100"
		''' orders before "20" because comparison goes character by character and '1' comes before
		''' '2'.
		''' </summary>
		Public ReadOnly Property ADRS_DEBITNRBEIColumn() As ModelColumn(Of String, String)
			Get
				Return _ADRS_DEBITNRBEIColumn
			End Get
		End Property
	
		Public ReadOnly Property ADRS_EUSTEUERIDColumn() As ModelColumn(Of String, String)
			Get
				Return _ADRS_EUSTEUERIDColumn
			End Get
		End Property
	
		''' <summary>
		''' For String columns such as IDCODE, String.IsNullOrEmpty covers both Nothing and a
		''' zero-length value. Reading .Length on a Nothing value throws NullReferenceException.
		''' </summary>
		Public ReadOnly Property ADRS_IDCODEColumn() As ModelColumn(Of String, String)
			Get
				Return _ADRS_IDCODEColumn
			End Get
		End Property
	
		Public ReadOnly Property ADRS_KREDITNRColumn() As ModelColumn(Of String, String)
			Get
				Return _ADRS_KREDITNRColumn
			End Get
		End Property
	
		Public ReadOnly Property ADRS_KREDITNRBEIColumn() As ModelColumn(Of String, String)
			Get
				Return _ADRS_KREDITNRBEIColumn
			End Get
		End Property
	
		''' <summary>
		''' DEBITNR and DEBITNRBEI map to their KRE side by swapping DEBIT for KREDIT. EUSTEUERID
		''' maps differently, because its counterpart only adds KRE in front. Pairing code built on
		''' one rule misses this column.
		''' </summary>
		Public ReadOnly Property ADRS_KREEUSTEUERIDColumn() As ModelColumn(Of String, String)
			Get
				Return _ADRS_KREEUSTEUERIDColumn
			End Get
		End Property
	
		''' <summary>
		''' This is the only Decimal column here, so base-10 fractions are exact. 2.5 plus 0.1 gives
		''' exactly 2.6, whereas the same sum in Double is only close to 2.6.
		''' </summary>
		Public ReadOnly Property ADRS_KRESKONTOPZColumn() As ModelColumn(Of Decimal, Decimal)
			Get
				' Mixing this Decimal with a Double column such as KREZHLZIEL in Visual Basic
				' arithmetic yields a Double. For example, 2.5D + 0.1R comes back as a Double near
				' 2.6, and Decimal's exactness is lost for that result.
				Return _ADRS_KRESKONTOPZColumn
			End Get
		End Property
	
		''' <summary>
		''' Dividing a Double by zero does not throw. 30.0 / 0 gives positive Infinity and 0.0 / 0
		''' gives NaN, and NaN is unequal even to itself, so a test such as x = x is False for it.
		''' </summary>
		Public ReadOnly Property ADRS_KREZHLZIELColumn() As ModelColumn(Of Double, Double)
			Get
				Return _ADRS_KREZHLZIELColumn
			End Get
		End Property
	
		Public ReadOnly Property ADRS_LENLFDNRColumn() As ModelColumn(Of Integer, Integer)
			Get
				Return _ADRS_LENLFDNRColumn
			End Get
		End Property
	
		''' <summary>
		''' The LIEF group has ADR, ORT, PLZ and STRASSE, while the POST group has ADR, FACH, ORT
		''' and PLZ. Only ADR, ORT and PLZ appear in both, so copying one group onto the other
		''' cannot map every column one to one.
		''' </summary>
		Public ReadOnly Property ADRS_LIEFADRColumn() As ModelColumn(Of String, String)
			Get
				Return _ADRS_LIEFADRColumn
			End Get
		End Property
	
		Public ReadOnly Property ADRS_LIEFORTColumn() As ModelColumn(Of String, String)
			Get
				Return _ADRS_LIEFORTColumn
			End Get
		End Property
	
		''' <summary>
		''' The PLZ columns are String, so a value such as "01067" keeps its leading zero. As an
		''' Integer it would be stored as 1067.
		''' </summary>
		Public ReadOnly Property ADRS_LIEFPLZColumn() As ModelColumn(Of String, String)
			Get
				Return _ADRS_LIEFPLZColumn
			End Get
		End Property
	
		Public ReadOnly Property ADRS_LIEFSTRASSEColumn() As ModelColumn(Of String, String)
			Get
				Return _ADRS_LIEFSTRASSEColumn
			End Get
		End Property
	
		Public ReadOnly Property ADRS_MWSTColumn() As ModelColumn(Of Integer, Integer)
			Get
				Return _ADRS_MWSTColumn
			End Get
		End Property
	
		''' <summary>
		''' When an Integer column such as ORGUNIT is mixed with the Decimal KRESKONTOPZ, the result
		''' widens to Decimal. So 3 + 2.5D gives the exact Decimal 5.5, not a Double.
		''' </summary>
		Public ReadOnly Property ADRS_ORGUNITColumn() As ModelColumn(Of Integer, Integer)
			Get
				Return _ADRS_ORGUNITColumn
			End Get
		End Property
	
		''' <summary>
		''' ADRS_PATTERN is Integer, but the AFBR and LANDSL pattern columns are String. Comparing
		''' them needs an explicit conversion, because under Option Strict On an expression such as
		''' 5 = "5" does not compile.
		''' </summary>
		Public ReadOnly Property ADRS_PATTERNColumn() As ModelColumn(Of Integer, Integer)
			Get
				Return _ADRS_PATTERNColumn
			End Get
		End Property
	
		Public ReadOnly Property ADRS_PERBEZColumn() As ModelColumn(Of String, String)
			Get
				Return _ADRS_PERBEZColumn
			End Get
		End Property
	
		''' <summary>
		''' This column sits among the ADRS columns, away from the five PERSART_ prefixed columns
		''' further down. A name search for names starting with PERSART_ misses it, while a search
		''' for names containing PERSART finds it along with those five.
		''' </summary>
		Public ReadOnly Property ADRS_PERSARTUNTERBEZColumn() As ModelColumn(Of String, String)
			Get
				Return _ADRS_PERSARTUNTERBEZColumn
			End Get
		End Property
	
		''' <summary>
		''' String equality here is exact, and trailing spaces count. "A1" and "A1 " are different
		''' values unless something trims them before comparison.
		''' </summary>
		Public ReadOnly Property ADRS_PKEYColumn() As ModelColumn(Of String, String)
			Get
				Return _ADRS_PKEYColumn
			End Get
		End Property
	
		Public ReadOnly Property ADRS_POSTADRColumn() As ModelColumn(Of String, String)
			Get
				Return _ADRS_POSTADRColumn
			End Get
		End Property
	
		Public ReadOnly Property ADRS_POSTFACHColumn() As ModelColumn(Of String, String)
			Get
				Return _ADRS_POSTFACHColumn
			End Get
		End Property
	
		Public ReadOnly Property ADRS_POSTORTColumn() As ModelColumn(Of String, String)
			Get
				Return _ADRS_POSTORTColumn
			End Get
		End Property
	
		''' <summary>
		''' Sorting PLZ values as String compares them character by character. So "9999" sorts after
		''' "10115" even though 9999 is the smaller number, and numeric order needs a conversion
		''' first.
		''' </summary>
		Public ReadOnly Property ADRS_POSTPLZColumn() As ModelColumn(Of String, String)
			Get
				Return _ADRS_POSTPLZColumn
			End Get
		End Property
	
		''' <summary>
		''' This column is held as Integer rather than Boolean. Converting it with CBool gives True
		''' for any nonzero value, so 2 and -1 both read as True and only 0 reads as False.
		''' </summary>
		Public ReadOnly Property ADRS_STANDALONEColumn() As ModelColumn(Of Integer, Integer)
			Get
				Return _ADRS_STANDALONEColumn
			End Get
		End Property
	
		Public ReadOnly Property ADRS_TAXZHLZIELColumn() As ModelColumn(Of Double, Double)
			Get
				Return _ADRS_TAXZHLZIELColumn
			End Get
		End Property
	
		''' <summary>
		''' This column is Integer while TAXZHLZIEL is Double. Mixing the two in Visual Basic
		''' arithmetic widens the result to Double, for example 30 + 14.5 gives 44.5.
		''' </summary>
		Public ReadOnly Property ADRS_TAXZHLZIELMAXColumn() As ModelColumn(Of Integer, Integer)
			Get
				Return _ADRS_TAXZHLZIELMAXColumn
			End Get
		End Property
	
		''' <summary>
		''' Converting a Double such as TAXZHLZIEL into this Integer column with CInt rounds half to
		''' even. CInt(29.5) is 30, but CInt(30.5) is also 30, so the stored value can be one lower
		''' than rounding half up would give.
		''' </summary>
		Public ReadOnly Property ADRS_TAXZHLZIELRGDTColumn() As ModelColumn(Of Integer, Integer)
			Get
				Return _ADRS_TAXZHLZIELRGDTColumn
			End Get
		End Property
	
		Public ReadOnly Property ADRS_UZPRAEFIXColumn() As ModelColumn(Of String, String)
			Get
				Return _ADRS_UZPRAEFIXColumn
			End Get
		End Property
	
		''' <summary>
		''' VST ends the alphabetical run of ADRS columns. Every prefixed group after it uses
		''' ModelColumn(Of String, String), so each numeric column in this view carries the ADRS_
		''' prefix.
		''' </summary>
		Public ReadOnly Property ADRS_VSTColumn() As ModelColumn(Of Integer, Integer)
			Get
				Return _ADRS_VSTColumn
			End Get
		End Property
	
		''' <summary>
		''' The looked-up prefixes start here. Each one exposes VALUE, VALUEDB, VALUEFIC,
		''' VALUEINFOCONDPARAM and VALUEQMODE. AFBR and LANDSL also have DETERMINEPATTERN and
		''' BUILDPATTERN, and only AFBR has BESCHREIBUNG.
		''' </summary>
		Public ReadOnly Property AFBR_VALUEColumn() As ModelColumn(Of String, String)
			Get
				Return _AFBR_VALUEColumn
			End Get
		End Property
	
		''' <summary>
		''' The ADRS columns run alphabetically, but AFBR declares DETERMINEPATTERN, BESCHREIBUNG
		''' and BUILDPATTERN between VALUE and VALUEDB. For this group, declaration order and sorted
		''' order differ.
		''' </summary>
		Public ReadOnly Property AFBR_DETERMINEPATTERNColumn() As ModelColumn(Of String, String)
			Get
				Return _AFBR_DETERMINEPATTERNColumn
			End Get
		End Property
	
		Public ReadOnly Property AFBR_BESCHREIBUNGColumn() As ModelColumn(Of String, String)
			Get
				Return _AFBR_BESCHREIBUNGColumn
			End Get
		End Property
	
		Public ReadOnly Property AFBR_BUILDPATTERNColumn() As ModelColumn(Of String, String)
			Get
				Return _AFBR_BUILDPATTERNColumn
			End Get
		End Property
	
		''' <summary>
		''' Every prefixed group ends with VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE in
		''' that order. Its VALUE column and any numbered or pattern columns come before these four.
		''' </summary>
		Public ReadOnly Property AFBR_VALUEDBColumn() As ModelColumn(Of String, String)
			Get
				Return _AFBR_VALUEDBColumn
			End Get
		End Property
	
		Public ReadOnly Property AFBR_VALUEFICColumn() As ModelColumn(Of String, String)
			Get
				Return _AFBR_VALUEFICColumn
			End Get
		End Property
	
		Public ReadOnly Property AFBR_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
			Get
				Return _AFBR_VALUEINFOCONDPARAMColumn
			End Get
		End Property
	
		Public ReadOnly Property AFBR_VALUEQMODEColumn() As ModelColumn(Of String, String)
			Get
				Return _AFBR_VALUEQMODEColumn
			End Get
		End Property
	
		''' <summary>
		''' ANSVOR has only the five base columns, the same set as DEBWAEHRSL, KREWAEHRSL, PERSART
		''' and SPRSL. It has no numbered VALUE columns and no pattern columns.
		''' </summary>
		Public ReadOnly Property ANSVOR_VALUEColumn() As ModelColumn(Of String, String)
			Get
				Return _ANSVOR_VALUEColumn
			End Get
		End Property
	
		Public ReadOnly Property ANSVOR_VALUEDBColumn() As ModelColumn(Of String, String)
			Get
				Return _ANSVOR_VALUEDBColumn
			End Get
		End Property
	
		Public ReadOnly Property ANSVOR_VALUEFICColumn() As ModelColumn(Of String, String)
			Get
				Return _ANSVOR_VALUEFICColumn
			End Get
		End Property
	
		Public ReadOnly Property ANSVOR_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
			Get
				Return _ANSVOR_VALUEINFOCONDPARAMColumn
			End Get
		End Property
	
		Public ReadOnly Property ANSVOR_VALUEQMODEColumn() As ModelColumn(Of String, String)
			Get
				Return _ANSVOR_VALUEQMODEColumn
			End Get
		End Property
	
		''' <summary>
		''' BABREDE, BANREDE, GESCHLECHT, NUMERUS and STATUS carry VALUE1 to VALUE5. BULA carries
		''' only VALUE1, and NATSL carries VALUE1 and VALUE2. Code that walks the numbered columns
		''' by prefix has to allow for these different counts instead of assuming five.
		''' </summary>
		Public ReadOnly Property BABREDE_VALUEColumn() As ModelColumn(Of String, String)
			Get
				Return _BABREDE_VALUEColumn
			End Get
		End Property
	
		''' <summary>
		''' Every BABREDE property name starts with BABREDE_VALUE, so matching on that text alone
		''' selects all ten columns of the group, not just the unnumbered VALUE column. The match
		''' has to include the rest of the name to pick out one column.
		''' </summary>
		Public ReadOnly Property BABREDE_VALUE1Column() As ModelColumn(Of String, String)
			Get
				Return _BABREDE_VALUE1Column
			End Get
		End Property
	
		Public ReadOnly Property BABREDE_VALUE2Column() As ModelColumn(Of String, String)
			Get
				Return _BABREDE_VALUE2Column
			End Get
		End Property
	
		Public ReadOnly Property BABREDE_VALUE3Column() As ModelColumn(Of String, String)
			Get
				Return _BABREDE_VALUE3Column
			End Get
		End Property
	
		Public ReadOnly Property BABREDE_VALUE4Column() As ModelColumn(Of String, String)
			Get
				Return _BABREDE_VALUE4Column
			End Get
		End Property
	
		Public ReadOnly Property BABREDE_VALUE5Column() As ModelColumn(Of String, String)
			Get
				Return _BABREDE_VALUE5Column
			End Get
		End Property
	
		Public ReadOnly Property BABREDE_VALUEDBColumn() As ModelColumn(Of String, String)
			Get
				Return _BABREDE_VALUEDBColumn
			End Get
		End Property
	
		Public ReadOnly Property BABREDE_VALUEFICColumn() As ModelColumn(Of String, String)
			Get
				Return _BABREDE_VALUEFICColumn
			End Get
		End Property
	
		Public ReadOnly Property BABREDE_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
			Get
				Return _BABREDE_VALUEINFOCONDPARAMColumn
			End Get
		End Property
	
		Public ReadOnly Property BABREDE_VALUEQMODEColumn() As ModelColumn(Of String, String)
			Get
				Return _BABREDE_VALUEQMODEColumn
			End Get
		End Property
	
		''' <summary>
		''' BANREDE declares the same ten columns as BABREDE, in the same order. The two prefixes
		''' differ by a single letter, so mistyping one for the other still compiles and silently
		''' reads the other group's column.
		''' </summary>
		Public ReadOnly Property BANREDE_VALUEColumn() As ModelColumn(Of String, String)
			Get
				Return _BANREDE_VALUEColumn
			End Get
		End Property
	
		Public ReadOnly Property BANREDE_VALUE1Column() As ModelColumn(Of String, String)
			Get
				Return _BANREDE_VALUE1Column
			End Get
		End Property
	
		Public ReadOnly Property BANREDE_VALUE2Column() As ModelColumn(Of String, String)
			Get
				Return _BANREDE_VALUE2Column
			End Get
		End Property
	
		Public ReadOnly Property BANREDE_VALUE3Column() As ModelColumn(Of String, String)
			Get
				Return _BANREDE_VALUE3Column
			End Get
		End Property
	
		Public ReadOnly Property BANREDE_VALUE4Column() As ModelColumn(Of String, String)
			Get
				Return _BANREDE_VALUE4Column
			End Get
		End Property
	
		Public ReadOnly Property BANREDE_VALUE5Column() As ModelColumn(Of String, String)
			Get
				Return _BANREDE_VALUE5Column
			End Get
		End Property
	
		Public ReadOnly Property BANREDE_VALUEDBColumn() As ModelColumn(Of String, String)
			Get
				Return _BANREDE_VALUEDBColumn
			End Get
		End Property
	
		Public ReadOnly Property BANREDE_VALUEFICColumn() As ModelColumn(Of String, String)
			Get
				Return _BANREDE_VALUEFICColumn
			End Get
		End Property
	
		Public ReadOnly Property BANREDE_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
			Get
				Return _BANREDE_VALUEINFOCONDPARAMColumn
			End Get
		End Property
	
		Public ReadOnly Property BANREDE_VALUEQMODEColumn() As ModelColumn(Of String, String)
			Get
				Return _BANREDE_VALUEQMODEColumn
			End Get
		End Property
	
		Public ReadOnly Property BULA_VALUEColumn() As ModelColumn(Of String, String)
			Get
				Return _BULA_VALUEColumn
			End Get
		End Property
	
		Public ReadOnly Property BULA_VALUE1Column() As ModelColumn(Of String, String)
			Get
				Return _BULA_VALUE1Column
			End Get
		End Property
	
		Public ReadOnly Property BULA_VALUEDBColumn() As ModelColumn(Of String, String)
			Get
				Return _BULA_VALUEDBColumn
			End Get
		End Property
	
		Public ReadOnly Property BULA_VALUEFICColumn() As ModelColumn(Of String, String)
			Get
				Return _BULA_VALUEFICColumn
			End Get
		End Property
	
		Public ReadOnly Property BULA_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
			Get
				Return _BULA_VALUEINFOCONDPARAMColumn
			End Get
		End Property
	
		Public ReadOnly Property BULA_VALUEQMODEColumn() As ModelColumn(Of String, String)
			Get
				Return _BULA_VALUEQMODEColumn
			End Get
		End Property
	
		''' <summary>
		''' DEBWAEHRSL and KREWAEHRSL have identical column sets, so a change to one prefix leaves
		''' the pair unequal unless the other is changed as well.
		''' </summary>
		Public ReadOnly Property DEBWAEHRSL_VALUEColumn() As ModelColumn(Of String, String)
			Get
				Return _DEBWAEHRSL_VALUEColumn
			End Get
		End Property
	
		Public ReadOnly Property DEBWAEHRSL_VALUEDBColumn() As ModelColumn(Of String, String)
			Get
				Return _DEBWAEHRSL_VALUEDBColumn
			End Get
		End Property
	
		Public ReadOnly Property DEBWAEHRSL_VALUEFICColumn() As ModelColumn(Of String, String)
			Get
				Return _DEBWAEHRSL_VALUEFICColumn
			End Get
		End Property
	
		Public ReadOnly Property DEBWAEHRSL_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
			Get
				Return _DEBWAEHRSL_VALUEINFOCONDPARAMColumn
			End Get
		End Property
	
		Public ReadOnly Property DEBWAEHRSL_VALUEQMODEColumn() As ModelColumn(Of String, String)
			Get
				Return _DEBWAEHRSL_VALUEQMODEColumn
			End Get
		End Property
	
		Public ReadOnly Property GESCHLECHT_VALUEColumn() As ModelColumn(Of String, String)
			Get
				Return _GESCHLECHT_VALUEColumn
			End Get
		End Property
	
		Public ReadOnly Property GESCHLECHT_VALUE1Column() As ModelColumn(Of String, String)
			Get
				Return _GESCHLECHT_VALUE1Column
			End Get
		End Property
	
		Public ReadOnly Property GESCHLECHT_VALUE2Column() As ModelColumn(Of String, String)
			Get
				Return _GESCHLECHT_VALUE2Column
			End Get
		End Property
	
		Public ReadOnly Property GESCHLECHT_VALUE3Column() As ModelColumn(Of String, String)
			Get
				Return _GESCHLECHT_VALUE3Column
			End Get
		End Property
	
		Public ReadOnly Property GESCHLECHT_VALUE4Column() As ModelColumn(Of String, String)
			Get
				Return _GESCHLECHT_VALUE4Column
			End Get
		End Property
	
		Public ReadOnly Property GESCHLECHT_VALUE5Column() As ModelColumn(Of String, String)
			Get
				Return _GESCHLECHT_VALUE5Column
			End Get
		End Property
	
		Public ReadOnly Property GESCHLECHT_VALUEDBColumn() As ModelColumn(Of String, String)
			Get
				Return _GESCHLECHT_VALUEDBColumn
			End Get
		End Property
	
		Public ReadOnly Property GESCHLECHT_VALUEFICColumn() As ModelColumn(Of String, String)
			Get
				Return _GESCHLECHT_VALUEFICColumn
			End Get
		End Property
	
		Public ReadOnly Property GESCHLECHT_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
			Get
				Return _GESCHLECHT_VALUEINFOCONDPARAMColumn
			End Get
		End Property
	
		Public ReadOnly Property GESCHLECHT_VALUEQMODEColumn() As ModelColumn(Of String, String)
			Get
				Return _GESCHLECHT_VALUEQMODEColumn
			End Get
		End Property
	
		Public ReadOnly Property KREWAEHRSL_VALUEColumn() As ModelColumn(Of String, String)
			Get
				Return _KREWAEHRSL_VALUEColumn
			End Get
		End Property
	
		Public ReadOnly Property KREWAEHRSL_VALUEDBColumn() As ModelColumn(Of String, String)
			Get
				Return _KREWAEHRSL_VALUEDBColumn
			End Get
		End Property
	
		Public ReadOnly Property KREWAEHRSL_VALUEFICColumn() As ModelColumn(Of String, String)
			Get
				Return _KREWAEHRSL_VALUEFICColumn
			End Get
		End Property
	
		Public ReadOnly Property KREWAEHRSL_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
			Get
				Return _KREWAEHRSL_VALUEINFOCONDPARAMColumn
			End Get
		End Property
	
		Public ReadOnly Property KREWAEHRSL_VALUEQMODEColumn() As ModelColumn(Of String, String)
			Get
				Return _KREWAEHRSL_VALUEQMODEColumn
			End Get
		End Property
	
		Public ReadOnly Property LANDSL_VALUEColumn() As ModelColumn(Of String, String)
			Get
				Return _LANDSL_VALUEColumn
			End Get
		End Property
	
		''' <summary>
		''' LANDSL places DETERMINEPATTERN and BUILDPATTERN between VALUE and VALUEDB, where AFBR
		''' puts them too, but without BESCHREIBUNG between them. That gives LANDSL seven columns
		''' against AFBR's eight.
		''' </summary>
		Public ReadOnly Property LANDSL_DETERMINEPATTERNColumn() As ModelColumn(Of String, String)
			Get
				Return _LANDSL_DETERMINEPATTERNColumn
			End Get
		End Property
	
		Public ReadOnly Property LANDSL_BUILDPATTERNColumn() As ModelColumn(Of String, String)
			Get
				Return _LANDSL_BUILDPATTERNColumn
			End Get
		End Property
	
		Public ReadOnly Property LANDSL_VALUEDBColumn() As ModelColumn(Of String, String)
			Get
				Return _LANDSL_VALUEDBColumn
			End Get
		End Property
	
		Public ReadOnly Property LANDSL_VALUEFICColumn() As ModelColumn(Of String, String)
			Get
				Return _LANDSL_VALUEFICColumn
			End Get
		End Property
	
		Public ReadOnly Property LANDSL_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
			Get
				Return _LANDSL_VALUEINFOCONDPARAMColumn
			End Get
		End Property
	
		Public ReadOnly Property LANDSL_VALUEQMODEColumn() As ModelColumn(Of String, String)
			Get
				Return _LANDSL_VALUEQMODEColumn
			End Get
		End Property
	
		Public ReadOnly Property NATSL_VALUEColumn() As ModelColumn(Of String, String)
			Get
				Return _NATSL_VALUEColumn
			End Get
		End Property
	
		''' <summary>
		''' NATSL is the only group that stops at VALUE2. It has seven columns in all, against six
		''' for BULA and ten for each fully numbered group.
		''' </summary>
		Public ReadOnly Property NATSL_VALUE1Column() As ModelColumn(Of String, String)
			Get
				Return _NATSL_VALUE1Column
			End Get
		End Property
	
		Public ReadOnly Property NATSL_VALUE2Column() As ModelColumn(Of String, String)
			Get
				Return _NATSL_VALUE2Column
			End Get
		End Property
	
		Public ReadOnly Property NATSL_VALUEDBColumn() As ModelColumn(Of String, String)
			Get
				Return _NATSL_VALUEDBColumn
			End Get
		End Property
	
		Public ReadOnly Property NATSL_VALUEFICColumn() As ModelColumn(Of String, String)
			Get
				Return _NATSL_VALUEFICColumn
			End Get
		End Property
	
		Public ReadOnly Property NATSL_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
			Get
				Return _NATSL_VALUEINFOCONDPARAMColumn
			End Get
		End Property
	
		Public ReadOnly Property NATSL_VALUEQMODEColumn() As ModelColumn(Of String, String)
			Get
				Return _NATSL_VALUEQMODEColumn
			End Get
		End Property
	
		Public ReadOnly Property NUMERUS_VALUEColumn() As ModelColumn(Of String, String)
			Get
				Return _NUMERUS_VALUEColumn
			End Get
		End Property
	
		Public ReadOnly Property NUMERUS_VALUE1Column() As ModelColumn(Of String, String)
			Get
				Return _NUMERUS_VALUE1Column
			End Get
		End Property
	
		Public ReadOnly Property NUMERUS_VALUE2Column() As ModelColumn(Of String, String)
			Get
				Return _NUMERUS_VALUE2Column
			End Get
		End Property
	
		Public ReadOnly Property NUMERUS_VALUE3Column() As ModelColumn(Of String, String)
			Get
				Return _NUMERUS_VALUE3Column
			End Get
		End Property
	
		Public ReadOnly Property NUMERUS_VALUE4Column() As ModelColumn(Of String, String)
			Get
				Return _NUMERUS_VALUE4Column
			End Get
		End Property
	
		Public ReadOnly Property NUMERUS_VALUE5Column() As ModelColumn(Of String, String)
			Get
				Return _NUMERUS_VALUE5Column
			End Get
		End Property
	
		Public ReadOnly Property NUMERUS_VALUEDBColumn() As ModelColumn(Of String, String)
			Get
				Return _NUMERUS_VALUEDBColumn
			End Get
		End Property
	
		Public ReadOnly Property NUMERUS_VALUEFICColumn() As ModelColumn(Of String, String)
			Get
				Return _NUMERUS_VALUEFICColumn
			End Get
		End Property
	
		Public ReadOnly Property NUMERUS_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
			Get
				Return _NUMERUS_VALUEINFOCONDPARAMColumn
			End Get
		End Property
	
		Public ReadOnly Property NUMERUS_VALUEQMODEColumn() As ModelColumn(Of String, String)
			Get
				Return _NUMERUS_VALUEQMODEColumn
			End Get
		End Property
	
		Public ReadOnly Property PERSART_VALUEColumn() As ModelColumn(Of String, String)
			Get
				Return _PERSART_VALUEColumn
			End Get
		End Property
	
		Public ReadOnly Property PERSART_VALUEDBColumn() As ModelColumn(Of String, String)
			Get
				Return _PERSART_VALUEDBColumn
			End Get
		End Property
	
		Public ReadOnly Property PERSART_VALUEFICColumn() As ModelColumn(Of String, String)
			Get
				Return _PERSART_VALUEFICColumn
			End Get
		End Property
	
		Public ReadOnly Property PERSART_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
			Get
				Return _PERSART_VALUEINFOCONDPARAMColumn
			End Get
		End Property
	
		Public ReadOnly Property PERSART_VALUEQMODEColumn() As ModelColumn(Of String, String)
			Get
				Return _PERSART_VALUEQMODEColumn
			End Get
		End Property
	
		Public ReadOnly Property SPRSL_VALUEColumn() As ModelColumn(Of String, String)
			Get
				Return _SPRSL_VALUEColumn
			End Get
		End Property
	
		Public ReadOnly Property SPRSL_VALUEDBColumn() As ModelColumn(Of String, String)
			Get
				Return _SPRSL_VALUEDBColumn
			End Get
		End Property
	
		Public ReadOnly Property SPRSL_VALUEFICColumn() As ModelColumn(Of String, String)
			Get
				Return _SPRSL_VALUEFICColumn
			End Get
		End Property
	
		Public ReadOnly Property SPRSL_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
			Get
				Return _SPRSL_VALUEINFOCONDPARAMColumn
			End Get
		End Property
	
		Public ReadOnly Property SPRSL_VALUEQMODEColumn() As ModelColumn(Of String, String)
			Get
				Return _SPRSL_VALUEQMODEColumn
			End Get
		End Property
	
		Public ReadOnly Property STATUS_VALUEColumn() As ModelColumn(Of String, String)
			Get
				Return _STATUS_VALUEColumn
			End Get
		End Property
	
		Public ReadOnly Property STATUS_VALUE1Column() As ModelColumn(Of String, String)
			Get
				Return _STATUS_VALUE1Column
			End Get
		End Property
	
		Public ReadOnly Property STATUS_VALUE2Column() As ModelColumn(Of String, String)
			Get
				Return _STATUS_VALUE2Column
			End Get
		End Property
	
		Public ReadOnly Property STATUS_VALUE3Column() As ModelColumn(Of String, String)
			Get
				Return _STATUS_VALUE3Column
			End Get
		End Property
	
		Public ReadOnly Property STATUS_VALUE4Column() As ModelColumn(Of String, String)
			Get
				Return _STATUS_VALUE4Column
			End Get
		End Property
	
		Public ReadOnly Property STATUS_VALUE5Column() As ModelColumn(Of String, String)
			Get
				Return _STATUS_VALUE5Column
			End Get
		End Property
	
		Public ReadOnly Property STATUS_VALUEDBColumn() As ModelColumn(Of String, String)
			Get
				Return _STATUS_VALUEDBColumn
			End Get
		End Property
	
		Public ReadOnly Property STATUS_VALUEFICColumn() As ModelColumn(Of String, String)
			Get
				Return _STATUS_VALUEFICColumn
			End Get
		End Property
	
		Public ReadOnly Property STATUS_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
			Get
				Return _STATUS_VALUEINFOCONDPARAMColumn
			End Get
		End Property
	
		Public ReadOnly Property STATUS_VALUEQMODEColumn() As ModelColumn(Of String, String)
			Get
				' VALUEQMODE, like every prefixed column, is typed String, so a mode held here is
				' text. Comparing it with a number needs an explicit conversion under Option
				' Strict On.
				Return _STATUS_VALUEQMODEColumn
			End Get
		End Property

#End Region

#Region "New Row"
		''' <summary>
		''' The base ModelView calls this to wrap each underlying table row in a row object of this
		''' view. The new ADRSRowView receives this view as its owner together with the table row.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
			' CObj widens innerRow to Object first, so the conversion to ADRSTable.ADRSRow is
			' checked only at run time, not by the compiler. Any row that is not an
			' ADRSTable.ADRSRow throws InvalidCastException here, so this view can only wrap rows
			' that come from ADRSTable. A Nothing row converts to Nothing without error and is
			' handed on unchanged.
			Return New ADRSRowView(Me, CType(CObj(innerRow), ADRSTable.ADRSRow))
		End Function
#End Region

		''' <summary>
		''' This must name the same type that NewRow creates. Both use ADRSRowView, and changing one
		''' without the other makes the reported row type disagree with the rows actually produced.
		''' </summary>
		Public Overrides ReadOnly Property RowType() As Type
			Get
				' GetType is resolved by the compiler, so this getter allocates nothing. Each call
				' returns the same System.Type object for ADRSRowView, which makes an Is
				' comparison against it reliable.
				Return GetType(ADRSRowView)
			End Get
		End Property
	
	End Class

End Namespace
