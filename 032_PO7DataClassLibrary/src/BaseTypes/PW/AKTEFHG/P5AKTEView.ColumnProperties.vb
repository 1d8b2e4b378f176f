Option Explicit On

Imports ObroFen
Imports PatConstants
Imports ObroFen.Interfaces
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.PW.AKTEFHG


    Partial Public Class P5AKTEView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Specialized Dataaccess"

#Region "Properties"

        ''' <summary>
        ''' The P5AKTE_ columns belong to the core record, and their value types differ: String,
        ''' Int64, Int16, Integer, Long and DateTime. A caller must use the type given on each
        ''' property. For example, P5AKTE_HAKTE is Int16 while P5AKTE_AKFAMLEV is Int64. Every
        ''' property here is read-only and returns its column object without building anything.
        ''' </summary>
        Public ReadOnly Property P5AKTE_AKFAMGRUColumn() As ModelColumn(Of String, String)
            Get
                Return _P5AKTE_AKFAMGRUColumn
            End Get
        End Property

        ''' <summary>
        ''' In every column property of this class both type arguments of ModelColumn name the same
        ''' type, here Int64 twice, and a new property should keep its two arguments paired the same
        ''' way.
        ''' </summary>
        Public ReadOnly Property P5AKTE_AKFAMLEVColumn() As ModelColumn(Of Int64, Int64)
            Get
                ' The getter hands back its backing field as it stands, with no null check and no
                ' lazy creation, so a call made before that field is assigned yields Nothing.
                Return _P5AKTE_AKFAMLEVColumn
            End Get
        End Property

        ''' <summary>
        ''' AKFAMPARENT holds text while AKFAMLEV just above is Int64, so relating the two needs an
        ''' explicit conversion; for example the text "12" must pass through CLng before it can
        ''' equal the number 12.
        ''' </summary>
        Public ReadOnly Property P5AKTE_AKFAMPARENTColumn() As ModelColumn(Of String, String)
            Get
                Return _P5AKTE_AKFAMPARENTColumn
            End Get
        End Property

        ''' <summary>
        ''' With VB's default overflow checking, adding two Int64 values whose sum passes
        ''' 9,223,372,036,854,775,807 throws OverflowException rather than wrapping round to a
        ''' negative number.
        ''' </summary>
        Public ReadOnly Property P5AKTE_AKFAMPOSANFColumn() As ModelColumn(Of Int64, Int64)
            Get
                Return _P5AKTE_AKFAMPOSANFColumn
            End Get
        End Property

        ''' <summary>
        ''' AKFAMPOSANFUEBW has the same Int64 type as AKFAMPOSANF, so values move between these two
        ''' columns with no conversion and no loss of range.
        ''' </summary>
        Public ReadOnly Property P5AKTE_AKFAMPOSANFUEBWColumn() As ModelColumn(Of Int64, Int64)
            Get
                Return _P5AKTE_AKFAMPOSANFUEBWColumn
            End Get
        End Property

        ''' <summary>
        ''' AKFAMREL, AKFAMSL and AKFAMSLUEBW are String although AKFAMLEV and AKFAMPOSANF share
        ''' their prefix as Int64, so code that handles the whole AKFAM prefix cannot treat it as
        ''' one type.
        ''' </summary>
        Public ReadOnly Property P5AKTE_AKFAMRELColumn() As ModelColumn(Of String, String)
            Get
                Return _P5AKTE_AKFAMRELColumn
            End Get
        End Property

        Public ReadOnly Property P5AKTE_AKFAMSLColumn() As ModelColumn(Of String, String)
            Get
                Return _P5AKTE_AKFAMSLColumn
            End Get
        End Property

        ''' <summary>
        ''' AKFAMSLUEBW is String while AKFAMPOSANFUEBW is Int64, so the two UEBW-suffixed columns
        ''' cannot share a single typed variable.
        ''' </summary>
        Public ReadOnly Property P5AKTE_AKFAMSLUEBWColumn() As ModelColumn(Of String, String)
            Get
                Return _P5AKTE_AKFAMSLUEBWColumn
            End Get
        End Property

        Public ReadOnly Property P5AKTE_AKFAMVG11Column() As ModelColumn(Of String, String)
            Get
                ' VB identifiers are case-insensitive, so p5akte_akfamvg11Column binds to this
                ' property as well, but every letter and the digits 11 must still match.
                Return _P5AKTE_AKFAMVG11Column
            End Get
        End Property

        Public ReadOnly Property P5AKTE_AKTYColumn() As ModelColumn(Of String, String)
            Get
                Return _P5AKTE_AKTYColumn
            End Get
        End Property

        Public ReadOnly Property P5AKTE_ALTESUZColumn() As ModelColumn(Of String, String)
            Get
                Return _P5AKTE_ALTESUZColumn
            End Get
        End Property

        Public ReadOnly Property P5AKTE_ALTPKEYColumn() As ModelColumn(Of String, String)
            Get
                ' ALTPKEY is String like PKEY further down, while ALTPKEYDAT directly below, which
                ' shares its stem, is DateTime.
                Return _P5AKTE_ALTPKEYColumn
            End Get
        End Property

        Public ReadOnly Property P5AKTE_ALTPKEYDATColumn() As ModelColumn(Of DateTime, DateTime)
            Get
                ' DateTime is a structure, and assigning Nothing to it in VB gives
                ' DateTime.MinValue rather than a null, so an absent date cannot be detected with
                ' an Is Nothing test on the value alone.
                Return _P5AKTE_ALTPKEYDATColumn
            End Get
        End Property

        ''' <summary>
        ''' In VB, Long is the same 64-bit type as the Int64 used by the other counters, so the two
        ''' spellings are interchangeable. ANSICHTC07 below is Integer (32-bit), so values above
        ''' 2,147,483,647 do not fit it.
        ''' </summary>
        Public ReadOnly Property P5AKTE_ANSICHTC01Column() As ModelColumn(Of Long, Long)
            Get
                Return _P5AKTE_ANSICHTC01Column
            End Get
        End Property

        ''' <summary>
        ''' Within the P5AKTE_ columns this is the only one typed Integer, while its ANSICHTC01
        ''' neighbour is Long, so a shared helper for the two needs the wider type.
        ''' </summary>
        Public ReadOnly Property P5AKTE_ANSICHTC07Column() As ModelColumn(Of Integer, Integer)
            Get
                Return _P5AKTE_ANSICHTC07Column
            End Get
        End Property

        Public ReadOnly Property P5AKTE_ANTEILBERColumn() As ModelColumn(Of String, String)
            Get
                Return _P5AKTE_ANTEILBERColumn
            End Get
        End Property

        ''' <summary>
        ''' This is one of several Int16 columns (ANTFAKMAN, BETEILNMAN, HAKTE, PRIOANZMAN,
        ''' PRIOAZISUZ, SENIOANZMAN, UAKTE). Their range is -32,768 to 32,767, far narrower than the
        ''' Int64 columns beside them.
        ''' </summary>
        Public ReadOnly Property P5AKTE_ANTFAKMANColumn() As ModelColumn(Of Int16, Int16)
            Get
                Return _P5AKTE_ANTFAKMANColumn
            End Get
        End Property

        Public ReadOnly Property P5AKTE_AUFTRDATColumn() As ModelColumn(Of DateTime, DateTime)
            Get
                ' DateTime equality compares only the tick count and ignores Kind, so a local
                ' value and a UTC value that carry the same ticks compare equal even though they
                ' name different instants.
                Return _P5AKTE_AUFTRDATColumn
            End Get
        End Property

        Public ReadOnly Property P5AKTE_BENDATUMBERColumn() As ModelColumn(Of String, String)
            Get
                ' BENDATUMBER is String, not DateTime, so its values order by character rather
                ' than by number; for example "10" sorts before "9".
                Return _P5AKTE_BENDATUMBERColumn
            End Get
        End Property

        Public ReadOnly Property P5AKTE_BETEILNMANColumn() As ModelColumn(Of Int16, Int16)
            Get
                ' Reading this Int16 into an Integer or Int64 widens without loss; only the
                ' reverse direction can fail, for example 32,768 no longer fits an Int16.
                Return _P5AKTE_BETEILNMANColumn
            End Get
        End Property

        Public ReadOnly Property P5AKTE_C01VIELZWELColumn() As ModelColumn(Of String, String)
            Get
                Return _P5AKTE_C01VIELZWELColumn
            End Get
        End Property

        Public ReadOnly Property P5AKTE_C01VIELZWIDColumn() As ModelColumn(Of String, String)
            Get
                ' C01VIELZWEL and C01VIELZWID are both String, so neither carries the numeric
                ' range of the Long column ANSICHTC01 that uses the same C01 stem.
                Return _P5AKTE_C01VIELZWIDColumn
            End Get
        End Property

        ''' <summary>
        ''' The identifier contains Ä, which VB accepts as a letter. Callers must spell it exactly
        ''' this way, and the source file has to stay in an encoding that preserves the character.
        ''' The same holds for the DATUMÄN and USERÄN columns that follow.
        ''' </summary>
        Public ReadOnly Property P5AKTE_DATUMÄN1Column() As ModelColumn(Of DateTime, DateTime)
            Get
                ' The suffixes 1 to 3 used by the DATUMÄN columns recur on the USERÄN columns
                ' further down, which are String rather than DateTime.
                Return _P5AKTE_DATUMÄN1Column
            End Get
        End Property

        Public ReadOnly Property P5AKTE_DATUMÄN2Column() As ModelColumn(Of DateTime, DateTime)
            Get
                Return _P5AKTE_DATUMÄN2Column
            End Get
        End Property

        Public ReadOnly Property P5AKTE_DATUMÄN3Column() As ModelColumn(Of DateTime, DateTime)
            Get
                Return _P5AKTE_DATUMÄN3Column
            End Get
        End Property

        Public ReadOnly Property P5AKTE_DATUMZUColumn() As ModelColumn(Of DateTime, DateTime)
            Get
                ' DATUMZU is DateTime while USERZU, with the same ZU suffix, is String, matching
                ' the type split between the DATUMÄN and USERÄN columns.
                Return _P5AKTE_DATUMZUColumn
            End Get
        End Property

        Public ReadOnly Property P5AKTE_DATVJColumn() As ModelColumn(Of String, String)
            Get
                ' DATVJ is String, so any date-like content in it is text; turning it into a
                ' DateTime needs an explicit parse, whose result then depends on the culture used.
                Return _P5AKTE_DATVJColumn
            End Get
        End Property

        Public ReadOnly Property P5AKTE_ERFVIELZW3BERColumn() As ModelColumn(Of String, String)
            Get
                ' ERFVIELZW3 appears only as these two P5AKTE_ columns, whereas ERFVIELZW1ID and
                ' ERFVIELZW2ID each form a five-column lookup group further down.
                Return _P5AKTE_ERFVIELZW3BERColumn
            End Get
        End Property

        Public ReadOnly Property P5AKTE_ERFVIELZW3IDColumn() As ModelColumn(Of String, String)
            Get
                Return _P5AKTE_ERFVIELZW3IDColumn
            End Get
        End Property

        Public ReadOnly Property P5AKTE_ERGDAT1IDColumn() As ModelColumn(Of String, String)
            Get
                ' ERGDAT1ID and ERGDAT2ID are both String and differ only by their digit, so
                ' mixing up the two names still compiles and silently reads the other column.
                Return _P5AKTE_ERGDAT1IDColumn
            End Get
        End Property

        Public ReadOnly Property P5AKTE_ERGDAT2IDColumn() As ModelColumn(Of String, String)
            Get
                Return _P5AKTE_ERGDAT2IDColumn
            End Get
        End Property

        Public ReadOnly Property P5AKTE_GJBERColumn() As ModelColumn(Of String, String)
            Get
                Return _P5AKTE_GJBERColumn
            End Get
        End Property

        Public ReadOnly Property P5AKTE_HAKTEColumn() As ModelColumn(Of Int16, Int16)
            Get
                ' HAKTE shares the Int16 type with UAKTE further down, so values pass between
                ' those two without conversion.
                Return _P5AKTE_HAKTEColumn
            End Get
        End Property

        Public ReadOnly Property P5AKTE_HERKUNFTColumn() As ModelColumn(Of String, String)
            Get
                Return _P5AKTE_HERKUNFTColumn
            End Get
        End Property

        Public ReadOnly Property P5AKTE_KLASSMRLEITColumn() As ModelColumn(Of String, String)
            Get
                Return _P5AKTE_KLASSMRLEITColumn
            End Get
        End Property

        Public ReadOnly Property P5AKTE_LAGORTColumn() As ModelColumn(Of String, String)
            Get
                ' LAGORT is String and LAGORTDAT below is its DateTime partner; STANDORT and
                ' STANDORTDAT later follow the same text-plus-date pairing.
                Return _P5AKTE_LAGORTColumn
            End Get
        End Property

        Public ReadOnly Property P5AKTE_LAGORTDATColumn() As ModelColumn(Of DateTime, DateTime)
            Get
                Return _P5AKTE_LAGORTDATColumn
            End Get
        End Property

        Public ReadOnly Property P5AKTE_MASKBEZColumn() As ModelColumn(Of String, String)
            Get
                Return _P5AKTE_MASKBEZColumn
            End Get
        End Property

        Public ReadOnly Property P5AKTE_NAMEAGANColumn() As ModelColumn(Of String, String)
            Get
                ' NAMEAGAN is a single String column here, while the NAMEAGANID lookup group
                ' further down exposes five String columns of its own.
                Return _P5AKTE_NAMEAGANColumn
            End Get
        End Property

        Public ReadOnly Property P5AKTE_PKEYColumn() As ModelColumn(Of String, String)
            Get
                ' PKEY is String; the = operator on strings follows the Option Compare setting,
                ' which is Binary unless set otherwise, and under Binary "a1" and "A1" are
                ' different keys.
                Return _P5AKTE_PKEYColumn
            End Get
        End Property

        Public ReadOnly Property P5AKTE_PRIOANZColumn() As ModelColumn(Of Int64, Int64)
            Get
                ' PRIOANZ is Int64, so it can hold counts well beyond the 32,767 ceiling of its
                ' PRIOANZMAN counterpart.
                Return _P5AKTE_PRIOANZColumn
            End Get
        End Property

        ''' <summary>
        ''' PRIOANZMAN is Int16 while PRIOANZ is Int64, so copying a count from the Int64 column
        ''' into this one is a narrowing conversion. For example, 40,000 exceeds the Int16 maximum
        ''' of 32,767 and overflows under checked conversion.
        ''' </summary>
        Public ReadOnly Property P5AKTE_PRIOANZMANColumn() As ModelColumn(Of Int16, Int16)
            Get
                Return _P5AKTE_PRIOANZMANColumn
            End Get
        End Property

        Public ReadOnly Property P5AKTE_PRIOAZISUZColumn() As ModelColumn(Of Int16, Int16)
            Get
                Return _P5AKTE_PRIOAZISUZColumn
            End Get
        End Property

        Public ReadOnly Property P5AKTE_PRIOBLGVRHBERColumn() As ModelColumn(Of String, String)
            Get
                ' The PRIO columns mix three types: PRIOANZ is Int64, PRIOANZMAN and PRIOAZISUZ
                ' are Int16, and PRIOBLGVRHBER and PRIOTEILBER are String.
                Return _P5AKTE_PRIOBLGVRHBERColumn
            End Get
        End Property

        Public ReadOnly Property P5AKTE_PRIOTEILBERColumn() As ModelColumn(Of String, String)
            Get
                Return _P5AKTE_PRIOTEILBERColumn
            End Get
        End Property

        Public ReadOnly Property P5AKTE_SENIOANZColumn() As ModelColumn(Of Int64, Int64)
            Get
                ' SENIOANZ is Int64, while SENIOANZMAN is Int16 and SENIOSTBER is String, so the
                ' SENIO columns, like the PRIO ones, do not share one type.
                Return _P5AKTE_SENIOANZColumn
            End Get
        End Property

        ''' <summary>
        ''' The same width mismatch applies here: SENIOANZ is Int64 and SENIOANZMAN is Int16, so
        ''' only values from -32,768 to 32,767 carry over.
        ''' </summary>
        Public ReadOnly Property P5AKTE_SENIOANZMANColumn() As ModelColumn(Of Int16, Int16)
            Get
                Return _P5AKTE_SENIOANZMANColumn
            End Get
        End Property

        Public ReadOnly Property P5AKTE_SENIOSTBERColumn() As ModelColumn(Of String, String)
            Get
                Return _P5AKTE_SENIOSTBERColumn
            End Get
        End Property

        Public ReadOnly Property P5AKTE_STANDORTColumn() As ModelColumn(Of String, String)
            Get
                Return _P5AKTE_STANDORTColumn
            End Get
        End Property

        Public ReadOnly Property P5AKTE_STANDORTDATColumn() As ModelColumn(Of DateTime, DateTime)
            Get
                ' STANDORTDAT is DateTime and STANDORT above is String, the same text-plus-date
                ' pairing as LAGORT and LAGORTDAT.
                Return _P5AKTE_STANDORTDATColumn
            End Get
        End Property

        Public ReadOnly Property P5AKTE_STATUSAKTDATColumn() As ModelColumn(Of DateTime, DateTime)
            Get
                ' STATUSAKTDAT is the DateTime column here, while the STATUSAKT lookup group
                ' further down supplies five String columns under the same stem.
                Return _P5AKTE_STATUSAKTDATColumn
            End Get
        End Property

        Public ReadOnly Property P5AKTE_STATUSSACHDATColumn() As ModelColumn(Of DateTime, DateTime)
            Get
                ' STATUSSACHDAT likewise has a STATUSSACH lookup group below, whose columns are
                ' String rather than DateTime.
                Return _P5AKTE_STATUSSACHDATColumn
            End Get
        End Property

        Public ReadOnly Property P5AKTE_STATUSTXDATColumn() As ModelColumn(Of DateTime, DateTime)
            Get
                ' STATUSTX has both this DateTime column and two separate lookup groups below,
                ' STATUSTX and STATUSTXID, which differ only by the ID suffix.
                Return _P5AKTE_STATUSTXDATColumn
            End Get
        End Property

        Public ReadOnly Property P5AKTE_STATUSTXINFOColumn() As ModelColumn(Of String, String)
            Get
                Return _P5AKTE_STATUSTXINFOColumn
            End Get
        End Property

        Public ReadOnly Property P5AKTE_STATUSTXUSIDColumn() As ModelColumn(Of String, String)
            Get
                ' STATUSTXINFO and STATUSTXUSID are String, unlike STATUSTXDAT, so the three
                ' STATUSTX-prefixed P5AKTE_ columns need two kinds of handling.
                Return _P5AKTE_STATUSTXUSIDColumn
            End Get
        End Property

        Public ReadOnly Property P5AKTE_THESAURENColumn() As ModelColumn(Of String, String)
            Get
                Return _P5AKTE_THESAURENColumn
            End Get
        End Property

        Public ReadOnly Property P5AKTE_UAKTEColumn() As ModelColumn(Of Int16, Int16)
            Get
                ' UAKTE is Int16 like HAKTE, so arithmetic that combines it with an Int64 column
                ' widens the result to Int64 and cannot overflow at the Int16 limit.
                Return _P5AKTE_UAKTEColumn
            End Get
        End Property

        Public ReadOnly Property P5AKTE_UNIFLDColumn() As ModelColumn(Of String, String)
            Get
                Return _P5AKTE_UNIFLDColumn
            End Get
        End Property

        Public ReadOnly Property P5AKTE_USERÄN1Column() As ModelColumn(Of String, String)
            Get
                ' USERÄN1 to USERÄN3 are String, although the DATUMÄN columns with the same
                ' numbering are DateTime.
                Return _P5AKTE_USERÄN1Column
            End Get
        End Property

        Public ReadOnly Property P5AKTE_USERÄN2Column() As ModelColumn(Of String, String)
            Get
                Return _P5AKTE_USERÄN2Column
            End Get
        End Property

        Public ReadOnly Property P5AKTE_USERÄN3Column() As ModelColumn(Of String, String)
            Get
                Return _P5AKTE_USERÄN3Column
            End Get
        End Property

        Public ReadOnly Property P5AKTE_USERZUColumn() As ModelColumn(Of String, String)
            Get
                ' USERZU is String; its ZU-suffixed partner DATUMZU is DateTime.
                Return _P5AKTE_USERZUColumn
            End Get
        End Property

        Public ReadOnly Property P5AKTE_UZBERColumn() As ModelColumn(Of String, String)
            Get
                Return _P5AKTE_UZBERColumn
            End Get
        End Property

        Public ReadOnly Property P5AKTE_WICHTUNGBERColumn() As ModelColumn(Of String, String)
            Get
                Return _P5AKTE_WICHTUNGBERColumn
            End Get
        End Property

        Public ReadOnly Property P5AKTE_ZUOBERColumn() As ModelColumn(Of String, String)
            Get
                Return _P5AKTE_ZUOBERColumn
            End Get
        End Property

        ''' <summary>
        ''' The AKTEEX01_ columns belong to the extension record. Most are String; FACTOR and WEIGHT
        ''' are Int32 and VALUE is Double, so numeric code must not treat them as one type.
        ''' </summary>
        Public ReadOnly Property AKTEEX01_ABLGColumn() As ModelColumn(Of String, String)
            Get
                ' ABLG is the first of the AKTEEX01_ columns; like most of them it is String and
                ' imposes no length or format through its type.
                Return _AKTEEX01_ABLGColumn
            End Get
        End Property

        Public ReadOnly Property AKTEEX01_APBEMColumn() As ModelColumn(Of String, String)
            Get
                Return _AKTEEX01_APBEMColumn
            End Get
        End Property

        Public ReadOnly Property AKTEEX01_APEMAILColumn() As ModelColumn(Of String, String)
            Get
                ' APEMAIL is typed String, so the column type accepts any text whether or not it
                ' is shaped like an address.
                Return _AKTEEX01_APEMAILColumn
            End Get
        End Property

        Public ReadOnly Property AKTEEX01_APNAMEColumn() As ModelColumn(Of String, String)
            Get
                ' APBEM, APEMAIL, APNAME and APTEL share the AP prefix and are all String, so a
                ' helper written for one fits the others unchanged.
                Return _AKTEEX01_APNAMEColumn
            End Get
        End Property

        Public ReadOnly Property AKTEEX01_APTELColumn() As ModelColumn(Of String, String)
            Get
                Return _AKTEEX01_APTELColumn
            End Get
        End Property

        Public ReadOnly Property AKTEEX01_BEMColumn() As ModelColumn(Of String, String)
            Get
                ' BEM is String, as are APBEM and LIZBEM, which carry the same BEM ending.
                Return _AKTEEX01_BEMColumn
            End Get
        End Property

        Public ReadOnly Property AKTEEX01_DESCRIPTIONColumn() As ModelColumn(Of String, String)
            Get
                Return _AKTEEX01_DESCRIPTIONColumn
            End Get
        End Property

        Public ReadOnly Property AKTEEX01_FACHGColumn() As ModelColumn(Of String, String)
            Get
                Return _AKTEEX01_FACHGColumn
            End Get
        End Property

        Public ReadOnly Property AKTEEX01_FACTORColumn() As ModelColumn(Of Int32, Int32)
            Get
                ' FACTOR and WEIGHT are both Int32, so multiplying them in Int32 can overflow; for
                ' example 50,000 times 50,000 is 2,500,000,000, above the Int32 maximum of
                ' 2,147,483,647.
                Return _AKTEEX01_FACTORColumn
            End Get
        End Property

        Public ReadOnly Property AKTEEX01_FEGRUBERColumn() As ModelColumn(Of String, String)
            Get
                ' FEGRUBER is a String column of the extension record and is distinct from the
                ' FEGRUCAPTIONIDBER columns further down, which sit in the table registered in
                ' AddLoadedHandler.
                Return _AKTEEX01_FEGRUBERColumn
            End Get
        End Property

        Public ReadOnly Property AKTEEX01_INHRIGHTSColumn() As ModelColumn(Of String, String)
            Get
                Return _AKTEEX01_INHRIGHTSColumn
            End Get
        End Property

        Public ReadOnly Property AKTEEX01_INTNRColumn() As ModelColumn(Of String, String)
            Get
                ' INTNR is String, so number-like values keep their leading zeros and "007" stays
                ' distinct from "7".
                Return _AKTEEX01_INTNRColumn
            End Get
        End Property

        Public ReadOnly Property AKTEEX01_LIPROColumn() As ModelColumn(Of String, String)
            Get
                Return _AKTEEX01_LIPROColumn
            End Get
        End Property

        Public ReadOnly Property AKTEEX01_LIZBEMColumn() As ModelColumn(Of String, String)
            Get
                Return _AKTEEX01_LIZBEMColumn
            End Get
        End Property

        Public ReadOnly Property AKTEEX01_TECHNOColumn() As ModelColumn(Of String, String)
            Get
                Return _AKTEEX01_TECHNOColumn
            End Get
        End Property

        ''' <summary>
        ''' VALUE is a Double and holds a binary floating-point number. For example, 0.1 + 0.2 does
        ''' not compare equal to 0.3, so comparisons on this column need a tolerance rather than
        ''' exact equality.
        ''' </summary>
        Public ReadOnly Property AKTEEX01_VALUEColumn() As ModelColumn(Of Double, Double)
            Get
                ' Converting VALUE to an integer with CInt rounds halves to the nearest even
                ' number, so CInt(2.5) is 2 while CInt(3.5) is 4.
                Return _AKTEEX01_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property AKTEEX01_VTRGINFColumn() As ModelColumn(Of String, String)
            Get
                Return _AKTEEX01_VTRGINFColumn
            End Get
        End Property

        Public ReadOnly Property AKTEEX01_WEIGHTColumn() As ModelColumn(Of Int32, Int32)
            Get
                ' Int32 and Integer are the same type in VB, so WEIGHT and FACTOR share the range
                ' of ANSICHTC07.
                Return _AKTEEX01_WEIGHTColumn
            End Get
        End Property

        ''' <summary>
        ''' These columns belong to the table whose load handler AddLoadedHandler registers. All ten
        ''' are String. They form two matching sets, ID* and VALUE*, and each set has a plain column
        ''' plus DB, FIC, INFOCONDPARAM and QMODE variants.
        ''' </summary>
        Public ReadOnly Property FEGRUCAPTIONIDBER_IDColumn() As ModelColumn(Of String, String)
            Get
                ' The getter only returns its field and starts no load of its own, so reading
                ' these columns does not itself register or trigger the FEGRUCAPTIONIDBER table.
                Return _FEGRUCAPTIONIDBER_IDColumn
            End Get
        End Property

        Public ReadOnly Property FEGRUCAPTIONIDBER_IDDBColumn() As ModelColumn(Of String, String)
            Get
                Return _FEGRUCAPTIONIDBER_IDDBColumn
            End Get
        End Property

        Public ReadOnly Property FEGRUCAPTIONIDBER_IDFICColumn() As ModelColumn(Of String, String)
            Get
                Return _FEGRUCAPTIONIDBER_IDFICColumn
            End Get
        End Property

        Public ReadOnly Property FEGRUCAPTIONIDBER_IDINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _FEGRUCAPTIONIDBER_IDINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property FEGRUCAPTIONIDBER_IDQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _FEGRUCAPTIONIDBER_IDQMODEColumn
            End Get
        End Property

        Public ReadOnly Property FEGRUCAPTIONIDBER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _FEGRUCAPTIONIDBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property FEGRUCAPTIONIDBER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _FEGRUCAPTIONIDBER_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property FEGRUCAPTIONIDBER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _FEGRUCAPTIONIDBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property FEGRUCAPTIONIDBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _FEGRUCAPTIONIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property FEGRUCAPTIONIDBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _FEGRUCAPTIONIDBER_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' From here on, each lookup group (ERFVIELZW1ID, ERFVIELZW2ID, LANDSL, NAMEAGANID,
        ''' STATUSAKT, STATUSSACH, STATUSTX, STATUSTXID, VGART) exposes the same five String
        ''' columns: VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE. A new group should
        ''' follow the same five-column shape.
        ''' </summary>
        Public ReadOnly Property ERFVIELZW1ID_VALUEColumn() As ModelColumn(Of String, String)
            Get
                ' Unlike FEGRUCAPTIONIDBER, these lookup groups have no ID-side columns and expose
                ' only the VALUE side with its four variants.
                Return _ERFVIELZW1ID_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ERFVIELZW1ID_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _ERFVIELZW1ID_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property ERFVIELZW1ID_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _ERFVIELZW1ID_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ERFVIELZW1ID_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _ERFVIELZW1ID_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ERFVIELZW1ID_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _ERFVIELZW1ID_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' ERFVIELZW2ID repeats the ERFVIELZW1ID shape exactly; only the digit in the prefix
        ''' differs, so a wrong digit still compiles and reads the other group.
        ''' </summary>
        Public ReadOnly Property ERFVIELZW2ID_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _ERFVIELZW2ID_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ERFVIELZW2ID_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _ERFVIELZW2ID_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property ERFVIELZW2ID_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _ERFVIELZW2ID_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ERFVIELZW2ID_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _ERFVIELZW2ID_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ERFVIELZW2ID_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _ERFVIELZW2ID_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' LANDSL has no P5AKTE_ column with the same stem in this class, unlike NAMEAGANID,
        ''' STATUSAKT, STATUSSACH and STATUSTX, whose stems also appear among the P5AKTE_ columns.
        ''' </summary>
        Public ReadOnly Property LANDSL_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _LANDSL_VALUEColumn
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

        ''' <summary>
        ''' NAMEAGANID pairs by stem with the single P5AKTE_NAMEAGAN column above, but the two are
        ''' separate properties and separate fields.
        ''' </summary>
        Public ReadOnly Property NAMEAGANID_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _NAMEAGANID_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property NAMEAGANID_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _NAMEAGANID_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property NAMEAGANID_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _NAMEAGANID_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property NAMEAGANID_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _NAMEAGANID_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property NAMEAGANID_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _NAMEAGANID_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' STATUSAKT_VALUE and its variants are String, whereas the P5AKTE_STATUSAKTDAT column
        ''' sharing the stem is DateTime.
        ''' </summary>
        Public ReadOnly Property STATUSAKT_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _STATUSAKT_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property STATUSAKT_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _STATUSAKT_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property STATUSAKT_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _STATUSAKT_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property STATUSAKT_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _STATUSAKT_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property STATUSAKT_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _STATUSAKT_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property STATUSSACH_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _STATUSSACH_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property STATUSSACH_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _STATUSSACH_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property STATUSSACH_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _STATUSSACH_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property STATUSSACH_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _STATUSSACH_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property STATUSSACH_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _STATUSSACH_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' STATUSTX and STATUSTXID are two distinct groups with identical column shapes; since all
        ''' their columns are String, choosing the wrong prefix goes unnoticed at compile time.
        ''' </summary>
        Public ReadOnly Property STATUSTX_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _STATUSTX_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property STATUSTX_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _STATUSTX_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property STATUSTX_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _STATUSTX_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property STATUSTX_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _STATUSTX_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property STATUSTX_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _STATUSTX_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property STATUSTXID_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _STATUSTXID_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property STATUSTXID_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _STATUSTXID_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property STATUSTXID_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _STATUSTXID_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property STATUSTXID_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _STATUSTXID_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property STATUSTXID_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _STATUSTXID_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' VGART is the last lookup group here; like LANDSL it has no P5AKTE_ column with a
        ''' matching stem.
        ''' </summary>
        Public ReadOnly Property VGART_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _VGART_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property VGART_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _VGART_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property VGART_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _VGART_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property VGART_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _VGART_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property VGART_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                ' A group added after VGART needs all five VALUE properties, each returning a
                ' field of the same ModelColumn(Of String, String) type.
                Return _VGART_VALUEQMODEColumn
            End Get
        End Property

