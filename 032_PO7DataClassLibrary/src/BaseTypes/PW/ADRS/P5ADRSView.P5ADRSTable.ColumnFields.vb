' Declares the typed column handles of P5ADRSTable, the ModelTable nested inside the ModelView
' P5ADRSView. Each field is a ModelColumn(Of T), and its type argument fixes the value type of
' that column: String, Date, Short, Long, Integer or Decimal. Every field is ReadOnly and has no
' initializer, so it can be assigned only inside a constructor of P5ADRSTable. Each holds Nothing
' until that assignment runs. Callers reach a column through these fields rather than by looking
' up its name, so the compiler checks the value type at each use.
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PW.ADRS

    Partial Public Class P5ADRSView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class P5ADRSTable
            Inherits ObroFen.Data.Specialized.ModelTable


            ''' <summary>
            ''' ReadOnly fixes only the field's reference once the constructor has run; it does not
            ''' stop changes to the state of the ModelColumn object it points to.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Date columns map to System.DateTime, whose default value is midnight of 1 January of
            ''' year 1. A column that was never filled reads as that value, not as Nothing. The
            ''' DATUMÄN1/USERÄN1 pairing of a Date column with a String column repeats for 2, 3 and
            ''' ZU below.
            ''' </summary>
            Public ReadOnly DATUMÄN1Column As ModelColumn(Of Date)

            Public ReadOnly USERÄN1Column As ModelColumn(Of String)

            Public ReadOnly DATUMÄN2Column As ModelColumn(Of Date)

            Public ReadOnly USERÄN2Column As ModelColumn(Of String)

            Public ReadOnly DATUMÄN3Column As ModelColumn(Of Date)

            Public ReadOnly USERÄN3Column As ModelColumn(Of String)

            Public ReadOnly DATUMZUColumn As ModelColumn(Of Date)

            Public ReadOnly USERZUColumn As ModelColumn(Of String)

            Public ReadOnly KRZNAMEColumn As ModelColumn(Of String)

            Public ReadOnly UNIFLDColumn As ModelColumn(Of String)

            Public ReadOnly STATUSColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Short is 16-bit, so it holds only -32768 to 32767. For example, 40000 cannot be
            ''' stored, and converting it to Short raises an overflow.
            ''' </summary>
            Public ReadOnly MWSTColumn As ModelColumn(Of Short)

            Public ReadOnly DEBWAEHRSLColumn As ModelColumn(Of String)

            Public ReadOnly EUSTEUERIDColumn As ModelColumn(Of String)

            Public ReadOnly DEBITNRColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Long columns are 64-bit integers, such as ALLGZHLZIEL and TAXZHLZIEL here and
            ''' KREZHLZIEL, ANZMAHN, KREVOLGRANZ and WARNSTGR below. They hold values up to
            ''' 9223372036854775807.
            ''' </summary>
            Public ReadOnly ALLGZHLZIELColumn As ModelColumn(Of Long)

            Public ReadOnly TAXZHLZIELColumn As ModelColumn(Of Long)

            ''' <summary>
            ''' Decimal stores base-10 values exactly, with 28 to 29 significant digits. For
            ''' example, 0.1 + 0.2 gives exactly 0.3, where Double would not.
            ''' </summary>
            Public ReadOnly DEBWBERECHColumn As ModelColumn(Of Decimal)

            Public ReadOnly MAHNFBRIEFColumn As ModelColumn(Of String)

            Public ReadOnly AUFBREGSLColumn As ModelColumn(Of String)

            Public ReadOnly LZTMAHNDATColumn As ModelColumn(Of Date)

            Public ReadOnly ANZMAHNColumn As ModelColumn(Of Long)

            Public ReadOnly KREDITNRBEIColumn As ModelColumn(Of String)

            Public ReadOnly KREWAEHRSLColumn As ModelColumn(Of String)

            Public ReadOnly KREDITNRColumn As ModelColumn(Of String)

            Public ReadOnly KREZHLZIELColumn As ModelColumn(Of Long)

            Public ReadOnly KREWBERECHColumn As ModelColumn(Of Decimal)

            Public ReadOnly DEBITNRBEIColumn As ModelColumn(Of String)

            Public ReadOnly ADRMEMOColumn As ModelColumn(Of String)

            Public ReadOnly ORTColumn As ModelColumn(Of String)

            Public ReadOnly PLZColumn As ModelColumn(Of String)

            Public ReadOnly SATZTYPColumn As ModelColumn(Of String)

            Public ReadOnly PERBEZColumn As ModelColumn(Of String)

            Public ReadOnly BANREDEColumn As ModelColumn(Of String)

            Public ReadOnly ANSVORColumn As ModelColumn(Of String)

            Public ReadOnly LIEFADRColumn As ModelColumn(Of String)

            Public ReadOnly POSTADRColumn As ModelColumn(Of String)

            Public ReadOnly STRASSEColumn As ModelColumn(Of String)

            Public ReadOnly POSTFACHColumn As ModelColumn(Of String)

            Public ReadOnly VARIANTEColumn As ModelColumn(Of String)

            ''' <summary>
            ''' DEBITORKZ and KREDITORKZ share the Short type and sit next to each other, unlike
            ''' their Debit/Kredit counterparts elsewhere, which are String, Long or Decimal.
            ''' </summary>
            Public ReadOnly DEBITORKZColumn As ModelColumn(Of Short)

            Public ReadOnly KREDITORKZColumn As ModelColumn(Of Short)

            Public ReadOnly KREACColumn As ModelColumn(Of String)

            Public ReadOnly MAHNENTFColumn As ModelColumn(Of Short)

            Public ReadOnly ANSICHTP01KURZColumn As ModelColumn(Of Short)

            Public ReadOnly ALTERKEYColumn As ModelColumn(Of String)

            Public ReadOnly RGTXINBWSLColumn As ModelColumn(Of Short)

            Public ReadOnly ZUWNAMEColumn As ModelColumn(Of String)

            Public ReadOnly DEBWBERECHEINHColumn As ModelColumn(Of String)

            Public ReadOnly KREWBERECHEINHColumn As ModelColumn(Of String)

            Public ReadOnly UZPRÄFIXColumn As ModelColumn(Of String)

            ''' <summary>
            ''' LENLFDNR is the only column typed Integer (32-bit, up to 2147483647). Code that
            ''' copies its value into a Long or Short column must convert it, and narrowing to Short
            ''' can overflow.
            ''' </summary>
            Public ReadOnly LENLFDNRColumn As ModelColumn(Of Integer)

            Public ReadOnly ARTKENNZANZUAKTEIDBERColumn As ModelColumn(Of String)

            Public ReadOnly KRESKTONRColumn As ModelColumn(Of String)

            Public ReadOnly AUFBREGSLTAXColumn As ModelColumn(Of String)

            Public ReadOnly KREWBERECHENTFColumn As ModelColumn(Of Short)

            Public ReadOnly KREVSTSLColumn As ModelColumn(Of String)

            Public ReadOnly MASKBEZColumn As ModelColumn(Of String)

            Public ReadOnly TAXZHLZIELRGDTColumn As ModelColumn(Of Short)

            Public ReadOnly DEBITORGRColumn As ModelColumn(Of String)

            Public ReadOnly KREVOLGRANZColumn As ModelColumn(Of Long)

            Public ReadOnly KREVOLGRBETRColumn As ModelColumn(Of Decimal)

            Public ReadOnly WARNSTGRColumn As ModelColumn(Of Long)

            Public ReadOnly BETRGRBERColumn As ModelColumn(Of String)

            Public ReadOnly ANZGRBERColumn As ModelColumn(Of String)

            Public ReadOnly MANDATBERColumn As ModelColumn(Of String)

            ''' <summary>
            ''' STANDDATUM and LZHLGDATUM, together with LZTMAHNDAT above, are the Date columns that
            ''' are not part of the DATUMÄN/DATUMZU group.
            ''' </summary>
            Public ReadOnly STANDDATUMColumn As ModelColumn(Of Date)

            Public ReadOnly MANSTBERColumn As ModelColumn(Of String)

            Public ReadOnly ZUWVORNAMEColumn As ModelColumn(Of String)

            Public ReadOnly ZUWBLANDColumn As ModelColumn(Of String)

            Public ReadOnly VOLLMBEABERColumn As ModelColumn(Of String)

            Public ReadOnly P22ADRSBERColumn As ModelColumn(Of String)

            Public ReadOnly P22ANSVORBERColumn As ModelColumn(Of String)

            Public ReadOnly LZHLGDATUMColumn As ModelColumn(Of Date)

            Public ReadOnly LZHLGBETRColumn As ModelColumn(Of Decimal)

            Public ReadOnly CHARSETColumn As ModelColumn(Of String)

            Public ReadOnly ZUSERINNZEITColumn As ModelColumn(Of Short)

            Public ReadOnly MAHNMITRGColumn As ModelColumn(Of Short)

            Public ReadOnly P23UIDBERColumn As ModelColumn(Of String)

            Public ReadOnly P23BANREDEBERColumn As ModelColumn(Of String)

            Public ReadOnly P23BABREDEBERColumn As ModelColumn(Of String)

            Public ReadOnly DTAEXTRABEGUENNAMEColumn As ModelColumn(Of String)

            Public ReadOnly DTAEXTRABEGUENSTRASSEColumn As ModelColumn(Of String)

            Public ReadOnly DTAEXTRABEGUENPLZORTColumn As ModelColumn(Of String)

            ''' <summary>
            ''' VIELZWMULTIIDBER is followed by five String columns numbered EL1 to EL5. Code that
            ''' walks them in sequence must list all six fields, since they are separate fields and
            ''' not a collection.
            ''' </summary>
            Public ReadOnly VIELZWMULTIIDBERColumn As ModelColumn(Of String)

            Public ReadOnly VIELZWMULTIEL1BERColumn As ModelColumn(Of String)

            Public ReadOnly VIELZWMULTIEL2BERColumn As ModelColumn(Of String)

            Public ReadOnly VIELZWMULTIEL3BERColumn As ModelColumn(Of String)

            Public ReadOnly VIELZWMULTIEL4BERColumn As ModelColumn(Of String)

            Public ReadOnly VIELZWMULTIEL5BERColumn As ModelColumn(Of String)

            Public ReadOnly ZUWTITELColumn As ModelColumn(Of String)

            Public ReadOnly NUMERUSColumn As ModelColumn(Of String)

            Public ReadOnly KRESKONTOPZColumn As ModelColumn(Of Decimal)

            Public ReadOnly DTABANKWSLBERColumn As ModelColumn(Of String)

            ''' <summary>
            ''' HOCDGR columns run from 2 to 5 and are all String, followed by HOCDBEZVGRBER.
            ''' </summary>
            Public ReadOnly HOCDGR2BERColumn As ModelColumn(Of String)

            Public ReadOnly HOCDGR3BERColumn As ModelColumn(Of String)

            Public ReadOnly HOCDGR4BERColumn As ModelColumn(Of String)

            Public ReadOnly HOCDGR5BERColumn As ModelColumn(Of String)

            Public ReadOnly HOCDBEZVGRBERColumn As ModelColumn(Of String)

            Public ReadOnly DTAZAHLARTBERColumn As ModelColumn(Of String)

            Public ReadOnly DTAWEISUNGBERColumn As ModelColumn(Of String)

            Public ReadOnly DTAKOSTVERBERColumn As ModelColumn(Of String)

            ''' <summary>
            ''' TAXZHLZIELMAX is Short, while TAXZHLZIEL above is Long. A value copied from the Long
            ''' column into this one must fit the Short range.
            ''' </summary>
            Public ReadOnly TAXZHLZIELMAXColumn As ModelColumn(Of Short)

            Public ReadOnly SRECFBRIEFColumn As ModelColumn(Of String)

            Public ReadOnly KREWBERGRUNDNBColumn As ModelColumn(Of String)

            Public ReadOnly VSTColumn As ModelColumn(Of Short)

            Public ReadOnly ZUSERINNBEZColumn As ModelColumn(Of String)

            ''' <summary>
            ''' DEBKTOBLJAHRESW and KREKTOBLJAHRESW form another Debit/Kredit pair, both typed
            ''' Short.
            ''' </summary>
            Public ReadOnly DEBKTOBLJAHRESWColumn As ModelColumn(Of Short)

            Public ReadOnly KREKTOBLJAHRESWColumn As ModelColumn(Of Short)

            Public ReadOnly P13LANDBERColumn As ModelColumn(Of String)

            Public ReadOnly DTAMNDNRBERColumn As ModelColumn(Of String)

            ''' <summary>
            ''' DTAMNDDTBER is typed String even though other date-like columns use Date. Any value
            ''' it holds is text, and code must parse it explicitly to get a Date.
            ''' </summary>
            Public ReadOnly DTAMNDDTBERColumn As ModelColumn(Of String)

        End Class

    End Class

End Namespace
