' Exposes the columns of the ADRSView model view as typed read-only properties, so callers reach
' each column through a compile-time checked member. Each getter hands back its matching
' underscore-prefixed field unchanged: nothing is created, cached or checked here, so a property
' yields whatever the field holds at the moment of the call, Nothing included. The properties
' share no state with one another and need no call order among themselves. The columns form one
' ADRS_ block and then prefixed groups whose members differ only by suffixes such as _VALUE,
' _VALUEDB, _VALUEFIC, _VALUEINFOCONDPARAM and _VALUEQMODE.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.ADRS
Partial Public Class ADRSView
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Column Properties"
    ''' <summary>
    ''' Every property in this region has the same shape: ReadOnly, with a Get that returns the
    ''' field named by an underscore plus the property name, so ADRS_ADRMEMOColumn returns
    ''' _ADRS_ADRMEMOColumn. Keep that pairing when adding or renaming a column. A property wired to
    ''' a neighbouring field of the same type still compiles and would silently hand out the wrong
    ''' column. In every property here both type arguments of ModelColumn are the same type.
    ''' </summary>
    Public ReadOnly Property ADRS_ADRMEMOColumn As ModelColumn(Of String, String)
        Get
            Return _ADRS_ADRMEMOColumn
        End Get
    End Property
    ''' <summary>
    ''' The numeric columns use Double or Decimal, and the two must not be swapped casually. A
    ''' Decimal sum such as 0.1D + 0.2D gives exactly 0.3, while the same sum in Double gives
    ''' 0.30000000000000004. Changing this column's type arguments changes the property's type, and
    ''' every caller declared against ModelColumn(Of Double, Double) stops compiling.
    ''' </summary>
    Public ReadOnly Property ADRS_ALLGZHLZIELColumn As ModelColumn(Of Double, Double)
        Get
            Return _ADRS_ALLGZHLZIELColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_ALTERKEYColumn As ModelColumn(Of String, String)
        Get
            Return _ADRS_ALTERKEYColumn
        End Get
    End Property
    ''' <summary>
    ''' Integer columns are 32-bit, ranging from -2,147,483,648 to 2,147,483,647. Moving a value
    ''' into one of them from a Double column such as ADRS_ANZMAHNColumn needs a conversion, and
    ''' VB's CInt rounds halves to even: CInt(2.5) is 2 and CInt(3.5) is 4.
    ''' </summary>
    Public ReadOnly Property ADRS_ANSICHTP01KURZColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _ADRS_ANSICHTP01KURZColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_ANZMAHNColumn As ModelColumn(Of Double, Double)
        Get
            Return _ADRS_ANZMAHNColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_AUFBREGSLColumn As ModelColumn(Of String, String)
        Get
            Return _ADRS_AUFBREGSLColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_AUFBREGSLTAXColumn As ModelColumn(Of String, String)
        Get
            Return _ADRS_AUFBREGSLTAXColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_BEREICHColumn As ModelColumn(Of String, String)
        Get
            Return _ADRS_BEREICHColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_CHARSETColumn As ModelColumn(Of String, String)
        Get
            Return _ADRS_CHARSETColumn
        End Get
    End Property
    ''' <summary>
    ''' The identifier contains a non-ASCII letter, Ä. The source file's encoding has to keep that
    ''' character intact, or the property and its field are renamed and callers no longer bind. The
    ''' three numbered variants are separate properties backed by separate fields, and nothing ties
    ''' them together.
    ''' </summary>
    Public ReadOnly Property ADRS_DATUMÄN1Column As ModelColumn(Of Date, Date)
        Get
            Return _ADRS_DATUMÄN1Column
        End Get
    End Property
    Public ReadOnly Property ADRS_DATUMÄN2Column As ModelColumn(Of Date, Date)
        Get
            Return _ADRS_DATUMÄN2Column
        End Get
    End Property
    Public ReadOnly Property ADRS_DATUMÄN3Column As ModelColumn(Of Date, Date)
        Get
            Return _ADRS_DATUMÄN3Column
        End Get
    End Property
    ''' <summary>
    ''' The Date columns are typed with the non-nullable Date structure rather than Nullable(Of
    ''' Date). Switching to a nullable type changes the property type for every caller.
    ''' </summary>
    Public ReadOnly Property ADRS_DATUMZUColumn As ModelColumn(Of Date, Date)
        Get
            Return _ADRS_DATUMZUColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_DEBITNRColumn As ModelColumn(Of String, String)
        Get
            Return _ADRS_DEBITNRColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_DEBITNRBEIColumn As ModelColumn(Of String, String)
        Get
            Return _ADRS_DEBITNRBEIColumn
        End Get
    End Property
    ''' <summary>
    ''' The DEB/KRE columns pair up with matching types: DEBITNR and KREDITNR, DEBITNRBEI and
    ''' KREDITNRBEI, DEBITORKZ and KREDITORKZ, DEBKTOBLJAHRESW and KREKTOBLJAHRESW, DEBWAEHRSL and
    ''' KREWAEHRSL, DEBWBERECH and KREWBERECH, and DEBWBERECHEINH and KREWBERECHEINH. Code that
    ''' handles both sides through shared logic depends on that match. Changing one member's type
    ''' without its partner breaks it.
    ''' </summary>
    Public ReadOnly Property ADRS_DEBITORKZColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _ADRS_DEBITORKZColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_DEBKTOBLJAHRESWColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _ADRS_DEBKTOBLJAHRESWColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_DEBWAEHRSLColumn As ModelColumn(Of String, String)
        Get
            Return _ADRS_DEBWAEHRSLColumn
        End Get
    End Property
    ''' <summary>
    ''' This Decimal column and the String column ADRS_DEBWBERECHEINHColumn that follows are
    ''' independent properties. Nothing here links the two values or keeps them consistent, so any
    ''' code that reads them as a pair has to fetch both columns itself.
    ''' </summary>
    Public ReadOnly Property ADRS_DEBWBERECHColumn As ModelColumn(Of Decimal, Decimal)
        Get
            Return _ADRS_DEBWBERECHColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_DEBWBERECHEINHColumn As ModelColumn(Of String, String)
        Get
            Return _ADRS_DEBWBERECHEINHColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_DTAEXTRABEGUENNAMEColumn As ModelColumn(Of String, String)
        Get
            Return _ADRS_DTAEXTRABEGUENNAMEColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_DTAEXTRABEGUENPLZORTColumn As ModelColumn(Of String, String)
        Get
            Return _ADRS_DTAEXTRABEGUENPLZORTColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_DTAEXTRABEGUENSTRASSEColumn As ModelColumn(Of String, String)
        Get
            Return _ADRS_DTAEXTRABEGUENSTRASSEColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_EUSTEUERIDColumn As ModelColumn(Of String, String)
        Get
            Return _ADRS_EUSTEUERIDColumn
        End Get
    End Property
    ''' <summary>
    ''' This is the only column whose type argument is an array, Byte(). Because arrays are
    ''' reference types, comparing two values from it with = or Equals compares references, not
    ''' contents. Use a byte-by-byte comparison such as SequenceEqual when checking whether the
    ''' content changed.
    ''' </summary>
    Public ReadOnly Property ADRS_IMAGEColumn As ModelColumn(Of Byte(), Byte())
        Get
            Return _ADRS_IMAGEColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_KNDCDRGALLGFBRIEFColumn As ModelColumn(Of String, String)
        Get
            Return _ADRS_KNDCDRGALLGFBRIEFColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_KNDCDRGTAXFBRIEFColumn As ModelColumn(Of String, String)
        Get
            Return _ADRS_KNDCDRGTAXFBRIEFColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_KREACColumn As ModelColumn(Of String, String)
        Get
            Return _ADRS_KREACColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_KREDITNRColumn As ModelColumn(Of String, String)
        Get
            Return _ADRS_KREDITNRColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_KREDITNRBEIColumn As ModelColumn(Of String, String)
        Get
            Return _ADRS_KREDITNRBEIColumn
        End Get
    End Property
    ''' <summary>
    ''' ADRS_KREDITORKZColumn mirrors ADRS_DEBITORKZColumn, and both are Integer.
    ''' </summary>
    Public ReadOnly Property ADRS_KREDITORKZColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _ADRS_KREDITORKZColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_KREKTOBLJAHRESWColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _ADRS_KREKTOBLJAHRESWColumn
        End Get
    End Property
    ''' <summary>
    ''' Decimal, like the other amount-style columns in the KRE block (KREVOLGRBETR and KREWBERECH).
    ''' The neighbouring ADRS_KREVOLGRANZColumn and ADRS_KREZHLZIELColumn are Double, so the KRE
    ''' block mixes both numeric types.
    ''' </summary>
    Public ReadOnly Property ADRS_KRESKONTOPZColumn As ModelColumn(Of Decimal, Decimal)
        Get
            Return _ADRS_KRESKONTOPZColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_KRESKTONRColumn As ModelColumn(Of String, String)
        Get
            Return _ADRS_KRESKTONRColumn
        End Get
    End Property
    ''' <summary>
    ''' This Double column sits next to the Decimal column ADRS_KREVOLGRBETRColumn. Code that reads
    ''' a run of columns through one numeric type has to convert per column. Converting Decimal to
    ''' Double widens implicitly and can lose digits past roughly 15 to 17 significant figures.
    ''' Converting Double to Decimal needs an explicit CDec and throws OverflowException for values
    ''' beyond Decimal's range of about 7.9E28.
    ''' </summary>
    Public ReadOnly Property ADRS_KREVOLGRANZColumn As ModelColumn(Of Double, Double)
        Get
            Return _ADRS_KREVOLGRANZColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_KREVOLGRBETRColumn As ModelColumn(Of Decimal, Decimal)
        Get
            Return _ADRS_KREVOLGRBETRColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_KREVSTSLColumn As ModelColumn(Of String, String)
        Get
            Return _ADRS_KREVSTSLColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_KREWAEHRSLColumn As ModelColumn(Of String, String)
        Get
            Return _ADRS_KREWAEHRSLColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_KREWBERECHColumn As ModelColumn(Of Decimal, Decimal)
        Get
            Return _ADRS_KREWBERECHColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_KREWBERECHEINHColumn As ModelColumn(Of String, String)
        Get
            Return _ADRS_KREWBERECHEINHColumn
        End Get
    End Property
    ''' <summary>
    ''' This Integer column has no DEB counterpart in the DEB/KRE pairs. Symmetric debit/credit
    ''' handling therefore cannot iterate pairs blindly and has to treat this column on its own.
    ''' </summary>
    Public ReadOnly Property ADRS_KREWBERECHENTFColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _ADRS_KREWBERECHENTFColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_KREZHLZIELColumn As ModelColumn(Of Double, Double)
        Get
            Return _ADRS_KREZHLZIELColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_KRZNAMEColumn As ModelColumn(Of String, String)
        Get
            Return _ADRS_KRZNAMEColumn
        End Get
    End Property
    ''' <summary>
    ''' Another Integer column. The overflow limits noted at ADRS_ANSICHTP01KURZColumn apply:
    ''' arithmetic that exceeds 2,147,483,647 throws OverflowException in VB unless integer overflow
    ''' checks are turned off for the project.
    ''' </summary>
    Public ReadOnly Property ADRS_LENLFDNRColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _ADRS_LENLFDNRColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_LIEFADRColumn As ModelColumn(Of String, String)
        Get
            Return _ADRS_LIEFADRColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_LZHLGBETRColumn As ModelColumn(Of Decimal, Decimal)
        Get
            Return _ADRS_LZHLGBETRColumn
        End Get
    End Property
    ''' <summary>
    ''' ADRS_LZHLGDATUMColumn and ADRS_LZTMAHNDATColumn are Date columns like the DATUMÄN and
    ''' DATUMZU group. ADRS_LZHLGBETRColumn above is Decimal, so the three LZ columns span two
    ''' types.
    ''' </summary>
    Public ReadOnly Property ADRS_LZHLGDATUMColumn As ModelColumn(Of Date, Date)
        Get
            Return _ADRS_LZHLGDATUMColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_LZTMAHNDATColumn As ModelColumn(Of Date, Date)
        Get
            Return _ADRS_LZTMAHNDATColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_MAHNENTFColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _ADRS_MAHNENTFColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_MAHNFBRIEFColumn As ModelColumn(Of String, String)
        Get
            Return _ADRS_MAHNFBRIEFColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_MAHNMITRGColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _ADRS_MAHNMITRGColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_MASKBEZColumn As ModelColumn(Of String, String)
        Get
            Return _ADRS_MASKBEZColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_MWSTColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _ADRS_MWSTColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_NATPERSONColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _ADRS_NATPERSONColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_ORTColumn As ModelColumn(Of String, String)
        Get
            Return _ADRS_ORTColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_ORTPOSTFACHColumn As ModelColumn(Of String, String)
        Get
            Return _ADRS_ORTPOSTFACHColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_PERBEZColumn As ModelColumn(Of String, String)
        Get
            Return _ADRS_PERBEZColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_PKEYColumn As ModelColumn(Of String, String)
        Get
            Return _ADRS_PKEYColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_PLZColumn As ModelColumn(Of String, String)
        Get
            Return _ADRS_PLZColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_PLZPOSTFACHColumn As ModelColumn(Of String, String)
        Get
            Return _ADRS_PLZPOSTFACHColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_POSTADRColumn As ModelColumn(Of String, String)
        Get
            Return _ADRS_POSTADRColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_POSTFACHColumn As ModelColumn(Of String, String)
        Get
            Return _ADRS_POSTFACHColumn
        End Get
    End Property
    ''' <summary>
    ''' ADRS_RGTXINBWSLColumn is Integer although most neighbouring columns ending in SL are String
    ''' (AUFBREGSL, DEBWAEHRSL, KREVSTSL, KREWAEHRSL). Do not infer the type from the suffix; check
    ''' the property's declared type arguments.
    ''' </summary>
    Public ReadOnly Property ADRS_RGTXINBWSLColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _ADRS_RGTXINBWSLColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_SRECFBRIEFColumn As ModelColumn(Of String, String)
        Get
            Return _ADRS_SRECFBRIEFColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_STANDDATUMColumn As ModelColumn(Of Date, Date)
        Get
            Return _ADRS_STANDDATUMColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_STRASSEColumn As ModelColumn(Of String, String)
        Get
            Return _ADRS_STRASSEColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_TAXZHLZIELColumn As ModelColumn(Of Double, Double)
        Get
            Return _ADRS_TAXZHLZIELColumn
        End Get
    End Property
    ''' <summary>
    ''' ADRS_TAXZHLZIELColumn is Double, while the three columns sharing its stem (FLL0, MAX, RGDT)
    ''' are Integer. A value copied from the Double column into one of them needs the explicit
    ''' conversion and half-to-even rounding described at ADRS_ANSICHTP01KURZColumn.
    ''' </summary>
    Public ReadOnly Property ADRS_TAXZHLZIELFLL0Column As ModelColumn(Of Integer, Integer)
        Get
            Return _ADRS_TAXZHLZIELFLL0Column
        End Get
    End Property
    Public ReadOnly Property ADRS_TAXZHLZIELMAXColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _ADRS_TAXZHLZIELMAXColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_TAXZHLZIELRGDTColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _ADRS_TAXZHLZIELRGDTColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_UNIFLDColumn As ModelColumn(Of String, String)
        Get
            Return _ADRS_UNIFLDColumn
        End Get
    End Property
    ''' <summary>
    ''' The USERÄN1 to USERÄN3 and USERZU columns form a set of four that parallels DATUMÄN1 to
    ''' DATUMÄN3 and DATUMZU. The USER set is String and the DATUM set is Date. As with the DATUM
    ''' identifiers, the Ä must survive the file's encoding.
    ''' </summary>
    Public ReadOnly Property ADRS_USERÄN1Column As ModelColumn(Of String, String)
        Get
            Return _ADRS_USERÄN1Column
        End Get
    End Property
    Public ReadOnly Property ADRS_USERÄN2Column As ModelColumn(Of String, String)
        Get
            Return _ADRS_USERÄN2Column
        End Get
    End Property
    Public ReadOnly Property ADRS_USERÄN3Column As ModelColumn(Of String, String)
        Get
            Return _ADRS_USERÄN3Column
        End Get
    End Property
    Public ReadOnly Property ADRS_USERZUColumn As ModelColumn(Of String, String)
        Get
            Return _ADRS_USERZUColumn
        End Get
    End Property
    ''' <summary>
    ''' The third identifier in this block with a non-ASCII letter. Renaming it, for example to
    ''' plain ASCII, changes the public member name that callers compile against.
    ''' </summary>
    Public ReadOnly Property ADRS_UZPRÄFIXColumn As ModelColumn(Of String, String)
        Get
            Return _ADRS_UZPRÄFIXColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_VSTColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _ADRS_VSTColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_WARNSTGRColumn As ModelColumn(Of Double, Double)
        Get
            Return _ADRS_WARNSTGRColumn
        End Get
    End Property
    ''' <summary>
    ''' Both WBERAUFSCHLNUR columns are Integer and are exposed independently. Nothing here enforces
    ''' any relation between their values.
    ''' </summary>
    Public ReadOnly Property ADRS_WBERAUFSCHLNURAUSLColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _ADRS_WBERAUFSCHLNURAUSLColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_WBERAUFSCHLNURFWColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _ADRS_WBERAUFSCHLNURFWColumn
        End Get
    End Property
    ''' <summary>
    ''' ADRS_ZUSERINNBEZColumn is String and ADRS_ZUSERINNZEITColumn is Integer, so the two ZUSERINN
    ''' columns differ in type despite the shared stem.
    ''' </summary>
    Public ReadOnly Property ADRS_ZUSERINNBEZColumn As ModelColumn(Of String, String)
        Get
            Return _ADRS_ZUSERINNBEZColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_ZUSERINNZEITColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _ADRS_ZUSERINNZEITColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_ZUWBLANDColumn As ModelColumn(Of String, String)
        Get
            Return _ADRS_ZUWBLANDColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_ZUWNAMEColumn As ModelColumn(Of String, String)
        Get
            Return _ADRS_ZUWNAMEColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_ZUWTITELColumn As ModelColumn(Of String, String)
        Get
            Return _ADRS_ZUWTITELColumn
        End Get
    End Property
    Public ReadOnly Property ADRS_ZUWVORNAMEColumn As ModelColumn(Of String, String)
        Get
            Return _ADRS_ZUWVORNAMEColumn
        End Get
    End Property
    ''' <summary>
    ''' From here on, columns are grouped by prefix, and most groups repeat one five-member shape:
    ''' _VALUE, _VALUEDB, _VALUEFIC, _VALUEINFOCONDPARAM and _VALUEQMODE, all String. When adding a
    ''' group, keep all five suffixes with String types so code that walks the suffixes per prefix
    ''' finds each member.
    ''' </summary>
    Public ReadOnly Property ANSVOR_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _ANSVOR_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property ANSVOR_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _ANSVOR_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property ANSVOR_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _ANSVOR_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property ANSVOR_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _ANSVOR_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property ANSVOR_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _ANSVOR_VALUEQMODEColumn
        End Get
    End Property
    ''' <summary>
    ''' BABREDE and BANREDE differ by a single letter, and both expose the same five suffixes with
    ''' the same String types. A mix-up between them compiles cleanly, so check the prefix letter by
    ''' letter when wiring either group.
    ''' </summary>
    Public ReadOnly Property BABREDE_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _BABREDE_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property BABREDE_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _BABREDE_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property BABREDE_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _BABREDE_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property BABREDE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _BABREDE_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property BABREDE_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _BABREDE_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property BANREDE_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _BANREDE_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property BANREDE_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _BANREDE_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property BANREDE_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _BANREDE_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property BANREDE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _BANREDE_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property BANREDE_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _BANREDE_VALUEQMODEColumn
        End Get
    End Property
    ''' <summary>
    ''' BULA_ and DEBITORGR_ follow the five-suffix String shape exactly.
    ''' </summary>
    Public ReadOnly Property BULA_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _BULA_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property BULA_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _BULA_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property BULA_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _BULA_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property BULA_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _BULA_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property BULA_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _BULA_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property DEBITORGR_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _DEBITORGR_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property DEBITORGR_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _DEBITORGR_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property DEBITORGR_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _DEBITORGR_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property DEBITORGR_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _DEBITORGR_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property DEBITORGR_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _DEBITORGR_VALUEQMODEColumn
        End Get
    End Property
    ''' <summary>
    ''' GESCHLECHT extends the five-suffix shape with VALUE1 to VALUE5, giving ten columns. Code
    ''' that assumes five members per prefix misses these extra columns.
    ''' </summary>
    Public ReadOnly Property GESCHLECHT_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _GESCHLECHT_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property GESCHLECHT_VALUE1Column As ModelColumn(Of String, String)
        Get
            Return _GESCHLECHT_VALUE1Column
        End Get
    End Property
    Public ReadOnly Property GESCHLECHT_VALUE2Column As ModelColumn(Of String, String)
        Get
            Return _GESCHLECHT_VALUE2Column
        End Get
    End Property
    Public ReadOnly Property GESCHLECHT_VALUE3Column As ModelColumn(Of String, String)
        Get
            Return _GESCHLECHT_VALUE3Column
        End Get
    End Property
    ''' <summary>
    ''' VALUE4 is the only Double in the GESCHLECHT group; all its other members are String. Generic
    ''' handling that casts every member of a prefixed group to ModelColumn(Of String, String) fails
    ''' at run time on this one.
    ''' </summary>
    Public ReadOnly Property GESCHLECHT_VALUE4Column As ModelColumn(Of Double, Double)
        Get
            Return _GESCHLECHT_VALUE4Column
        End Get
    End Property
    Public ReadOnly Property GESCHLECHT_VALUE5Column As ModelColumn(Of String, String)
        Get
            Return _GESCHLECHT_VALUE5Column
        End Get
    End Property
    Public ReadOnly Property GESCHLECHT_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _GESCHLECHT_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property GESCHLECHT_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _GESCHLECHT_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property GESCHLECHT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _GESCHLECHT_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property GESCHLECHT_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _GESCHLECHT_VALUEQMODEColumn
        End Get
    End Property
    ''' <summary>
    ''' KREWBERGRUNDNB_ returns to the plain five-suffix String shape.
    ''' </summary>
    Public ReadOnly Property KREWBERGRUNDNB_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _KREWBERGRUNDNB_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property KREWBERGRUNDNB_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _KREWBERGRUNDNB_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property KREWBERGRUNDNB_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _KREWBERGRUNDNB_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property KREWBERGRUNDNB_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _KREWBERGRUNDNB_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property KREWBERGRUNDNB_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _KREWBERGRUNDNB_VALUEQMODEColumn
        End Get
    End Property
    ''' <summary>
    ''' LANDSL adds only VALUE1 and VALUE2 to the five suffixes, for seven String columns. This
    ''' differs from the VALUE1 to VALUE5 extension used by GESCHLECHT and NUMERUS.
    ''' </summary>
    Public ReadOnly Property LANDSL_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _LANDSL_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property LANDSL_VALUE1Column As ModelColumn(Of String, String)
        Get
            Return _LANDSL_VALUE1Column
        End Get
    End Property
    Public ReadOnly Property LANDSL_VALUE2Column As ModelColumn(Of String, String)
        Get
            Return _LANDSL_VALUE2Column
        End Get
    End Property
    Public ReadOnly Property LANDSL_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _LANDSL_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property LANDSL_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _LANDSL_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property LANDSL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _LANDSL_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property LANDSL_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _LANDSL_VALUEQMODEColumn
        End Get
    End Property
    ''' <summary>
    ''' NUMERUS mirrors GESCHLECHT exactly: the same ten suffixes, with every member String except
    ''' VALUE4.
    ''' </summary>
    Public ReadOnly Property NUMERUS_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _NUMERUS_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property NUMERUS_VALUE1Column As ModelColumn(Of String, String)
        Get
            Return _NUMERUS_VALUE1Column
        End Get
    End Property
    Public ReadOnly Property NUMERUS_VALUE2Column As ModelColumn(Of String, String)
        Get
            Return _NUMERUS_VALUE2Column
        End Get
    End Property
    Public ReadOnly Property NUMERUS_VALUE3Column As ModelColumn(Of String, String)
        Get
            Return _NUMERUS_VALUE3Column
        End Get
    End Property
    ''' <summary>
    ''' As in GESCHLECHT, VALUE4 here is Double. Any change to one of these two groups' column types
    ''' should be made in the other as well to keep the mirrored shape intact.
    ''' </summary>
    Public ReadOnly Property NUMERUS_VALUE4Column As ModelColumn(Of Double, Double)
        Get
            Return _NUMERUS_VALUE4Column
        End Get
    End Property
    Public ReadOnly Property NUMERUS_VALUE5Column As ModelColumn(Of String, String)
        Get
            Return _NUMERUS_VALUE5Column
        End Get
    End Property
    Public ReadOnly Property NUMERUS_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _NUMERUS_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property NUMERUS_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _NUMERUS_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property NUMERUS_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _NUMERUS_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property NUMERUS_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _NUMERUS_VALUEQMODEColumn
        End Get
    End Property
    ''' <summary>
    ''' PERSART_, SATZTYP_ and SPRSL_ each follow the five-suffix String shape without numbered
    ''' extensions.
    ''' </summary>
    Public ReadOnly Property PERSART_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _PERSART_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property PERSART_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _PERSART_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property PERSART_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _PERSART_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property PERSART_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _PERSART_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property PERSART_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _PERSART_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property SATZTYP_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _SATZTYP_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property SATZTYP_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _SATZTYP_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property SATZTYP_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _SATZTYP_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property SATZTYP_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _SATZTYP_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property SATZTYP_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _SATZTYP_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property SPRSL_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _SPRSL_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property SPRSL_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _SPRSL_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property SPRSL_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _SPRSL_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property SPRSL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _SPRSL_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property SPRSL_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _SPRSL_VALUEQMODEColumn
        End Get
    End Property
    ''' <summary>
    ''' STATUS exposes only its _VALUE column, unlike every other prefixed group above. Code that
    ''' iterates the DB, FIC, INFOCONDPARAM and QMODE suffixes per prefix has to skip STATUS rather
    ''' than expect those members.
    ''' </summary>
    Public ReadOnly Property STATUS_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _STATUS_VALUEColumn
        End Get
    End Property
#End Region 'Column Properties

End Class
End Namespace