#End Region

        ''' <summary>
        ''' The view exposes the FEGRUCAPTIONIDBER_ columns in addition to its own, so that table is
        ''' registered for load handling together with the view. Only the base call receives the
        ''' incoming loadable; the extra table is always registered against Me, whatever loadable
        ''' was passed.
        ''' </summary>
        Protected Overrides Sub AddLoadedHandler(ByVal loadable As ILoadable)
            ' The base registration runs first and the extra table is added after it. This
            ' override extends the default handling rather than replacing it, so removing this
            ' call would drop the view's own handling.
            MyBase.AddLoadedHandler(loadable)

            ' The key string must match, character for character, the name under which that table
            ' is registered in Me.Tables. This line is the only place in this class that ties the
            ' FEGRUCAPTIONIDBER_ columns to loading. If the object found there does not implement
            ' ILoadable, CType throws InvalidCastException, so the registered table must keep
            ' implementing it.
            ModelView.AddLoadedHandler(Me, CType(Me.Tables.Value("FEGRUCAPTIONIDBER"), ILoadable))


        End Sub

        ''' <summary>
        ''' Every inner row is wrapped in a P5AKTERowView bound to this view. CType throws
        ''' InvalidCastException when innerRow is not a P5AKTETable.P5AKTERow, so this view must
        ''' only be fed rows of that table. Keep the created type the same as the one RowType
        ''' reports.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' CType on a Nothing reference returns Nothing rather than throwing, so a Nothing
            ' innerRow reaches the P5AKTERowView constructor unchanged; the wrapper also receives
            ' Me, tying each row view to this view.
            Return New P5AKTERowView(Me, CType(innerRow, P5AKTETable.P5AKTERow))
        End Function

        ''' <summary>
        ''' This must name the same type that NewRow creates. If the two diverge, code that inspects
        ''' RowType will expect a different class from the one it actually receives.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                ' GetType resolves to the type object at compile time, so the property returns the
                ' same value on every call whatever rows the view holds.
                Return (GetType(P5AKTERowView))
            End Get
        End Property

#End Region

    End Class

End Namespace
