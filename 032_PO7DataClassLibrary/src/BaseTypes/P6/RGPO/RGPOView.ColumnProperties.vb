Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.RGPO

  Partial Public Class RGPOView
    Inherits ModelView

#Region " Column types"

    ''' <summary>
    ''' Every property in this region follows the same shape: a read-only getter that returns the
    ''' backing field named like the property with a leading underscore, with no null check,
    ''' conversion or lazy creation. With no setter, callers cannot replace a column object through
    ''' these properties; any new column object has to be assigned to the field.
    ''' </summary>
    Public ReadOnly Property RGPO_ANZZEIColumn As ModelColumn(Of Double, Double)
      Get
        ' The type arguments here are Double, while the BETRAG and NETTO columns below use
        ' Decimal. Double is binary floating point, so decimal fractions are not held exactly.
        ' Changing the type arguments means the field returned here has to stay compatible.
        Return _RGPO_ANZZEIColumn
      End Get
    End Property

    ''' <summary>
    ''' Both type arguments are System.DateTime, a non-nullable value type, so a value of this type
    ''' can never be null. In Visual Basic, Nothing assigned to a DateTime becomes
    ''' DateTime.MinValue.
    ''' </summary>
    Public ReadOnly Property RGPO_AUSGDATUMColumn As ModelColumn(Of System.DateTime, System.DateTime)
      Get
        ' The getter reads the field at the moment of the call. If the field has not been assigned
        ' yet, the caller receives the default value of its declared type instead of an error.
        Return _RGPO_AUSGDATUMColumn
      End Get
    End Property

    ''' <summary>
    ''' String is a reference type, so unlike the DateTime, Integer, Double and Decimal columns, a
    ''' value of this column's type can be Nothing as well as an empty string.
    ''' </summary>
    Public ReadOnly Property RGPO_COSTINDEXColumn As ModelColumn(Of String, String)
      Get
        Return _RGPO_COSTINDEXColumn
      End Get
    End Property

    ''' <summary>
    ''' The identifier contains the letter Ä, which Visual Basic accepts in names. The file must be
    ''' saved in an encoding that keeps that character; otherwise this property, its field and every
    ''' reference to them stop matching.
    ''' </summary>
    Public ReadOnly Property RGPO_DATUMÄN1Column As ModelColumn(Of System.DateTime, System.DateTime)
      Get
        Return _RGPO_DATUMÄN1Column
      End Get
    End Property

    ''' <summary>
    ''' DATUMÄN1, DATUMÄN2 and DATUMÄN3 are three separate properties, each backed by its own field,
    ''' with no indexed access. Code that handles all three has to name each one.
    ''' </summary>
    Public ReadOnly Property RGPO_DATUMÄN2Column As ModelColumn(Of System.DateTime, System.DateTime)
      Get
        Return _RGPO_DATUMÄN2Column
      End Get
    End Property

    Public ReadOnly Property RGPO_DATUMÄN3Column As ModelColumn(Of System.DateTime, System.DateTime)
      Get
        Return _RGPO_DATUMÄN3Column
      End Get
    End Property

    ''' <summary>
    ''' DATUMZU is another DateTime column. It pairs by suffix with USERZU further down, which is
    ''' typed String.
    ''' </summary>
    Public ReadOnly Property RGPO_DATUMZUColumn As ModelColumn(Of System.DateTime, System.DateTime)
      Get
        Return _RGPO_DATUMZUColumn
      End Get
    End Property

    ''' <summary>
    ''' A String column; both type arguments are the same, as with every column in this region.
    ''' </summary>
    Public ReadOnly Property RGPO_GEBOBEZColumn As ModelColumn(Of String, String)
      Get
        Return _RGPO_GEBOBEZColumn
      End Get
    End Property

    ''' <summary>
    ''' Integer in Visual Basic is the 32-bit System.Int32. This column is numeric, not Boolean, in
    ''' both type arguments.
    ''' </summary>
    Public ReadOnly Property RGPO_GUTGESCHRIEBENColumn As ModelColumn(Of Integer, Integer)
      Get
        Return _RGPO_GUTGESCHRIEBENColumn
      End Get
    End Property

    ''' <summary>
    ''' A String column with no special handling in the getter.
    ''' </summary>
    Public ReadOnly Property RGPO_LKOSKYColumn As ModelColumn(Of String, String)
      Get
        Return _RGPO_LKOSKYColumn
      End Get
    End Property

    ''' <summary>
    ''' The first of the Decimal columns. Decimal keeps base-ten fractions exactly, which differs
    ''' from the Double used by RGPO_ANZZEIColumn.
    ''' </summary>
    Public ReadOnly Property RGPO_MWSTBETRAGColumn As ModelColumn(Of Decimal, Decimal)
      Get
        Return _RGPO_MWSTBETRAGColumn
      End Get
    End Property

    ''' <summary>
    ''' NETTOSTFREI and NETTOSTPFL, the next column, share the Decimal type and differ only in their
    ''' name suffix.
    ''' </summary>
    Public ReadOnly Property RGPO_NETTOSTFREIColumn As ModelColumn(Of Decimal, Decimal)
      Get
        Return _RGPO_NETTOSTFREIColumn
      End Get
    End Property

    Public ReadOnly Property RGPO_NETTOSTPFLColumn As ModelColumn(Of Decimal, Decimal)
      Get
        Return _RGPO_NETTOSTPFLColumn
      End Get
    End Property

    ''' <summary>
    ''' OPERSTELLEN here and OPERSTELLT in the next property are distinct Integer columns whose
    ''' names differ only at the end. Edits to one do not affect the other.
    ''' </summary>
    Public ReadOnly Property RGPO_OPERSTELLENColumn As ModelColumn(Of Integer, Integer)
      Get
        Return _RGPO_OPERSTELLENColumn
      End Get
    End Property

    Public ReadOnly Property RGPO_OPERSTELLTColumn As ModelColumn(Of Integer, Integer)
      Get
        Return _RGPO_OPERSTELLTColumn
      End Get
    End Property

    ''' <summary>
    ''' The OP-prefixed columns match un-prefixed ones by name and type: OPMWSTBETRAG and
    ''' MWSTBETRAG, OPNETTOSTFREI and NETTOSTFREI, OPNETTOSTPFL and NETTOSTPFL, OPPOSBETRAG and
    ''' POSBETRAG. All of them are Decimal, each with its own field.
    ''' </summary>
    Public ReadOnly Property RGPO_OPMWSTBETRAGColumn As ModelColumn(Of Decimal, Decimal)
      Get
        Return _RGPO_OPMWSTBETRAGColumn
      End Get
    End Property

    Public ReadOnly Property RGPO_OPNETTOSTFREIColumn As ModelColumn(Of Decimal, Decimal)
      Get
        Return _RGPO_OPNETTOSTFREIColumn
      End Get
    End Property

    Public ReadOnly Property RGPO_OPNETTOSTPFLColumn As ModelColumn(Of Decimal, Decimal)
      Get
        Return _RGPO_OPNETTOSTPFLColumn
      End Get
    End Property

    Public ReadOnly Property RGPO_OPPOSBETRAGColumn As ModelColumn(Of Decimal, Decimal)
      Get
        Return _RGPO_OPPOSBETRAGColumn
      End Get
    End Property

    ''' <summary>
    ''' A String column. The getter treats it exactly like every other column, with nothing extra
    ''' enforced here.
    ''' </summary>
    Public ReadOnly Property RGPO_PKEYColumn As ModelColumn(Of String, String)
      Get
        Return _RGPO_PKEYColumn
      End Get
    End Property

    ''' <summary>
    ''' POSBETRAG is Decimal, matching OPPOSBETRAG above.
    ''' </summary>
    Public ReadOnly Property RGPO_POSBETRAGColumn As ModelColumn(Of Decimal, Decimal)
      Get
        Return _RGPO_POSBETRAGColumn
      End Get
    End Property

    ''' <summary>
    ''' POSTXT is a String column.
    ''' </summary>
    Public ReadOnly Property RGPO_POSTXTColumn As ModelColumn(Of String, String)
      Get
        Return _RGPO_POSTXTColumn
      End Get
    End Property

    Public ReadOnly Property RGPO_RGKOColumn As ModelColumn(Of String, String)
      Get
        Return _RGPO_RGKOColumn
      End Get
    End Property

    Public ReadOnly Property RGPO_SECINFOColumn As ModelColumn(Of String, String)
      Get
        Return _RGPO_SECINFOColumn
      End Get
    End Property

    ''' <summary>
    ''' STATUS is a String, while STATUSDAT in the next property is a DateTime. The two are separate
    ''' columns with separate fields.
    ''' </summary>
    Public ReadOnly Property RGPO_STATUSColumn As ModelColumn(Of String, String)
      Get
        Return _RGPO_STATUSColumn
      End Get
    End Property

    Public ReadOnly Property RGPO_STATUSDATColumn As ModelColumn(Of System.DateTime, System.DateTime)
      Get
        Return _RGPO_STATUSDATColumn
      End Get
    End Property

    ''' <summary>
    ''' STORNIERT and STORNO, the next property, are both Integer columns that differ only in their
    ''' names.
    ''' </summary>
    Public ReadOnly Property RGPO_STORNIERTColumn As ModelColumn(Of Integer, Integer)
      Get
        Return _RGPO_STORNIERTColumn
      End Get
    End Property

    Public ReadOnly Property RGPO_STORNOColumn As ModelColumn(Of Integer, Integer)
      Get
        Return _RGPO_STORNOColumn
      End Get
    End Property

    Public ReadOnly Property RGPO_TAXANLASSColumn As ModelColumn(Of String, String)
      Get
        Return _RGPO_TAXANLASSColumn
      End Get
    End Property

    Public ReadOnly Property RGPO_TAXKYColumn As ModelColumn(Of String, String)
      Get
        Return _RGPO_TAXKYColumn
      End Get
    End Property

    ''' <summary>
    ''' USERÄN1 to USERÄN3 are String columns numbered like DATUMÄN1 to DATUMÄN3, which are
    ''' DateTime. Each one has its own field, and the Ä carries the same encoding requirement as
    ''' above.
    ''' </summary>
    Public ReadOnly Property RGPO_USERÄN1Column As ModelColumn(Of String, String)
      Get
        Return _RGPO_USERÄN1Column
      End Get
    End Property

    Public ReadOnly Property RGPO_USERÄN2Column As ModelColumn(Of String, String)
      Get
        Return _RGPO_USERÄN2Column
      End Get
    End Property

    Public ReadOnly Property RGPO_USERÄN3Column As ModelColumn(Of String, String)
      Get
        Return _RGPO_USERÄN3Column
      End Get
    End Property

    ''' <summary>
    ''' USERZU is String and DATUMZU is DateTime. Nothing in this class ties the two values
    ''' together.
    ''' </summary>
    Public ReadOnly Property RGPO_USERZUColumn As ModelColumn(Of String, String)
      Get
        Return _RGPO_USERZUColumn
      End Get
    End Property

    ''' <summary>
    ''' VZREFKY is a plain String column.
    ''' </summary>
    Public ReadOnly Property RGPO_VZREFKYColumn As ModelColumn(Of String, String)
      Get
        Return _RGPO_VZREFKYColumn
      End Get
    End Property

    ''' <summary>
    ''' ZTRGICD is the last column with the RGPO_ prefix. The GEBONR_, GRUID_, MAGEKY_ and MAGE__
    ''' groups follow.
    ''' </summary>
    Public ReadOnly Property RGPO_ZTRGICDColumn As ModelColumn(Of String, String)
      Get
        Return _RGPO_ZTRGICDColumn
      End Get
    End Property

    ''' <summary>
    ''' This starts a family of String columns that share the stem GEBONR_. Its suffixes are VALUE,
    ''' VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE. The same suffix set recurs for GRUID_,
    ''' MAGEKY_ and several MAGE__ stems, and every member is String.
    ''' </summary>
    Public ReadOnly Property GEBONR_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _GEBONR_VALUEColumn
      End Get
    End Property

    ''' <summary>
    ''' VALUEDB is its own column with its own field, not a view over GEBONR_VALUEColumn.
    ''' </summary>
    Public ReadOnly Property GEBONR_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _GEBONR_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property GEBONR_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _GEBONR_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property GEBONR_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _GEBONR_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    ''' <summary>
    ''' VALUEQMODE closes the five-member GEBONR_ family.
    ''' </summary>
    Public ReadOnly Property GEBONR_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _GEBONR_VALUEQMODEColumn
      End Get
    End Property

    ''' <summary>
    ''' GRUID_ repeats the same five String suffixes as GEBONR_.
    ''' </summary>
    Public ReadOnly Property GRUID_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _GRUID_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property GRUID_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _GRUID_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property GRUID_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _GRUID_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property GRUID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _GRUID_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property GRUID_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _GRUID_VALUEQMODEColumn
      End Get
    End Property

    ''' <summary>
    ''' MAGEKY_ repeats the same five String suffixes.
    ''' </summary>
    Public ReadOnly Property MAGEKY_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _MAGEKY_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property MAGEKY_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _MAGEKY_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property MAGEKY_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _MAGEKY_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property MAGEKY_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _MAGEKY_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property MAGEKY_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _MAGEKY_VALUEQMODEColumn
      End Get
    End Property

    ''' <summary>
    ''' Columns with the MAGE__MAGE_ prefix start here. They mix String, Decimal, DateTime and
    ''' Integer types in the same way as the RGPO_ group, and each one is backed by its own field.
    ''' </summary>
    Public ReadOnly Property MAGE__MAGE_AMTAZColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__MAGE_AMTAZColumn
      End Get
    End Property

    ''' <summary>
    ''' AMTBETRAGGES is Decimal. AMTAZ, just above, is String.
    ''' </summary>
    Public ReadOnly Property MAGE__MAGE_AMTBETRAGGESColumn As ModelColumn(Of Decimal, Decimal)
      Get
        Return _MAGE__MAGE_AMTBETRAGGESColumn
      End Get
    End Property

    ''' <summary>
    ''' AMTQUIDAT and AMTZHLDAT, the next property, are separate DateTime columns.
    ''' </summary>
    Public ReadOnly Property MAGE__MAGE_AMTQUIDATColumn As ModelColumn(Of System.DateTime, System.DateTime)
      Get
        Return _MAGE__MAGE_AMTQUIDATColumn
      End Get
    End Property

    Public ReadOnly Property MAGE__MAGE_AMTZHLDATColumn As ModelColumn(Of System.DateTime, System.DateTime)
      Get
        Return _MAGE__MAGE_AMTZHLDATColumn
      End Get
    End Property

    ''' <summary>
    ''' AUSDIREKT, AUSRECH and AUSTAX are three consecutive Integer columns, each with its own
    ''' field.
    ''' </summary>
    Public ReadOnly Property MAGE__MAGE_AUSDIREKTColumn As ModelColumn(Of Integer, Integer)
      Get
        Return _MAGE__MAGE_AUSDIREKTColumn
      End Get
    End Property

    Public ReadOnly Property MAGE__MAGE_AUSRECHColumn As ModelColumn(Of Integer, Integer)
      Get
        Return _MAGE__MAGE_AUSRECHColumn
      End Get
    End Property

    Public ReadOnly Property MAGE__MAGE_AUSTAXColumn As ModelColumn(Of Integer, Integer)
      Get
        Return _MAGE__MAGE_AUSTAXColumn
      End Get
    End Property

    ''' <summary>
    ''' BEMERKUNG is a String column.
    ''' </summary>
    Public ReadOnly Property MAGE__MAGE_BEMERKUNGColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__MAGE_BEMERKUNGColumn
      End Get
    End Property

    ''' <summary>
    ''' The MAGE__MAGE_DATUMÄN columns end like RGPO_DATUMÄN1 to RGPO_DATUMÄN3 but return different
    ''' fields. A matching suffix does not mean shared storage.
    ''' </summary>
    Public ReadOnly Property MAGE__MAGE_DATUMÄN1Column As ModelColumn(Of System.DateTime, System.DateTime)
      Get
        Return _MAGE__MAGE_DATUMÄN1Column
      End Get
    End Property

    Public ReadOnly Property MAGE__MAGE_DATUMÄN2Column As ModelColumn(Of System.DateTime, System.DateTime)
      Get
        Return _MAGE__MAGE_DATUMÄN2Column
      End Get
    End Property

    Public ReadOnly Property MAGE__MAGE_DATUMÄN3Column As ModelColumn(Of System.DateTime, System.DateTime)
      Get
        Return _MAGE__MAGE_DATUMÄN3Column
      End Get
    End Property

    Public ReadOnly Property MAGE__MAGE_DATUMZUColumn As ModelColumn(Of System.DateTime, System.DateTime)
      Get
        Return _MAGE__MAGE_DATUMZUColumn
      End Get
    End Property

    ''' <summary>
    ''' FREIGABEDAT is DateTime and FREIGABEUID, the next property, is String. They are two separate
    ''' columns.
    ''' </summary>
    Public ReadOnly Property MAGE__MAGE_FREIGABEDATColumn As ModelColumn(Of System.DateTime, System.DateTime)
      Get
        Return _MAGE__MAGE_FREIGABEDATColumn
      End Get
    End Property

    Public ReadOnly Property MAGE__MAGE_FREIGABEUIDColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__MAGE_FREIGABEUIDColumn
      End Get
    End Property

    ''' <summary>
    ''' GEPFLLDAT is one of three DateTime columns ending in FLLDAT, next to REGFLLDAT and SQLFLLDAT
    ''' below.
    ''' </summary>
    Public ReadOnly Property MAGE__MAGE_GEPFLLDATColumn As ModelColumn(Of System.DateTime, System.DateTime)
      Get
        Return _MAGE__MAGE_GEPFLLDATColumn
      End Get
    End Property

    ''' <summary>
    ''' ISMUSTERMASKE is typed Integer, so consumers treat it as a number, not a Boolean.
    ''' </summary>
    Public ReadOnly Property MAGE__MAGE_ISMUSTERMASKEColumn As ModelColumn(Of Integer, Integer)
      Get
        Return _MAGE__MAGE_ISMUSTERMASKEColumn
      End Get
    End Property

    Public ReadOnly Property MAGE__MAGE_MUSTERBEZEICHNUNGColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__MAGE_MUSTERBEZEICHNUNGColumn
      End Get
    End Property

    ''' <summary>
    ''' OPKOKY is a String column.
    ''' </summary>
    Public ReadOnly Property MAGE__MAGE_OPKOKYColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__MAGE_OPKOKYColumn
      End Get
    End Property

    ''' <summary>
    ''' QUIERSTELLEN is an Integer column.
    ''' </summary>
    Public ReadOnly Property MAGE__MAGE_QUIERSTELLENColumn As ModelColumn(Of Integer, Integer)
      Get
        Return _MAGE__MAGE_QUIERSTELLENColumn
      End Get
    End Property

    Public ReadOnly Property MAGE__MAGE_RECHKYColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__MAGE_RECHKYColumn
      End Get
    End Property

    Public ReadOnly Property MAGE__MAGE_REGFLLDATColumn As ModelColumn(Of System.DateTime, System.DateTime)
      Get
        Return _MAGE__MAGE_REGFLLDATColumn
      End Get
    End Property

    ''' <summary>
    ''' RGGUTGESCHRIEBEN is separate from RGPO_GUTGESCHRIEBEN, although both are Integer.
    ''' </summary>
    Public ReadOnly Property MAGE__MAGE_RGGUTGESCHRIEBENColumn As ModelColumn(Of Integer, Integer)
      Get
        Return _MAGE__MAGE_RGGUTGESCHRIEBENColumn
      End Get
    End Property

    ''' <summary>
    ''' RGSTORNIERT is separate from RGPO_STORNIERT, although both are Integer.
    ''' </summary>
    Public ReadOnly Property MAGE__MAGE_RGSTORNIERTColumn As ModelColumn(Of Integer, Integer)
      Get
        Return _MAGE__MAGE_RGSTORNIERTColumn
      End Get
    End Property

    ''' <summary>
    ''' SAMMELZHL is an Integer column.
    ''' </summary>
    Public ReadOnly Property MAGE__MAGE_SAMMELZHLColumn As ModelColumn(Of Integer, Integer)
      Get
        Return _MAGE__MAGE_SAMMELZHLColumn
      End Get
    End Property

    Public ReadOnly Property MAGE__MAGE_SQLFLLDATColumn As ModelColumn(Of System.DateTime, System.DateTime)
      Get
        Return _MAGE__MAGE_SQLFLLDATColumn
      End Get
    End Property

    ''' <summary>
    ''' MAGE__MAGE_TAXKY and RGPO_TAXKY are distinct String columns with separate fields.
    ''' </summary>
    Public ReadOnly Property MAGE__MAGE_TAXKYColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__MAGE_TAXKYColumn
      End Get
    End Property

    ''' <summary>
    ''' MAGE__MAGE_USERÄN1 to USERÄN3 and USERZU mirror the RGPO_ user columns by name and type but
    ''' return different fields.
    ''' </summary>
    Public ReadOnly Property MAGE__MAGE_USERÄN1Column As ModelColumn(Of String, String)
      Get
        Return _MAGE__MAGE_USERÄN1Column
      End Get
    End Property

    Public ReadOnly Property MAGE__MAGE_USERÄN2Column As ModelColumn(Of String, String)
      Get
        Return _MAGE__MAGE_USERÄN2Column
      End Get
    End Property

    Public ReadOnly Property MAGE__MAGE_USERÄN3Column As ModelColumn(Of String, String)
      Get
        Return _MAGE__MAGE_USERÄN3Column
      End Get
    End Property

    Public ReadOnly Property MAGE__MAGE_USERZUColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__MAGE_USERZUColumn
      End Get
    End Property

    ''' <summary>
    ''' WÄHRSL contains Ä, so it has the same file-encoding requirement as the other names that use
    ''' that letter.
    ''' </summary>
    Public ReadOnly Property MAGE__MAGE_WÄHRSLColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__MAGE_WÄHRSLColumn
      End Get
    End Property

    ''' <summary>
    ''' ZHLLISTNR is the last MAGE__MAGE_ column. After it come the MAGE__ families, each built from
    ''' the five String suffixes.
    ''' </summary>
    Public ReadOnly Property MAGE__MAGE_ZHLLISTNRColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__MAGE_ZHLLISTNRColumn
      End Get
    End Property

    ''' <summary>
    ''' AMTBETRAGBER_ contains BETRAG in its name, but every member of this family is String, unlike
    ''' the Decimal columns. Any numeric use needs parsing by the caller.
    ''' </summary>
    Public ReadOnly Property MAGE__AMTBETRAGBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__AMTBETRAGBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property MAGE__AMTBETRAGBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__AMTBETRAGBER_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property MAGE__AMTBETRAGBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__AMTBETRAGBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property MAGE__AMTBETRAGBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__AMTBETRAGBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property MAGE__AMTBETRAGBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__AMTBETRAGBER_VALUEQMODEColumn
      End Get
    End Property

    ''' <summary>
    ''' AMTCODEBER_ is another five-member String family.
    ''' </summary>
    Public ReadOnly Property MAGE__AMTCODEBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__AMTCODEBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property MAGE__AMTCODEBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__AMTCODEBER_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property MAGE__AMTCODEBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__AMTCODEBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property MAGE__AMTCODEBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__AMTCODEBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property MAGE__AMTCODEBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__AMTCODEBER_VALUEQMODEColumn
      End Get
    End Property

    ''' <summary>
    ''' AMTFAKTORBER_ is also all String, so any factor read from it arrives as text.
    ''' </summary>
    Public ReadOnly Property MAGE__AMTFAKTORBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__AMTFAKTORBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property MAGE__AMTFAKTORBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__AMTFAKTORBER_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property MAGE__AMTFAKTORBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__AMTFAKTORBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property MAGE__AMTFAKTORBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__AMTFAKTORBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property MAGE__AMTFAKTORBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__AMTFAKTORBER_VALUEQMODEColumn
      End Get
    End Property

    ''' <summary>
    ''' AMTID_ has the same five String suffixes.
    ''' </summary>
    Public ReadOnly Property MAGE__AMTID_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__AMTID_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property MAGE__AMTID_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__AMTID_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property MAGE__AMTID_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__AMTID_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property MAGE__AMTID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__AMTID_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property MAGE__AMTID_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__AMTID_VALUEQMODEColumn
      End Get
    End Property

    ''' <summary>
    ''' The AMTQUIUID_ family has six members, because VALUE1 appears next to VALUE.
    ''' </summary>
    Public ReadOnly Property MAGE__AMTQUIUID_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__AMTQUIUID_VALUEColumn
      End Get
    End Property

    ''' <summary>
    ''' VALUE1 is its own property backed by its own field. It is not an alias for
    ''' MAGE__AMTQUIUID_VALUEColumn.
    ''' </summary>
    Public ReadOnly Property MAGE__AMTQUIUID_VALUE1Column As ModelColumn(Of String, String)
      Get
        Return _MAGE__AMTQUIUID_VALUE1Column
      End Get
    End Property

    Public ReadOnly Property MAGE__AMTQUIUID_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__AMTQUIUID_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property MAGE__AMTQUIUID_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__AMTQUIUID_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property MAGE__AMTQUIUID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__AMTQUIUID_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property MAGE__AMTQUIUID_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__AMTQUIUID_VALUEQMODEColumn
      End Get
    End Property

    ''' <summary>
    ''' AMTZHLART_ has the standard five String suffixes.
    ''' </summary>
    Public ReadOnly Property MAGE__AMTZHLART_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__AMTZHLART_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property MAGE__AMTZHLART_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__AMTZHLART_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property MAGE__AMTZHLART_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__AMTZHLART_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property MAGE__AMTZHLART_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__AMTZHLART_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property MAGE__AMTZHLART_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__AMTZHLART_VALUEQMODEColumn
      End Get
    End Property

    ''' <summary>
    ''' AMTZHLFREIGABE_ has the standard five String suffixes.
    ''' </summary>
    Public ReadOnly Property MAGE__AMTZHLFREIGABE_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__AMTZHLFREIGABE_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property MAGE__AMTZHLFREIGABE_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__AMTZHLFREIGABE_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property MAGE__AMTZHLFREIGABE_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__AMTZHLFREIGABE_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property MAGE__AMTZHLFREIGABE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__AMTZHLFREIGABE_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property MAGE__AMTZHLFREIGABE_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__AMTZHLFREIGABE_VALUEQMODEColumn
      End Get
    End Property

    ''' <summary>
    ''' Like AMTQUIUID_, the AMTZHLUID_ family has six members, including VALUE1.
    ''' </summary>
    Public ReadOnly Property MAGE__AMTZHLUID_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__AMTZHLUID_VALUEColumn
      End Get
    End Property

    ''' <summary>
    ''' A separate field backs this VALUE1 column. It does not share storage with
    ''' MAGE__AMTZHLUID_VALUEColumn.
    ''' </summary>
    Public ReadOnly Property MAGE__AMTZHLUID_VALUE1Column As ModelColumn(Of String, String)
      Get
        Return _MAGE__AMTZHLUID_VALUE1Column
      End Get
    End Property

    Public ReadOnly Property MAGE__AMTZHLUID_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__AMTZHLUID_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property MAGE__AMTZHLUID_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__AMTZHLUID_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property MAGE__AMTZHLUID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__AMTZHLUID_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property MAGE__AMTZHLUID_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__AMTZHLUID_VALUEQMODEColumn
      End Get
    End Property

    ''' <summary>
    ''' GEPABRSTUFE_ and REGABRSTUFE_ below form two parallel five-member String families.
    ''' </summary>
    Public ReadOnly Property MAGE__GEPABRSTUFE_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__GEPABRSTUFE_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property MAGE__GEPABRSTUFE_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__GEPABRSTUFE_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property MAGE__GEPABRSTUFE_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__GEPABRSTUFE_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property MAGE__GEPABRSTUFE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__GEPABRSTUFE_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property MAGE__GEPABRSTUFE_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__GEPABRSTUFE_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property MAGE__REGABRSTUFE_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__REGABRSTUFE_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property MAGE__REGABRSTUFE_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__REGABRSTUFE_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property MAGE__REGABRSTUFE_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__REGABRSTUFE_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property MAGE__REGABRSTUFE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__REGABRSTUFE_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property MAGE__REGABRSTUFE_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__REGABRSTUFE_VALUEQMODEColumn
      End Get
    End Property

    ''' <summary>
    ''' USERDATAENIDBER has two families, one based on _ID and one on _VALUE, and each carries DB,
    ''' FIC and INFOCONDPARAM variants.
    ''' </summary>
    Public ReadOnly Property MAGE__USERDATAENIDBER_IDColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__USERDATAENIDBER_IDColumn
      End Get
    End Property

    Public ReadOnly Property MAGE__USERDATAENIDBER_IDDBColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__USERDATAENIDBER_IDDBColumn
      End Get
    End Property

    Public ReadOnly Property MAGE__USERDATAENIDBER_IDFICColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__USERDATAENIDBER_IDFICColumn
      End Get
    End Property

    Public ReadOnly Property MAGE__USERDATAENIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__USERDATAENIDBER_IDINFOCONDPARAMColumn
      End Get
    End Property

    ''' <summary>
    ''' QMODE closes the _ID family with five members.
    ''' </summary>
    Public ReadOnly Property MAGE__USERDATAENIDBER_IDQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__USERDATAENIDBER_IDQMODEColumn
      End Get
    End Property

    ''' <summary>
    ''' The _VALUE family of USERDATAENIDBER starts here, separate from the _ID family above.
    ''' </summary>
    Public ReadOnly Property MAGE__USERDATAENIDBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__USERDATAENIDBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property MAGE__USERDATAENIDBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__USERDATAENIDBER_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property MAGE__USERDATAENIDBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__USERDATAENIDBER_VALUEFICColumn
      End Get
    End Property

    ''' <summary>
    ''' This is the last column in the region. The _VALUE family of USERDATAENIDBER has four
    ''' members, and no VALUEQMODE property for it appears here, unlike the _ID family.
    ''' </summary>
    Public ReadOnly Property MAGE__USERDATAENIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _MAGE__USERDATAENIDBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

#End Region

  End Class

End Namespace
