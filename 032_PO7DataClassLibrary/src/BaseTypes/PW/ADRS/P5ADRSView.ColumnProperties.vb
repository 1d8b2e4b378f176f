Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports System.Runtime.CompilerServices

Namespace BaseTypes.PW.ADRS
''' <summary>
''' View: 05ADRS
''' </summary>
Partial Public Class P5ADRSView
    Inherits ObroFen.Data.Specialized.ModelView

#Region "View columns"
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_ADRMEMO
    ''' </summary>
    Public ReadOnly Property P5ADRS_ADRMEMOColumn As ModelColumn(Of String, String)
        Get
            ' Each accessor in this region only returns its backing field and creates or checks
            ' nothing on read, so it yields Nothing until that field is assigned. Being ReadOnly,
            ' callers can work through the column object but cannot replace it. Both type
            ' arguments of ModelColumn are the same type for every column in this view.
            Return _P5ADRS_ADRMEMOColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_ALLGZHLZIEL
    ''' </summary>
    Public ReadOnly Property P5ADRS_ALLGZHLZIELColumn As ModelColumn(Of Long, Long)
        Get
            ' Long column, 64-bit, which holds values up to 9,223,372,036,854,775,807. Assigning
            ' Nothing gives 0, so an unset value and zero are not told apart through this type.
            ' ANZMAHN, KREVOLGRANZ, KREZHLZIEL, TAXZHLZIEL and WARNSTGR share this type.
            Return _P5ADRS_ALLGZHLZIELColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_ALTERKEY
    ''' </summary>
    Public ReadOnly Property P5ADRS_ALTERKEYColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_ALTERKEYColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_ANSICHTP01KURZ
    ''' </summary>
    Public ReadOnly Property P5ADRS_ANSICHTP01KURZColumn As ModelColumn(Of Short, Short)
        Get
            ' Short column, which holds -32,768 to 32,767. A value read as Short cannot be
            ' Nothing, and assigning Nothing gives 0, so zero and unset look alike. The same range
            ' applies to every Short column here, such as DEBITORKZ, MAHNENTF, MWST, VST and
            ' ZUSERINNZEIT.
            Return _P5ADRS_ANSICHTP01KURZColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_ANSVOR
    ''' </summary>
    Public ReadOnly Property P5ADRS_ANSVORColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_ANSVORColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_ANZGRBER
    ''' </summary>
    Public ReadOnly Property P5ADRS_ANZGRBERColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_ANZGRBERColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_ANZMAHN
    ''' </summary>
    Public ReadOnly Property P5ADRS_ANZMAHNColumn As ModelColumn(Of Long, Long)
        Get
            Return _P5ADRS_ANZMAHNColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_ARTKENNZANZUAKTEIDBER
    ''' </summary>
    Public ReadOnly Property P5ADRS_ARTKENNZANZUAKTEIDBERColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_ARTKENNZANZUAKTEIDBERColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_AUFBREGSL
    ''' </summary>
    Public ReadOnly Property P5ADRS_AUFBREGSLColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_AUFBREGSLColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_AUFBREGSLTAX
    ''' </summary>
    Public ReadOnly Property P5ADRS_AUFBREGSLTAXColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_AUFBREGSLTAXColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_BANREDE
    ''' </summary>
    Public ReadOnly Property P5ADRS_BANREDEColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_BANREDEColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_BETRGRBER
    ''' </summary>
    Public ReadOnly Property P5ADRS_BETRGRBERColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_BETRGRBERColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_CHARSET
    ''' </summary>
    Public ReadOnly Property P5ADRS_CHARSETColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_CHARSETColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_DATUMÄN1
    ''' </summary>
    Public ReadOnly Property P5ADRS_DATUMÄN1Column As ModelColumn(Of DateTime, DateTime)
        Get
            ' DateTime is a value type, so a date read through this column is never Nothing.
            ' Assigning Nothing in VB gives 0001-01-01 00:00:00 (DateTime.MinValue), so an unset
            ' date and that minimum date read the same. This also holds for DATUMÄN2, DATUMÄN3,
            ' DATUMZU, LZHLGDATUM, LZTMAHNDAT and STANDDATUM.
            Return _P5ADRS_DATUMÄN1Column
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_DATUMÄN2
    ''' </summary>
    Public ReadOnly Property P5ADRS_DATUMÄN2Column As ModelColumn(Of DateTime, DateTime)
        Get
            Return _P5ADRS_DATUMÄN2Column
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_DATUMÄN3
    ''' </summary>
    Public ReadOnly Property P5ADRS_DATUMÄN3Column As ModelColumn(Of DateTime, DateTime)
        Get
            Return _P5ADRS_DATUMÄN3Column
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_DATUMZU
    ''' </summary>
    Public ReadOnly Property P5ADRS_DATUMZUColumn As ModelColumn(Of DateTime, DateTime)
        Get
            Return _P5ADRS_DATUMZUColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_DEBITNR
    ''' </summary>
    Public ReadOnly Property P5ADRS_DEBITNRColumn As ModelColumn(Of String, String)
        Get
            ' Typed String, not numeric, so "007" and "7" are different values and leading zeros
            ' are kept. Comparing or sorting gives text order, where "10" comes before "9".
            ' KREDITNR and the other number columns typed String behave the same.
            Return _P5ADRS_DEBITNRColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_DEBITNRBEI
    ''' </summary>
    Public ReadOnly Property P5ADRS_DEBITNRBEIColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_DEBITNRBEIColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_DEBITORGR
    ''' </summary>
    Public ReadOnly Property P5ADRS_DEBITORGRColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_DEBITORGRColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_DEBITORKZ
    ''' </summary>
    Public ReadOnly Property P5ADRS_DEBITORKZColumn As ModelColumn(Of Short, Short)
        Get
            Return _P5ADRS_DEBITORKZColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_DEBKTOBLJAHRESW
    ''' </summary>
    Public ReadOnly Property P5ADRS_DEBKTOBLJAHRESWColumn As ModelColumn(Of Short, Short)
        Get
            Return _P5ADRS_DEBKTOBLJAHRESWColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_DEBWAEHRSL
    ''' </summary>
    Public ReadOnly Property P5ADRS_DEBWAEHRSLColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_DEBWAEHRSLColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_DEBWBERECH
    ''' </summary>
    Public ReadOnly Property P5ADRS_DEBWBERECHColumn As ModelColumn(Of Decimal, Decimal)
        Get
            ' Decimal column, base 10 with 28 to 29 significant digits. An amount like 0.10 is
            ' stored exactly, and 0.10 + 0.20 equals 0.30, which does not hold with Double.
            ' KRESKONTOPZ, KREVOLGRBETR, KREWBERECH and LZHLGBETR share this type.
            Return _P5ADRS_DEBWBERECHColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_DEBWBERECHEINH
    ''' </summary>
    Public ReadOnly Property P5ADRS_DEBWBERECHEINHColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_DEBWBERECHEINHColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_DTABANKWSLBER
    ''' </summary>
    Public ReadOnly Property P5ADRS_DTABANKWSLBERColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_DTABANKWSLBERColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_DTAEXTRABEGUENNAME
    ''' </summary>
    Public ReadOnly Property P5ADRS_DTAEXTRABEGUENNAMEColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_DTAEXTRABEGUENNAMEColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_DTAEXTRABEGUENPLZORT
    ''' </summary>
    Public ReadOnly Property P5ADRS_DTAEXTRABEGUENPLZORTColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_DTAEXTRABEGUENPLZORTColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_DTAEXTRABEGUENSTRASSE
    ''' </summary>
    Public ReadOnly Property P5ADRS_DTAEXTRABEGUENSTRASSEColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_DTAEXTRABEGUENSTRASSEColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_DTAKOSTVERBER
    ''' </summary>
    Public ReadOnly Property P5ADRS_DTAKOSTVERBERColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_DTAKOSTVERBERColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_DTAMNDDTBER
    ''' </summary>
    Public ReadOnly Property P5ADRS_DTAMNDDTBERColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_DTAMNDDTBERColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_DTAMNDNRBER
    ''' </summary>
    Public ReadOnly Property P5ADRS_DTAMNDNRBERColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_DTAMNDNRBERColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_DTAWEISUNGBER
    ''' </summary>
    Public ReadOnly Property P5ADRS_DTAWEISUNGBERColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_DTAWEISUNGBERColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_DTAZAHLARTBER
    ''' </summary>
    Public ReadOnly Property P5ADRS_DTAZAHLARTBERColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_DTAZAHLARTBERColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_EUSTEUERID
    ''' </summary>
    Public ReadOnly Property P5ADRS_EUSTEUERIDColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_EUSTEUERIDColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_HOCDBEZVGRBER
    ''' </summary>
    Public ReadOnly Property P5ADRS_HOCDBEZVGRBERColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_HOCDBEZVGRBERColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_HOCDGR2BER
    ''' </summary>
    Public ReadOnly Property P5ADRS_HOCDGR2BERColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_HOCDGR2BERColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_HOCDGR3BER
    ''' </summary>
    Public ReadOnly Property P5ADRS_HOCDGR3BERColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_HOCDGR3BERColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_HOCDGR4BER
    ''' </summary>
    Public ReadOnly Property P5ADRS_HOCDGR4BERColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_HOCDGR4BERColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_HOCDGR5BER
    ''' </summary>
    Public ReadOnly Property P5ADRS_HOCDGR5BERColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_HOCDGR5BERColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_KREAC
    ''' </summary>
    Public ReadOnly Property P5ADRS_KREACColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_KREACColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_KREDITNR
    ''' </summary>
    Public ReadOnly Property P5ADRS_KREDITNRColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_KREDITNRColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_KREDITNRBEI
    ''' </summary>
    Public ReadOnly Property P5ADRS_KREDITNRBEIColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_KREDITNRBEIColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_KREDITORKZ
    ''' </summary>
    Public ReadOnly Property P5ADRS_KREDITORKZColumn As ModelColumn(Of Short, Short)
        Get
            Return _P5ADRS_KREDITORKZColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_KREKTOBLJAHRESW
    ''' </summary>
    Public ReadOnly Property P5ADRS_KREKTOBLJAHRESWColumn As ModelColumn(Of Short, Short)
        Get
            Return _P5ADRS_KREKTOBLJAHRESWColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_KRESKONTOPZ
    ''' </summary>
    Public ReadOnly Property P5ADRS_KRESKONTOPZColumn As ModelColumn(Of Decimal, Decimal)
        Get
            Return _P5ADRS_KRESKONTOPZColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_KRESKTONR
    ''' </summary>
    Public ReadOnly Property P5ADRS_KRESKTONRColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_KRESKTONRColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_KREVOLGRANZ
    ''' </summary>
    Public ReadOnly Property P5ADRS_KREVOLGRANZColumn As ModelColumn(Of Long, Long)
        Get
            Return _P5ADRS_KREVOLGRANZColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_KREVOLGRBETR
    ''' </summary>
    Public ReadOnly Property P5ADRS_KREVOLGRBETRColumn As ModelColumn(Of Decimal, Decimal)
        Get
            Return _P5ADRS_KREVOLGRBETRColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_KREVSTSL
    ''' </summary>
    Public ReadOnly Property P5ADRS_KREVSTSLColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_KREVSTSLColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_KREWAEHRSL
    ''' </summary>
    Public ReadOnly Property P5ADRS_KREWAEHRSLColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_KREWAEHRSLColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_KREWBERECH
    ''' </summary>
    Public ReadOnly Property P5ADRS_KREWBERECHColumn As ModelColumn(Of Decimal, Decimal)
        Get
            Return _P5ADRS_KREWBERECHColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_KREWBERECHEINH
    ''' </summary>
    Public ReadOnly Property P5ADRS_KREWBERECHEINHColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_KREWBERECHEINHColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_KREWBERECHENTF
    ''' </summary>
    Public ReadOnly Property P5ADRS_KREWBERECHENTFColumn As ModelColumn(Of Short, Short)
        Get
            Return _P5ADRS_KREWBERECHENTFColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_KREWBERGRUNDNB
    ''' </summary>
    Public ReadOnly Property P5ADRS_KREWBERGRUNDNBColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_KREWBERGRUNDNBColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_KREZHLZIEL
    ''' </summary>
    Public ReadOnly Property P5ADRS_KREZHLZIELColumn As ModelColumn(Of Long, Long)
        Get
            Return _P5ADRS_KREZHLZIELColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_KRZNAME
    ''' </summary>
    Public ReadOnly Property P5ADRS_KRZNAMEColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_KRZNAMEColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_LENLFDNR
    ''' </summary>
    Public ReadOnly Property P5ADRS_LENLFDNRColumn As ModelColumn(Of Integer, Integer)
        Get
            ' This is the only Integer column in the view. It is 32-bit, from -2,147,483,648 to
            ' 2,147,483,647. Moving its value into one of the Short columns narrows it, and
            ' anything above 32,767 does not fit.
            Return _P5ADRS_LENLFDNRColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_LIEFADR
    ''' </summary>
    Public ReadOnly Property P5ADRS_LIEFADRColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_LIEFADRColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_LZHLGBETR
    ''' </summary>
    Public ReadOnly Property P5ADRS_LZHLGBETRColumn As ModelColumn(Of Decimal, Decimal)
        Get
            Return _P5ADRS_LZHLGBETRColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_LZHLGDATUM
    ''' </summary>
    Public ReadOnly Property P5ADRS_LZHLGDATUMColumn As ModelColumn(Of DateTime, DateTime)
        Get
            Return _P5ADRS_LZHLGDATUMColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_LZTMAHNDAT
    ''' </summary>
    Public ReadOnly Property P5ADRS_LZTMAHNDATColumn As ModelColumn(Of DateTime, DateTime)
        Get
            Return _P5ADRS_LZTMAHNDATColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_MAHNENTF
    ''' </summary>
    Public ReadOnly Property P5ADRS_MAHNENTFColumn As ModelColumn(Of Short, Short)
        Get
            Return _P5ADRS_MAHNENTFColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_MAHNFBRIEF
    ''' </summary>
    Public ReadOnly Property P5ADRS_MAHNFBRIEFColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_MAHNFBRIEFColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_MAHNMITRG
    ''' </summary>
    Public ReadOnly Property P5ADRS_MAHNMITRGColumn As ModelColumn(Of Short, Short)
        Get
            Return _P5ADRS_MAHNMITRGColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_MANDATBER
    ''' </summary>
    Public ReadOnly Property P5ADRS_MANDATBERColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_MANDATBERColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_MANSTBER
    ''' </summary>
    Public ReadOnly Property P5ADRS_MANSTBERColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_MANSTBERColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_MASKBEZ
    ''' </summary>
    Public ReadOnly Property P5ADRS_MASKBEZColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_MASKBEZColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_MWST
    ''' </summary>
    Public ReadOnly Property P5ADRS_MWSTColumn As ModelColumn(Of Short, Short)
        Get
            Return _P5ADRS_MWSTColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_NUMERUS
    ''' </summary>
    Public ReadOnly Property P5ADRS_NUMERUSColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_NUMERUSColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_ORT
    ''' </summary>
    Public ReadOnly Property P5ADRS_ORTColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_ORTColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_P13LANDBER
    ''' </summary>
    Public ReadOnly Property P5ADRS_P13LANDBERColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_P13LANDBERColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_P22ADRSBER
    ''' </summary>
    Public ReadOnly Property P5ADRS_P22ADRSBERColumn As ModelColumn(Of String, String)
        Get
            ' Typed String like the other BER columns in this view. A missing value therefore
            ' reads as Nothing or an empty string, not as zero, and the two are distinct String
            ' states.
            Return _P5ADRS_P22ADRSBERColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_P22ANSVORBER
    ''' </summary>
    Public ReadOnly Property P5ADRS_P22ANSVORBERColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_P22ANSVORBERColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_P23BABREDEBER
    ''' </summary>
    Public ReadOnly Property P5ADRS_P23BABREDEBERColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_P23BABREDEBERColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_P23BANREDEBER
    ''' </summary>
    Public ReadOnly Property P5ADRS_P23BANREDEBERColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_P23BANREDEBERColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_P23UIDBER
    ''' </summary>
    Public ReadOnly Property P5ADRS_P23UIDBERColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_P23UIDBERColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_PERBEZ
    ''' </summary>
    Public ReadOnly Property P5ADRS_PERBEZColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_PERBEZColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_PKEY
    ''' </summary>
    Public ReadOnly Property P5ADRS_PKEYColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_PKEYColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_PLZ
    ''' </summary>
    Public ReadOnly Property P5ADRS_PLZColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_PLZColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_POSTADR
    ''' </summary>
    Public ReadOnly Property P5ADRS_POSTADRColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_POSTADRColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_POSTFACH
    ''' </summary>
    Public ReadOnly Property P5ADRS_POSTFACHColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_POSTFACHColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_RGTXINBWSL
    ''' </summary>
    Public ReadOnly Property P5ADRS_RGTXINBWSLColumn As ModelColumn(Of Short, Short)
        Get
            Return _P5ADRS_RGTXINBWSLColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_SATZTYP
    ''' </summary>
    Public ReadOnly Property P5ADRS_SATZTYPColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_SATZTYPColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_SRECFBRIEF
    ''' </summary>
    Public ReadOnly Property P5ADRS_SRECFBRIEFColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_SRECFBRIEFColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_STANDDATUM
    ''' </summary>
    Public ReadOnly Property P5ADRS_STANDDATUMColumn As ModelColumn(Of DateTime, DateTime)
        Get
            Return _P5ADRS_STANDDATUMColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_STATUS
    ''' </summary>
    Public ReadOnly Property P5ADRS_STATUSColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_STATUSColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_STRASSE
    ''' </summary>
    Public ReadOnly Property P5ADRS_STRASSEColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_STRASSEColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_TAXZHLZIEL
    ''' </summary>
    Public ReadOnly Property P5ADRS_TAXZHLZIELColumn As ModelColumn(Of Long, Long)
        Get
            Return _P5ADRS_TAXZHLZIELColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_TAXZHLZIELMAX
    ''' </summary>
    Public ReadOnly Property P5ADRS_TAXZHLZIELMAXColumn As ModelColumn(Of Short, Short)
        Get
            ' This column is Short while TAXZHLZIEL is Long. Copying a TAXZHLZIEL value here
            ' narrows from 64 to 16 bits, so a value such as 40000 does not fit, since the Short
            ' maximum is 32,767.
            Return _P5ADRS_TAXZHLZIELMAXColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_TAXZHLZIELRGDT
    ''' </summary>
    Public ReadOnly Property P5ADRS_TAXZHLZIELRGDTColumn As ModelColumn(Of Short, Short)
        Get
            Return _P5ADRS_TAXZHLZIELRGDTColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_UNIFLD
    ''' </summary>
    Public ReadOnly Property P5ADRS_UNIFLDColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_UNIFLDColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_USERÄN1
    ''' </summary>
    Public ReadOnly Property P5ADRS_USERÄN1Column As ModelColumn(Of String, String)
        Get
            ' VB allows letters such as Ä in identifiers. Callers must use the name exactly as
            ' declared, because a spelling with "AE" in place of "Ä" names a different member. The
            ' same applies to USERÄN2, USERÄN3, UZPRÄFIX and the DATUMÄN columns.
            Return _P5ADRS_USERÄN1Column
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_USERÄN2
    ''' </summary>
    Public ReadOnly Property P5ADRS_USERÄN2Column As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_USERÄN2Column
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_USERÄN3
    ''' </summary>
    Public ReadOnly Property P5ADRS_USERÄN3Column As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_USERÄN3Column
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_USERZU
    ''' </summary>
    Public ReadOnly Property P5ADRS_USERZUColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_USERZUColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_UZPRÄFIX
    ''' </summary>
    Public ReadOnly Property P5ADRS_UZPRÄFIXColumn As ModelColumn(Of String, String)
        Get
            ' The Ä in this name is part of the identifier. Renaming it to plain letters breaks
            ' every caller that uses the property.
            Return _P5ADRS_UZPRÄFIXColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_VARIANTE
    ''' </summary>
    Public ReadOnly Property P5ADRS_VARIANTEColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_VARIANTEColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_VIELZWMULTIEL1BER
    ''' </summary>
    Public ReadOnly Property P5ADRS_VIELZWMULTIEL1BERColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_VIELZWMULTIEL1BERColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_VIELZWMULTIEL2BER
    ''' </summary>
    Public ReadOnly Property P5ADRS_VIELZWMULTIEL2BERColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_VIELZWMULTIEL2BERColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_VIELZWMULTIEL3BER
    ''' </summary>
    Public ReadOnly Property P5ADRS_VIELZWMULTIEL3BERColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_VIELZWMULTIEL3BERColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_VIELZWMULTIEL4BER
    ''' </summary>
    Public ReadOnly Property P5ADRS_VIELZWMULTIEL4BERColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_VIELZWMULTIEL4BERColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_VIELZWMULTIEL5BER
    ''' </summary>
    Public ReadOnly Property P5ADRS_VIELZWMULTIEL5BERColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_VIELZWMULTIEL5BERColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_VIELZWMULTIIDBER
    ''' </summary>
    Public ReadOnly Property P5ADRS_VIELZWMULTIIDBERColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_VIELZWMULTIIDBERColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_VOLLMBEABER
    ''' </summary>
    Public ReadOnly Property P5ADRS_VOLLMBEABERColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_VOLLMBEABERColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_VST
    ''' </summary>
    Public ReadOnly Property P5ADRS_VSTColumn As ModelColumn(Of Short, Short)
        Get
            Return _P5ADRS_VSTColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_WARNSTGR
    ''' </summary>
    Public ReadOnly Property P5ADRS_WARNSTGRColumn As ModelColumn(Of Long, Long)
        Get
            Return _P5ADRS_WARNSTGRColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_ZUSERINNBEZ
    ''' </summary>
    Public ReadOnly Property P5ADRS_ZUSERINNBEZColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_ZUSERINNBEZColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_ZUSERINNZEIT
    ''' </summary>
    Public ReadOnly Property P5ADRS_ZUSERINNZEITColumn As ModelColumn(Of Short, Short)
        Get
            Return _P5ADRS_ZUSERINNZEITColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_ZUWBLAND
    ''' </summary>
    Public ReadOnly Property P5ADRS_ZUWBLANDColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_ZUWBLANDColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_ZUWNAME
    ''' </summary>
    Public ReadOnly Property P5ADRS_ZUWNAMEColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_ZUWNAMEColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_ZUWTITEL
    ''' </summary>
    Public ReadOnly Property P5ADRS_ZUWTITELColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_ZUWTITELColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column P5ADRS_ZUWVORNAME
    ''' </summary>
    Public ReadOnly Property P5ADRS_ZUWVORNAMEColumn As ModelColumn(Of String, String)
        Get
            Return _P5ADRS_ZUWVORNAMEColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column BABREDE_VALUE
    ''' </summary>
    Public ReadOnly Property BABREDE_VALUEColumn As ModelColumn(Of String, String)
        Get
            ' Start of the BABREDE_ lookup group, five String columns with the suffixes VALUE,
            ' VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE. The same suffix set repeats
            ' for BULA_, LANDSL_, PERSART_ and SPRSL_, and a column added to one group is not
            ' added to the others.
            Return _BABREDE_VALUEColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column BABREDE_VALUEDB
    ''' </summary>
    Public ReadOnly Property BABREDE_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _BABREDE_VALUEDBColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column BABREDE_VALUEFIC
    ''' </summary>
    Public ReadOnly Property BABREDE_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _BABREDE_VALUEFICColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column BABREDE_VALUEINFOCONDPARAM
    ''' </summary>
    Public ReadOnly Property BABREDE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _BABREDE_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column BABREDE_VALUEQMODE
    ''' </summary>
    Public ReadOnly Property BABREDE_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _BABREDE_VALUEQMODEColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column BULA_VALUE
    ''' </summary>
    Public ReadOnly Property BULA_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _BULA_VALUEColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column BULA_VALUEDB
    ''' </summary>
    Public ReadOnly Property BULA_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _BULA_VALUEDBColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column BULA_VALUEFIC
    ''' </summary>
    Public ReadOnly Property BULA_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _BULA_VALUEFICColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column BULA_VALUEINFOCONDPARAM
    ''' </summary>
    Public ReadOnly Property BULA_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _BULA_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column BULA_VALUEQMODE
    ''' </summary>
    Public ReadOnly Property BULA_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _BULA_VALUEQMODEColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column GESCHLECHT_VALUE
    ''' </summary>
    Public ReadOnly Property GESCHLECHT_VALUEColumn As ModelColumn(Of String, String)
        Get
            ' Unlike the other lookup groups, GESCHLECHT_ has three more columns, VALUE1 to
            ' VALUE3. That gives eight accessors here, not five, so code that expects the same
            ' column set in every group does not fit this one.
            Return _GESCHLECHT_VALUEColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column GESCHLECHT_VALUE1
    ''' </summary>
    Public ReadOnly Property GESCHLECHT_VALUE1Column As ModelColumn(Of String, String)
        Get
            Return _GESCHLECHT_VALUE1Column
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column GESCHLECHT_VALUE2
    ''' </summary>
    Public ReadOnly Property GESCHLECHT_VALUE2Column As ModelColumn(Of String, String)
        Get
            Return _GESCHLECHT_VALUE2Column
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column GESCHLECHT_VALUE3
    ''' </summary>
    Public ReadOnly Property GESCHLECHT_VALUE3Column As ModelColumn(Of String, String)
        Get
            Return _GESCHLECHT_VALUE3Column
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column GESCHLECHT_VALUEDB
    ''' </summary>
    Public ReadOnly Property GESCHLECHT_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _GESCHLECHT_VALUEDBColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column GESCHLECHT_VALUEFIC
    ''' </summary>
    Public ReadOnly Property GESCHLECHT_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _GESCHLECHT_VALUEFICColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column GESCHLECHT_VALUEINFOCONDPARAM
    ''' </summary>
    Public ReadOnly Property GESCHLECHT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _GESCHLECHT_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column GESCHLECHT_VALUEQMODE
    ''' </summary>
    Public ReadOnly Property GESCHLECHT_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _GESCHLECHT_VALUEQMODEColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column LANDSL_VALUE
    ''' </summary>
    Public ReadOnly Property LANDSL_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _LANDSL_VALUEColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column LANDSL_VALUEDB
    ''' </summary>
    Public ReadOnly Property LANDSL_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _LANDSL_VALUEDBColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column LANDSL_VALUEFIC
    ''' </summary>
    Public ReadOnly Property LANDSL_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _LANDSL_VALUEFICColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column LANDSL_VALUEINFOCONDPARAM
    ''' </summary>
    Public ReadOnly Property LANDSL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _LANDSL_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column LANDSL_VALUEQMODE
    ''' </summary>
    Public ReadOnly Property LANDSL_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _LANDSL_VALUEQMODEColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column PERSART_VALUE
    ''' </summary>
    Public ReadOnly Property PERSART_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _PERSART_VALUEColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column PERSART_VALUEDB
    ''' </summary>
    Public ReadOnly Property PERSART_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _PERSART_VALUEDBColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column PERSART_VALUEFIC
    ''' </summary>
    Public ReadOnly Property PERSART_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _PERSART_VALUEFICColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column PERSART_VALUEINFOCONDPARAM
    ''' </summary>
    Public ReadOnly Property PERSART_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _PERSART_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column PERSART_VALUEQMODE
    ''' </summary>
    Public ReadOnly Property PERSART_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _PERSART_VALUEQMODEColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column SPRSL_VALUE
    ''' </summary>
    Public ReadOnly Property SPRSL_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _SPRSL_VALUEColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column SPRSL_VALUEDB
    ''' </summary>
    Public ReadOnly Property SPRSL_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _SPRSL_VALUEDBColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column SPRSL_VALUEFIC
    ''' </summary>
    Public ReadOnly Property SPRSL_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _SPRSL_VALUEFICColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column SPRSL_VALUEINFOCONDPARAM
    ''' </summary>
    Public ReadOnly Property SPRSL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _SPRSL_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessor for View-Column SPRSL_VALUEQMODE
    ''' </summary>
    Public ReadOnly Property SPRSL_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _SPRSL_VALUEQMODEColumn
        End Get
    End Property
#End Region


    ''' <summary>
    ''' Factory method to get <see cref="ObroFen.Data.MModelRow">rows</see> of Type <see cref="P5ADRSView.P5ADRSRowView">P5ADRSView.P5ADRSRowView</see> created from inner row
    ''' </summary>
    ''' <param name="innerRow">Inner row</param>
    ''' <returns> View row based on inner row</returns>
    Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        ' CType here is a downcast, not a conversion. If innerRow is any ModelRowBase other than a
        ' P5ADRSTable.P5ADRSRow or a subclass of it, it throws InvalidCastException, so this view
        ' only accepts rows of that table type. A Nothing innerRow is not rejected here: it casts
        ' to Nothing and goes to the row view constructor unchanged. Each call builds a new
        ' P5ADRSRowView, so two calls for the same inner row give two distinct objects, and
        ' reference equality between them never holds.
        Return New P5ADRSRowView(Me, CType(innerRow, P5ADRSTable.P5ADRSRow))

    End Function

    ''' <summary>
    ''' Get the {<see cref="P5ADRSView.P5ADRSRowView">P5ADRSView.P5ADRSRowView</see> associated with this view
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
        Get
            ' Keep this in step with the class built in NewRow, since both must name
            ' P5ADRSRowView. If one is changed without the other, the declared row type and the
            ' rows actually produced differ. GetType is resolved at compile time, so every call
            ' returns the same Type object.
            Return GetType(P5ADRSRowView)
        End Get
    End Property


End Class


End Namespace
