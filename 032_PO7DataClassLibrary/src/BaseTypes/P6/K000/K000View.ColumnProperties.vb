Imports System.Windows.Markup
Imports PatConstants
Imports PO7DataClassLibrary._K000Classes
Imports PO7DataClassLibrary.BaseTypes.P6.K000.K000ModelConstants
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

#Region "View Classes for Table K000 (part3)"

Namespace BaseTypes.P6.K000
Partial Public Class K000View
    Inherits ModelView


#Region "Column Definitions"

    ''' <summary>
    ''' Every column property in this region is ReadOnly and its getter only returns the matching
    ''' backing field, with no check, lookup or side effect. Callers can read and bind to a column
    ''' object but cannot replace it. The naming stays uniform: the property is K000_ plus the
    ''' column part plus Column, and the field has the same name with a leading underscore. A new
    ''' column should follow the same pattern. In every property shown, both type arguments of
    ''' ModelColumn are the same .NET type.
    ''' </summary>
    Public ReadOnly Property K000_ADRAUFBLDUCASEColumn As ModelColumn(Of Integer, Integer)
        Get
            ' The getter reads the field on every call and caches nothing of its own. If the field
            ' is ever reassigned, later reads see the new object, while a caller that stored an
            ' earlier result keeps what it received. Code that holds a column across such a
            ' reassignment should read the property again.
            Return _K000_ADRAUFBLDUCASEColumn
        End Get
    End Property

    ''' <summary>
    ''' String columns take a reference type, so a value may be Nothing as well as an empty string.
    ''' The Visual Basic = operator treats Nothing and "" as equal, but String.Equals and .Length do
    ''' not, and .Length on Nothing throws a NullReferenceException. Code reading these columns
    ''' should use String.IsNullOrEmpty or the VB operator and not mix the two styles.
    ''' </summary>
    Public ReadOnly Property K000_ADRAUFBLNDSPRColumn As ModelColumn(Of String, String)
        Get
            ' The result of = on two values from this column depends on the Option Compare setting
            ' in force. Under Binary, "abc" = "ABC" is False; under Text it is True. String.Equals
            ' without a comparison argument is ordinal and case-sensitive either way, so mixing
            ' the two can give different answers for the same pair.
            Return _K000_ADRAUFBLNDSPRColumn
        End Get
    End Property

    ''' <summary>
    ''' Integer columns are 32-bit signed, so the range runs from -2147483648 to 2147483647.
    ''' Assigning a Long or Double outside that range with CInt throws an OverflowException rather
    ''' than wrapping around.
    ''' </summary>
    Public ReadOnly Property K000_ADRAUFBMITLDColumn As ModelColumn(Of Integer, Integer)
        Get
            ' When a value from an Integer column is divided, the / operator returns a Double, so
            ' 7 / 2 gives 3.5. The \ operator truncates toward zero, so 7 \ 2 gives 3 and -7 \ 2
            ' gives -3. Picking the wrong operator changes results silently rather than failing.
            Return _K000_ADRAUFBMITLDColumn
        End Get
    End Property

    ''' <summary>
    ''' Properties appear in alphabetical order of the column part, with Ä and Ü ranked among the
    ''' plain letters. For example, DATUMÄN1 comes before DATUMZU, which an ordinal sort by
    ''' character code would reverse. Digits rank ahead of letters, so DT2ADT precedes
    ''' DTABANKKTONRNOPRUEF and K08 and K499 precede KAKENNAG.
    ''' </summary>
    Public ReadOnly Property K000_ADRAUFBORTUCASEColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_ADRAUFBORTUCASEColumn
        End Get
    End Property

    ''' <summary>
    ''' Strings are immutable, so Trim, ToUpper or Replace applied to a value from this column
    ''' return a new string and leave the original untouched. The result has to be assigned
    ''' somewhere to have any effect.
    ''' </summary>
    Public ReadOnly Property K000_ADRBLLIDColumn As ModelColumn(Of String, String)
        Get
            Return _K000_ADRBLLIDColumn
        End Get
    End Property

    ''' <summary>
    ''' If a Boolean ever goes into an Integer column like this one, CInt(True) yields -1 in Visual
    ''' Basic, not 1. CBool turns any non-zero value, 1 and -1 alike, into True. A test such as
    ''' value = 1 therefore misses a flag written from True.
    ''' </summary>
    Public ReadOnly Property K000_ADRBLLKONTRColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_ADRBLLKONTRColumn
        End Get
    End Property

    ''' <summary>
    ''' Arithmetic between Integer values stays Integer. With Visual Basic's default overflow
    ''' checking, 2147483647 + 1 throws an OverflowException instead of wrapping to -2147483648, so
    ''' a sum over many values may need a Long accumulator.
    ''' </summary>
    Public ReadOnly Property K000_ADREINGColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_ADREINGColumn
        End Get
    End Property

    Public ReadOnly Property K000_ADRHINKEINEZUWColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_ADRHINKEINEZUWColumn
        End Get
    End Property

    ''' <summary>
    ''' Every name in this region ending in KONTR (ADRBLLKONTR, ADRKONTR, ADRLNGKONTR) is typed
    ''' Integer. That includes ADRLNGKONTR, even though its neighbour ADRLNG is Double.
    ''' </summary>
    Public ReadOnly Property K000_ADRKONTRColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_ADRKONTRColumn
        End Get
    End Property

    ''' <summary>
    ''' This column and the other Double columns hold binary floating point. A value such as 0.1 has
    ''' no exact Double form, so a test with = against a literal can fail after a round trip. If an
    ''' integer is needed, note that CInt rounds half to even: CInt(2.5) gives 2 and CInt(3.5) gives
    ''' 4.
    ''' </summary>
    Public ReadOnly Property K000_ADRLNGColumn As ModelColumn(Of Double, Double)
        Get
            ' Double.NaN never equals itself, so x = Double.NaN is always False and Double.IsNaN
            ' is the test to use. Dividing a non-zero Double by zero gives positive or negative
            ' Infinity, and 0.0 / 0.0 gives NaN. Neither case raises an exception.
            Return _K000_ADRLNGColumn
        End Get
    End Property

    ''' <summary>
    ''' Comparing this Integer column with ADRLNG above widens the Integer to Double first. So 3 =
    ''' 3.0 is True, but 3 = 3.0000001 is False.
    ''' </summary>
    Public ReadOnly Property K000_ADRLNGKONTRColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_ADRLNGKONTRColumn
        End Get
    End Property

    ''' <summary>
    ''' Integer is a value type, so a variable of this type that was never given a value reads 0.
    ''' Assigning Nothing to it in Visual Basic also yields 0, which means 0 and "no value" look the
    ''' same once read into an Integer.
    ''' </summary>
    Public ReadOnly Property K000_ADRONLBNKColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_ADRONLBNKColumn
        End Get
    End Property

    Public ReadOnly Property K000_ADRSDELOPTColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_ADRSDELOPTColumn
        End Get
    End Property

    Public ReadOnly Property K000_AGEBPKEYPRFColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_AGEBPKEYPRFColumn
        End Get
    End Property

    Public ReadOnly Property K000_AKOSINFADRSColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_AKOSINFADRSColumn
        End Get
    End Property

    Public ReadOnly Property K000_AKOSSUMJ03Column As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_AKOSSUMJ03Column
        End Get
    End Property

    Public ReadOnly Property K000_AKTEC09EINSTUFIGColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_AKTEC09EINSTUFIGColumn
        End Get
    End Property

    ''' <summary>
    ''' Shares the KEINSTANDORT ending and the Integer type with DOVEKEINSTANDORT further down.
    ''' </summary>
    Public ReadOnly Property K000_AKTEKEINSTANDORTColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_AKTEKEINSTANDORTColumn
        End Get
    End Property

    ''' <summary>
    ''' AKTEWFST and DOVEWFST are String, while AUTOWFST and all its variants are Integer. The WFST
    ''' part of a name therefore says nothing about the column's type.
    ''' </summary>
    Public ReadOnly Property K000_AKTEWFSTColumn As ModelColumn(Of String, String)
        Get
            ' Len of Nothing returns 0, where .Length would throw. Both count UTF-16 code units,
            ' so a character outside the Basic Multilingual Plane counts as 2. A length of 5 is
            ' not always 5 visible characters.
            Return _K000_AKTEWFSTColumn
        End Get
    End Property

    ''' <summary>
    ''' Whole numbers are exact in a Double only up to 2^53, which is 9007199254740992. Above that,
    ''' 9007199254740993 cannot be held and reads back as 9007199254740992.
    ''' </summary>
    Public ReadOnly Property K000_ALLGZHLZIELColumn As ModelColumn(Of Double, Double)
        Get
            Return _K000_ALLGZHLZIELColumn
        End Get
    End Property

    Public ReadOnly Property K000_ANSICHTC17Column As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_ANSICHTC17Column
        End Get
    End Property

    ''' <summary>
    ''' AUFBREGSL is a prefix of the next name, AUFBREGSLTAX. A find-and-replace on the shorter name
    ''' alters both unless it matches whole words only.
    ''' </summary>
    Public ReadOnly Property K000_AUFBREGSLColumn As ModelColumn(Of String, String)
        Get
            Return _K000_AUFBREGSLColumn
        End Get
    End Property

    Public ReadOnly Property K000_AUFBREGSLTAXColumn As ModelColumn(Of String, String)
        Get
            Return _K000_AUFBREGSLTAXColumn
        End Get
    End Property

    ''' <summary>
    ''' AUTOWFST is the start of every name from here down to AUTOWFSTFRST. Text searches and
    ''' renames on it therefore hit the whole run.
    ''' </summary>
    Public ReadOnly Property K000_AUTOWFSTColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_AUTOWFSTColumn
        End Get
    End Property

    Public ReadOnly Property K000_AUTOWFSTADRSColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_AUTOWFSTADRSColumn
        End Get
    End Property

    ''' <summary>
    ''' The two-digit suffixes are zero-padded (C01, C08), which keeps them in numeric order under a
    ''' text sort. Without the padding, C8 would sort after C21.
    ''' </summary>
    Public ReadOnly Property K000_AUTOWFSTC01Column As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_AUTOWFSTC01Column
        End Get
    End Property

    Public ReadOnly Property K000_AUTOWFSTC08Column As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_AUTOWFSTC08Column
        End Get
    End Property

    Public ReadOnly Property K000_AUTOWFSTC11Column As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_AUTOWFSTC11Column
        End Get
    End Property

    Public ReadOnly Property K000_AUTOWFSTC12Column As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_AUTOWFSTC12Column
        End Get
    End Property

    Public ReadOnly Property K000_AUTOWFSTC14Column As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_AUTOWFSTC14Column
        End Get
    End Property

    Public ReadOnly Property K000_AUTOWFSTC16Column As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_AUTOWFSTC16Column
        End Get
    End Property

    Public ReadOnly Property K000_AUTOWFSTC17Column As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_AUTOWFSTC17Column
        End Get
    End Property

    Public ReadOnly Property K000_AUTOWFSTC18Column As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_AUTOWFSTC18Column
        End Get
    End Property

    Public ReadOnly Property K000_AUTOWFSTC21Column As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_AUTOWFSTC21Column
        End Get
    End Property

    Public ReadOnly Property K000_AUTOWFSTDOVEColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_AUTOWFSTDOVEColumn
        End Get
    End Property

    Public ReadOnly Property K000_AUTOWFSTFRSTColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_AUTOWFSTFRSTColumn
        End Get
    End Property

    Public ReadOnly Property K000_BEZUGSGRIDColumn As ModelColumn(Of String, String)
        Get
            Return _K000_BEZUGSGRIDColumn
        End Get
    End Property

    Public ReadOnly Property K000_BRENGLColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_BRENGLColumn
        End Get
    End Property

    ''' <summary>
    ''' C11C12 is Integer, while C11C12FKT on the next property is String. Moving a value between
    ''' them needs CStr or CInt, and CInt on a non-numeric string such as "abc" throws an
    ''' InvalidCastException.
    ''' </summary>
    Public ReadOnly Property K000_C11C12Column As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_C11C12Column
        End Get
    End Property

    Public ReadOnly Property K000_C11C12FKTColumn As ModelColumn(Of String, String)
        Get
            Return _K000_C11C12FKTColumn
        End Get
    End Property

    Public ReadOnly Property K000_C12CUOPColumn As ModelColumn(Of String, String)
        Get
            Return _K000_C12CUOPColumn
        End Get
    End Property

    ''' <summary>
    ''' The identifier contains a non-ASCII letter (Ä). Visual Basic allows Unicode letters in
    ''' names, but any search, rename or reflection lookup by string must use exactly the same
    ''' character. The same applies to the other names with Ä or Ü further down.
    ''' </summary>
    Public ReadOnly Property K000_DATUMÄN1Column As ModelColumn(Of Date, Date)
        Get
            ' Date is a value type with no null state, so a Date set to Nothing equals
            ' Date.MinValue. A check for "no date" in this column has to compare against that
            ' value. Is Nothing cannot be used, because it does not compile for a Date.
            Return _K000_DATUMÄN1Column
        End Get
    End Property

    Public ReadOnly Property K000_DATUMÄN2Column As ModelColumn(Of Date, Date)
        Get
            ' Visual Basic matches identifiers without regard to case, so k000_datumän2column in
            ' source binds to this property. Type.GetProperty and similar string lookups, however,
            ' are case-sensitive unless told to ignore case.
            Return _K000_DATUMÄN2Column
        End Get
    End Property

    Public ReadOnly Property K000_DATUMÄN3Column As ModelColumn(Of Date, Date)
        Get
            ' A Date carries a time of day as well, so two values from the same day compare equal
            ' only when their times also match. Comparing the .Date part of each removes the time
            ' first.
            Return _K000_DATUMÄN3Column
        End Get
    End Property

    Public ReadOnly Property K000_DATUMZUColumn As ModelColumn(Of Date, Date)
        Get
            ' Subtracting one Date from another gives a TimeSpan whose Days property truncates.
            ' For example, a gap of 1 day and 23 hours yields Days = 1, while TotalDays gives
            ' about 1.96.
            Return _K000_DATUMZUColumn
        End Get
    End Property

    ''' <summary>
    ''' Every name in this region ending in OBL, and every one ending in OPT, is typed Integer.
    ''' </summary>
    Public ReadOnly Property K000_DEBKTOOBLColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_DEBKTOOBLColumn
        End Get
    End Property

    Public ReadOnly Property K000_DISPLAYRESULTSDAYFILTERColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_DISPLAYRESULTSDAYFILTERColumn
        End Get
    End Property

    Public ReadOnly Property K000_DOCFILEMITUZColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_DOCFILEMITUZColumn
        End Get
    End Property

    Public ReadOnly Property K000_DOCNAMECHANGEFILENAMEColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_DOCNAMECHANGEFILENAMEColumn
        End Get
    End Property

    Public ReadOnly Property K000_DOMEARTGRAFColumn As ModelColumn(Of String, String)
        Get
            Return _K000_DOMEARTGRAFColumn
        End Get
    End Property

    Public ReadOnly Property K000_DOVEBSTEXTEMAColumn As ModelColumn(Of String, String)
        Get
            Return _K000_DOVEBSTEXTEMAColumn
        End Get
    End Property

    Public ReadOnly Property K000_DOVEKEINSTANDORTColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_DOVEKEINSTANDORTColumn
        End Get
    End Property

    Public ReadOnly Property K000_DOVEWFSTColumn As ModelColumn(Of String, String)
        Get
            Return _K000_DOVEWFSTColumn
        End Get
    End Property

    ''' <summary>
    ''' DRUTERDIR, DRUTERDRU, DRUTERONL and DRUTERPRO share one stem and one type, but nothing here
    ''' groups them. Code that treats them as a set has to name each of the four.
    ''' </summary>
    Public ReadOnly Property K000_DRUTERDIRColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_DRUTERDIRColumn
        End Get
    End Property

    Public ReadOnly Property K000_DRUTERDRUColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_DRUTERDRUColumn
        End Get
    End Property

    Public ReadOnly Property K000_DRUTERONLColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_DRUTERONLColumn
        End Get
    End Property

    Public ReadOnly Property K000_DRUTERPROColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_DRUTERPROColumn
        End Get
    End Property

    Public ReadOnly Property K000_DT2ADTColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_DT2ADTColumn
        End Get
    End Property

    Public ReadOnly Property K000_DTABANKKTONRNOPRUEFColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_DTABANKKTONRNOPRUEFColumn
        End Get
    End Property

    ''' <summary>
    ''' Typed Double like the other Double columns here. Whole-number use goes through the rounding
    ''' described above, so a stored 1.5 and a stored 2.5 would both become 2 under CInt.
    ''' </summary>
    Public ReadOnly Property K000_ECMLLPORTColumn As ModelColumn(Of Double, Double)
        Get
            ' Fix and Int drop the fraction instead of rounding, and they differ on negatives:
            ' Fix(-2.5) gives -2 and Int(-2.5) gives -3. CInt(-2.5) gives -2 by rounding half to
            ' even. Which function is applied to this column decides the whole number obtained.
            Return _K000_ECMLLPORTColumn
        End Get
    End Property

    ''' <summary>
    ''' ECMLLPORT above is Double, while this and the other ECMLL columns down to ECMLLUSER are
    ''' String. Code that reads the group through one typed path must convert that single column.
    ''' </summary>
    Public ReadOnly Property K000_ECMLLPROTColumn As ModelColumn(Of String, String)
        Get
            Return _K000_ECMLLPROTColumn
        End Get
    End Property

    Public ReadOnly Property K000_ECMLLPSWDColumn As ModelColumn(Of String, String)
        Get
            Return _K000_ECMLLPSWDColumn
        End Get
    End Property

    Public ReadOnly Property K000_ECMLLSCRIColumn As ModelColumn(Of String, String)
        Get
            Return _K000_ECMLLSCRIColumn
        End Get
    End Property

    Public ReadOnly Property K000_ECMLLSERVColumn As ModelColumn(Of String, String)
        Get
            Return _K000_ECMLLSERVColumn
        End Get
    End Property

    Public ReadOnly Property K000_ECMLLUSERColumn As ModelColumn(Of String, String)
        Get
            Return _K000_ECMLLUSERColumn
        End Get
    End Property

    Public ReadOnly Property K000_EINDKENNZK095Column As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_EINDKENNZK095Column
        End Get
    End Property

    Public ReadOnly Property K000_EMAILBPPColumn As ModelColumn(Of String, String)
        Get
            Return _K000_EMAILBPPColumn
        End Get
    End Property

    Public ReadOnly Property K000_ERFAKFAMColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_ERFAKFAMColumn
        End Get
    End Property

    Public ReadOnly Property K000_ERIMITRGColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_ERIMITRGColumn
        End Get
    End Property

    Public ReadOnly Property K000_ERLKEColumn As ModelColumn(Of String, String)
        Get
            Return _K000_ERLKEColumn
        End Get
    End Property

    Public ReadOnly Property K000_ERMLIEFERANTColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_ERMLIEFERANTColumn
        End Get
    End Property

    Public ReadOnly Property K000_ERMUMSPROColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_ERMUMSPROColumn
        End Get
    End Property

    ''' <summary>
    ''' EUSTEUERID is String, while EUSTEUERIDOBL and EUSTEUERIDOPT that follow are Integer. The
    ''' three cannot share one typed helper without a conversion.
    ''' </summary>
    Public ReadOnly Property K000_EUSTEUERIDColumn As ModelColumn(Of String, String)
        Get
            Return _K000_EUSTEUERIDColumn
        End Get
    End Property

    Public ReadOnly Property K000_EUSTEUERIDOBLColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_EUSTEUERIDOBLColumn
        End Get
    End Property

    Public ReadOnly Property K000_EUSTEUERIDOPTColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_EUSTEUERIDOPTColumn
        End Get
    End Property

    Public ReadOnly Property K000_EXTDOCNOTOPENColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_EXTDOCNOTOPENColumn
        End Get
    End Property

    Public ReadOnly Property K000_EXTDOCREADONLYColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_EXTDOCREADONLYColumn
        End Get
    End Property

    Public ReadOnly Property K000_FIRANBEAColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_FIRANBEAColumn
        End Get
    End Property

    Public ReadOnly Property K000_FLGSUPSAVEDLGColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_FLGSUPSAVEDLGColumn
        End Get
    End Property

    ''' <summary>
    ''' Every FOBR column from here through FOBRWVZ is String, so a helper over the run can use one
    ''' String code path.
    ''' </summary>
    Public ReadOnly Property K000_FOBRAMTColumn As ModelColumn(Of String, String)
        Get
            Return _K000_FOBRAMTColumn
        End Get
    End Property

    Public ReadOnly Property K000_FOBRANMColumn As ModelColumn(Of String, String)
        Get
            Return _K000_FOBRANMColumn
        End Get
    End Property

    Public ReadOnly Property K000_FOBRBUCColumn As ModelColumn(Of String, String)
        Get
            Return _K000_FOBRBUCColumn
        End Get
    End Property

    Public ReadOnly Property K000_FOBRKTXColumn As ModelColumn(Of String, String)
        Get
            Return _K000_FOBRKTXColumn
        End Get
    End Property

    Public ReadOnly Property K000_FOBRKTXADRSColumn As ModelColumn(Of String, String)
        Get
            Return _K000_FOBRKTXADRSColumn
        End Get
    End Property

    Public ReadOnly Property K000_FOBRREINColumn As ModelColumn(Of String, String)
        Get
            Return _K000_FOBRREINColumn
        End Get
    End Property

    Public ReadOnly Property K000_FOBRSRGColumn As ModelColumn(Of String, String)
        Get
            Return _K000_FOBRSRGColumn
        End Get
    End Property

    Public ReadOnly Property K000_FOBRVTRColumn As ModelColumn(Of String, String)
        Get
            Return _K000_FOBRVTRColumn
        End Get
    End Property

    Public ReadOnly Property K000_FOBRWVZColumn As ModelColumn(Of String, String)
        Get
            Return _K000_FOBRWVZColumn
        End Get
    End Property

    ''' <summary>
    ''' The FRI columns running down to FRIWEITNEU are all Integer except FRIERLKEWEI, which is
    ''' String. FIRANBEA above is spelled differently and is not part of that run.
    ''' </summary>
    Public ReadOnly Property K000_FRIANLFRAColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_FRIANLFRAColumn
        End Get
    End Property

    Public ReadOnly Property K000_FRIANZVGLColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_FRIANZVGLColumn
        End Get
    End Property

    Public ReadOnly Property K000_FRICOPYFIRMAColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_FRICOPYFIRMAColumn
        End Get
    End Property

    Public ReadOnly Property K000_FRIENDANZColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_FRIENDANZColumn
        End Get
    End Property

    Public ReadOnly Property K000_FRIERLKEWEIColumn As ModelColumn(Of String, String)
        Get
            Return _K000_FRIERLKEWEIColumn
        End Get
    End Property

    Public ReadOnly Property K000_FRIERLZULColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_FRIERLZULColumn
        End Get
    End Property

    Public ReadOnly Property K000_FRIERMUZANMColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_FRIERMUZANMColumn
        End Get
    End Property

    Public ReadOnly Property K000_FRIKEINLISTREIColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_FRIKEINLISTREIColumn
        End Get
    End Property

    Public ReadOnly Property K000_FRILIMANColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_FRILIMANColumn
        End Get
    End Property

    Public ReadOnly Property K000_FRIMAXDIFFDATColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_FRIMAXDIFFDATColumn
        End Get
    End Property

    Public ReadOnly Property K000_FRISTRANLColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_FRISTRANLColumn
        End Get
    End Property

    Public ReadOnly Property K000_FRISTRIKETHROUGHColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_FRISTRIKETHROUGHColumn
        End Get
    End Property

    Public ReadOnly Property K000_FRIUZAUSLISTEColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_FRIUZAUSLISTEColumn
        End Get
    End Property

    Public ReadOnly Property K000_FRIWEITNEUColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_FRIWEITNEUColumn
        End Get
    End Property

    Public ReadOnly Property K000_GBZKNDNRColumn As ModelColumn(Of String, String)
        Get
            Return _K000_GBZKNDNRColumn
        End Get
    End Property

    Public ReadOnly Property K000_GBZSHAREDSECRETColumn As ModelColumn(Of String, String)
        Get
            Return _K000_GBZSHAREDSECRETColumn
        End Get
    End Property

    Public ReadOnly Property K000_GEBINRGColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_GEBINRGColumn
        End Get
    End Property

    Public ReadOnly Property K000_GEBINTAXColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_GEBINTAXColumn
        End Get
    End Property

    Public ReadOnly Property K000_GEBSORTKYOPTColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_GEBSORTKYOPTColumn
        End Get
    End Property

    ''' <summary>
    ''' Sums of Double values drift: adding 0.1 ten times gives 0.9999999999999999, not 1. Totals
    ''' built from this column should be compared with a small tolerance rather than with =.
    ''' </summary>
    Public ReadOnly Property K000_HINBEAZEITColumn As ModelColumn(Of Double, Double)
        Get
            Return _K000_HINBEAZEITColumn
        End Get
    End Property

    Public ReadOnly Property K000_IDENTLAGERColumn As ModelColumn(Of String, String)
        Get
            Return _K000_IDENTLAGERColumn
        End Get
    End Property

    Public ReadOnly Property K000_IDSDOMARTFELDINFOIDColumn As ModelColumn(Of String, String)
        Get
            Return _K000_IDSDOMARTFELDINFOIDColumn
        End Get
    End Property

    ''' <summary>
    ''' IDSFRISTALSID is Integer, while IDSDOMARTFELDINFOID and IDSTERMANL on either side are
    ''' String, despite the similar naming.
    ''' </summary>
    Public ReadOnly Property K000_IDSFRISTALSIDColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_IDSFRISTALSIDColumn
        End Get
    End Property

    Public ReadOnly Property K000_IDSTERMANLColumn As ModelColumn(Of String, String)
        Get
            Return _K000_IDSTERMANLColumn
        End Get
    End Property

    Public ReadOnly Property K000_INFLICColumn As ModelColumn(Of String, String)
        Get
            Return _K000_INFLICColumn
        End Get
    End Property

    Public ReadOnly Property K000_INLANDSLColumn As ModelColumn(Of String, String)
        Get
            Return _K000_INLANDSLColumn
        End Get
    End Property

    ''' <summary>
    ''' The identifier contains Ä. Keep the exact spelling when the property or its backing field is
    ''' referenced by name.
    ''' </summary>
    Public ReadOnly Property K000_INLWÄHRKRZLColumn As ModelColumn(Of String, String)
        Get
            ' The INLWÄHRKRZL and INLWÄHRSL pair mirrors PARWÄHRKRZL and PARWÄHRSL further down,
            ' and all four are String.
            Return _K000_INLWÄHRKRZLColumn
        End Get
    End Property

    Public ReadOnly Property K000_INLWÄHRSLColumn As ModelColumn(Of String, String)
        Get
            Return _K000_INLWÄHRSLColumn
        End Get
    End Property

    Public ReadOnly Property K000_INSTMULColumn As ModelColumn(Of String, String)
        Get
            Return _K000_INSTMULColumn
        End Get
    End Property

    ''' <summary>
    ''' ToString on a Double uses the current culture, so 1.5 prints as 1,5 where the comma is the
    ''' decimal separator. CDbl and Double.Parse read text in the same culture-dependent way. Text
    ''' written under one culture and read under another can fail or change value.
    ''' </summary>
    Public ReadOnly Property K000_INTERVALLTIMERColumn As ModelColumn(Of Double, Double)
        Get
            Return _K000_INTERVALLTIMERColumn
        End Get
    End Property

    Public ReadOnly Property K000_ISTBASISEURColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_ISTBASISEURColumn
        End Get
    End Property

    ''' <summary>
    ''' The K08 columns mix three types: most are String, K08PARTIALERTRISIKO is Integer and
    ''' K08RUNDUNG is Decimal.
    ''' </summary>
    Public ReadOnly Property K000_K08AKOSIDColumn As ModelColumn(Of String, String)
        Get
            Return _K000_K08AKOSIDColumn
        End Get
    End Property

    Public ReadOnly Property K000_K08KEINEAUSZADRSColumn As ModelColumn(Of String, String)
        Get
            Return _K000_K08KEINEAUSZADRSColumn
        End Get
    End Property

    Public ReadOnly Property K000_K08KEINEAUSZAKTEColumn As ModelColumn(Of String, String)
        Get
            Return _K000_K08KEINEAUSZAKTEColumn
        End Get
    End Property

    Public ReadOnly Property K000_K08KEINEAUSZEFABColumn As ModelColumn(Of String, String)
        Get
            Return _K000_K08KEINEAUSZEFABColumn
        End Get
    End Property

    Public ReadOnly Property K000_K08MINEWIDColumn As ModelColumn(Of String, String)
        Get
            Return _K000_K08MINEWIDColumn
        End Get
    End Property

    Public ReadOnly Property K000_K08PARTIALERTRISIKOColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_K08PARTIALERTRISIKOColumn
        End Get
    End Property

    ''' <summary>
    ''' This is the first Decimal column. Decimal stores base-10 digits exactly, so 0.1 + 0.2 equals
    ''' 0.3 here, which is not true for Double. Mixing this value with a Double in arithmetic
    ''' converts it and loses that exactness, so keep calculations in Decimal.
    ''' </summary>
    Public ReadOnly Property K000_K08RUNDUNGColumn As ModelColumn(Of Decimal, Decimal)
        Get
            ' Unlike Double, Decimal division by zero throws a DivideByZeroException instead of
            ' returning Infinity. A divisor taken from this column needs a zero check first.
            Return _K000_K08RUNDUNGColumn
        End Get
    End Property

    Public ReadOnly Property K000_K08STAFFELIDColumn As ModelColumn(Of String, String)
        Get
            Return _K000_K08STAFFELIDColumn
        End Get
    End Property

    ''' <summary>
    ''' Each name in this region ending in LNG (ADRLNG, K499LNG) is Double. Each name ending in
    ''' UCASE (ADRAUFBLDUCASE, ADRAUFBORTUCASE, K499UCASE) is Integer.
    ''' </summary>
    Public ReadOnly Property K000_K499LNGColumn As ModelColumn(Of Double, Double)
        Get
            Return _K000_K499LNGColumn
        End Get
    End Property

    Public ReadOnly Property K000_K499UCASEColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_K499UCASEColumn
        End Get
    End Property

    Public ReadOnly Property K000_KAKENNAGColumn As ModelColumn(Of String, String)
        Get
            Return _K000_KAKENNAGColumn
        End Get
    End Property

    ''' <summary>
    ''' KAKENNAG and KAKENNAN differ only in the last letter and have the same type, so using one in
    ''' place of the other compiles without any warning.
    ''' </summary>
    Public ReadOnly Property K000_KAKENNANColumn As ModelColumn(Of String, String)
        Get
            Return _K000_KAKENNANColumn
        End Get
    End Property

    Public ReadOnly Property K000_KEDEBKREOBLColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_KEDEBKREOBLColumn
        End Get
    End Property

    Public ReadOnly Property K000_KEEPOLDMANTXTColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_KEEPOLDMANTXTColumn
        End Get
    End Property

    Public ReadOnly Property K000_KOMUMASKSENDColumn As ModelColumn(Of String, String)
        Get
            Return _K000_KOMUMASKSENDColumn
        End Get
    End Property

    Public ReadOnly Property K000_KOMUSTATUSColumn As ModelColumn(Of String, String)
        Get
            Return _K000_KOMUSTATUSColumn
        End Get
    End Property

    ''' <summary>
    ''' KOSTENSTELLE, KOSTENSTELLE2 and KOSTENSTELLE3 are all String, and a search for the
    ''' unnumbered name matches all three.
    ''' </summary>
    Public ReadOnly Property K000_KOSTENSTELLEColumn As ModelColumn(Of String, String)
        Get
            Return _K000_KOSTENSTELLEColumn
        End Get
    End Property

    Public ReadOnly Property K000_KOSTENSTELLE2Column As ModelColumn(Of String, String)
        Get
            Return _K000_KOSTENSTELLE2Column
        End Get
    End Property

    Public ReadOnly Property K000_KOSTENSTELLE3Column As ModelColumn(Of String, String)
        Get
            Return _K000_KOSTENSTELLE3Column
        End Get
    End Property

    Public ReadOnly Property K000_LAGORTColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_LAGORTColumn
        End Get
    End Property

    Public ReadOnly Property K000_LIEFERANTColumn As ModelColumn(Of String, String)
        Get
            Return _K000_LIEFERANTColumn
        End Get
    End Property

    ''' <summary>
    ''' Converting this Double limit to Integer before comparing rounds it half to even: a stored
    ''' 9.5 becomes 10 and a stored 8.5 becomes 8. A count of 9 then falls within the first limit
    ''' but above the second.
    ''' </summary>
    Public ReadOnly Property K000_LISTMAXColumn As ModelColumn(Of Double, Double)
        Get
            Return _K000_LISTMAXColumn
        End Get
    End Property

    Public ReadOnly Property K000_LIZENZIDColumn As ModelColumn(Of String, String)
        Get
            Return _K000_LIZENZIDColumn
        End Get
    End Property

    Public ReadOnly Property K000_LKOSMUIDGEBOColumn As ModelColumn(Of String, String)
        Get
            Return _K000_LKOSMUIDGEBOColumn
        End Get
    End Property

    Public ReadOnly Property K000_LKOSMUSTERIDColumn As ModelColumn(Of String, String)
        Get
            Return _K000_LKOSMUSTERIDColumn
        End Get
    End Property

    Public ReadOnly Property K000_LKOSRESETAUTOColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_LKOSRESETAUTOColumn
        End Get
    End Property

    Public ReadOnly Property K000_LKOSUZDLGColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_LKOSUZDLGColumn
        End Get
    End Property

    Public ReadOnly Property K000_LOPTGEBNRColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_LOPTGEBNRColumn
        End Get
    End Property

    Public ReadOnly Property K000_MAGEMITNULLColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_MAGEMITNULLColumn
        End Get
    End Property

    ''' <summary>
    ''' Typed Decimal, so amounts keep their exact decimal digits. Math.Round on a Decimal also
    ''' defaults to banker's rounding: Math.Round(2.345D, 2) gives 2.34, not 2.35.
    ''' </summary>
    Public ReadOnly Property K000_MINBETRAUSZColumn As ModelColumn(Of Decimal, Decimal)
        Get
            ' Decimal keeps trailing zeros as its scale, so 1.50D and 1.5D compare equal but
            ' ToString gives "1.50" and "1.5". Display code needs an explicit format string when a
            ' fixed number of places matters.
            Return _K000_MINBETRAUSZColumn
        End Get
    End Property

    ''' <summary>
    ''' Comparing this Integer with MINBETRAUSZ above widens the Integer to Decimal, so 5 and 5.00D
    ''' compare equal.
    ''' </summary>
    Public ReadOnly Property K000_MINDESTAUSZColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_MINDESTAUSZColumn
        End Get
    End Property

    ''' <summary>
    ''' Typed Decimal like the columns above. A percentage applied to a Decimal amount stays exact
    ''' up to the 28–29 significant digits Decimal supports.
    ''' </summary>
    Public ReadOnly Property K000_MWSTPZColumn As ModelColumn(Of Decimal, Decimal)
        Get
            ' Decimal division still rounds when the quotient does not terminate: 10D / 3D * 3D
            ' gives 9.9999999999999999999999999999, not 10. Multiplying before dividing keeps such
            ' an inexact intermediate quotient out of the calculation.
            Return _K000_MWSTPZColumn
        End Get
    End Property

    Public ReadOnly Property K000_MWSTSLColumn As ModelColumn(Of String, String)
        Get
            Return _K000_MWSTSLColumn
        End Get
    End Property

    Public ReadOnly Property K000_NEUAKTEPERMASKAUSWColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_NEUAKTEPERMASKAUSWColumn
        End Get
    End Property

    Public ReadOnly Property K000_NOALERTWORD2NDINSTANCEColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_NOALERTWORD2NDINSTANCEColumn
        End Get
    End Property

    Public ReadOnly Property K000_OP4STORGColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_OP4STORGColumn
        End Get
    End Property

    ''' <summary>
    ''' The identifier contains Ä. Keep the exact spelling when the name is used as a string.
    ''' </summary>
    Public ReadOnly Property K000_PARWÄHRKRZLColumn As ModelColumn(Of String, String)
        Get
            Return _K000_PARWÄHRKRZLColumn
        End Get
    End Property

    Public ReadOnly Property K000_PARWÄHRSLColumn As ModelColumn(Of String, String)
        Get
            Return _K000_PARWÄHRSLColumn
        End Get
    End Property

    ''' <summary>
    ''' The three PASSWDEL…OPT columns are all Integer and differ only in the middle part (ADRS,
    ''' AKTE, DOVE). Using one in place of another therefore compiles without error.
    ''' </summary>
    Public ReadOnly Property K000_PASSWDELADRSOPTColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_PASSWDELADRSOPTColumn
        End Get
    End Property

    Public ReadOnly Property K000_PASSWDELAKTEOPTColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_PASSWDELAKTEOPTColumn
        End Get
    End Property

    Public ReadOnly Property K000_PASSWDELDOVEOPTColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_PASSWDELDOVEOPTColumn
        End Get
    End Property

    Public ReadOnly Property K000_PATORGANWColumn As ModelColumn(Of String, String)
        Get
            Return _K000_PATORGANWColumn
        End Get
    End Property

    Public ReadOnly Property K000_PDFPERPRINTERColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K000_PDFPERPRINTERColumn
        End Get
    End Property

    Public ReadOnly Property K000_PIDARColumn As ModelColumn(Of String, String)
        Get
            Return _K000_PIDARColumn
        End Get
    End Property

    Public ReadOnly Property K000_PKEYColumn As ModelColumn(Of String, String)
        Get
            Return _K000_PKEYColumn
        End Get
    End Property

    ''' <summary>
    ''' The identifier contains Ü. String-based lookups must match it exactly.
    ''' </summary>
    Public ReadOnly Property K000_PRÜFTAXColumn As ModelColumn(Of Integer, Integer)
        Get
            ' PRÜFTAX is Integer, as is GEBINTAX, while the other TAX-ending name, AUFBREGSLTAX,
            ' is String. The TAX ending says nothing about the type.
            Return _K000_PRÜFTAXColumn
        End Get
    End Property

    Public ReadOnly Property K000_RABATTINOPABRCDALLGColumn As ModelColumn(Of String, String)
        Get
            ' This is the last column of the region. A new column whose name sorts after
            ' RABATTINOPABRCDALLG goes below this property and before #End Region, following the
            ' ordering used throughout.
            Return _K000_RABATTINOPABRCDALLGColumn
        End Get
    End Property

#End Region

End Class

End Namespace

#End Region
