' Declares the typed column handles of K000Table, a table type nested inside K000View and derived
' from ModelTable. There is one public read-only ModelColumn(Of T) field per column, with T set to
' the type its values take: String, Date, Integer, Double or Decimal. There are no methods, so
' these fields are the only state. A caller refers to a column by naming its field, and the
' compiler checks both the name and the value type, which a column name passed as a string would
' not get. Each field is ReadOnly and has no initializer, so it holds Nothing until a constructor
' of K000Table assigns it.
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.K000

    Partial Public Class K000View
        Inherits ModelView

#Region "K000 Table"

        Partial Public Class K000Table
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column Definitions"

            ''' <summary>
            ''' ModelColumn is left unqualified, so it must resolve to exactly one type through the
            ''' two Imports at the top. If both namespaces held a ModelColumn, every declaration
            ''' below would fail to compile as ambiguous. ReadOnly stops callers from replacing a
            ''' column object but not from changing state inside it.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' Date is System.DateTime, a value type that spans years 1 through 9999 in
            ''' 100-nanosecond ticks. Each Date field here sits next to a String field with the same
            ''' suffix: DATUMÄN1 with USERÄN1 through DATUMÄN3 with USERÄN3, and DATUMZU with
            ''' USERZU. The pairing is by name only, and nothing in these declarations ties the two
            ''' fields of a pair together.
            ''' </summary>
            Public ReadOnly DATUMÄN1Column As ModelColumn(Of Date)
            Public ReadOnly USERÄN1Column As ModelColumn(Of String)
            Public ReadOnly DATUMÄN2Column As ModelColumn(Of Date)
            Public ReadOnly USERÄN2Column As ModelColumn(Of String)
            Public ReadOnly DATUMÄN3Column As ModelColumn(Of Date)
            Public ReadOnly USERÄN3Column As ModelColumn(Of String)
            Public ReadOnly DATUMZUColumn As ModelColumn(Of Date)
            Public ReadOnly USERZUColumn As ModelColumn(Of String)
            ''' <summary>
            ''' Visual Basic names are case-insensitive, so a new field such as StandortColumn would
            ''' clash with STANDORTColumn instead of sitting beside it, and it would not compile.
            ''' </summary>
            Public ReadOnly STANDORTColumn As ModelColumn(Of String)
            Public ReadOnly STOADRSColumn As ModelColumn(Of String)
            Public ReadOnly INLANDSLColumn As ModelColumn(Of String)
            Public ReadOnly KAKENNANColumn As ModelColumn(Of String)
            Public ReadOnly KAKENNAGColumn As ModelColumn(Of String)
            Public ReadOnly PATORGANWColumn As ModelColumn(Of String)
            ''' <summary>
            ''' Integer is 32-bit signed, with a range of -2,147,483,648 to 2,147,483,647.
            ''' Converting 3,000,000,000 with CInt raises an OverflowException, so a column whose
            ''' values can exceed that range needs its field type changed here.
            ''' </summary>
            Public ReadOnly BRENGLColumn As ModelColumn(Of Integer)
            Public ReadOnly USENGLColumn As ModelColumn(Of Integer)
            ''' <summary>
            ''' SPRSLEL01 through SPRSLEL05 are five separate String fields rather than an array,
            ''' and so are STANDORTEL01 through STANDORTEL05 below. Code that walks either run in
            ''' order has to name each field one by one, and a sixth member would need its own new
            ''' field.
            ''' </summary>
            Public ReadOnly SPRSLEL01Column As ModelColumn(Of String)
            Public ReadOnly SPRSLEL02Column As ModelColumn(Of String)
            Public ReadOnly SPRSLEL03Column As ModelColumn(Of String)
            Public ReadOnly SPRSLEL04Column As ModelColumn(Of String)
            Public ReadOnly SPRSLEL05Column As ModelColumn(Of String)
            Public ReadOnly STANDORTEL01Column As ModelColumn(Of String)
            Public ReadOnly STANDORTEL02Column As ModelColumn(Of String)
            Public ReadOnly STANDORTEL03Column As ModelColumn(Of String)
            Public ReadOnly STANDORTEL04Column As ModelColumn(Of String)
            Public ReadOnly STANDORTEL05Column As ModelColumn(Of String)
            ''' <summary>
            ''' Double is binary floating point. 0.1 has no exact representation, so 0.1 + 0.2 gives
            ''' 0.30000000000000004, and equality tests on Double fields can fail for values that
            ''' print the same. Every field here whose name ends in LNG is typed Double.
            ''' </summary>
            Public ReadOnly ADRLNGColumn As ModelColumn(Of Double)
            Public ReadOnly ADRAUFBMITLDColumn As ModelColumn(Of Integer)
            Public ReadOnly ADREINGColumn As ModelColumn(Of Integer)
            Public ReadOnly ADRKONTRColumn As ModelColumn(Of Integer)
            Public ReadOnly DEBKTOOBLColumn As ModelColumn(Of Integer)
            Public ReadOnly KEDEBKREOBLColumn As ModelColumn(Of Integer)
            Public ReadOnly UZLNGColumn As ModelColumn(Of Double)
            Public ReadOnly UZBLDVORColumn As ModelColumn(Of String)
            Public ReadOnly UZAUFBERColumn As ModelColumn(Of String)
            Public ReadOnly VERPROBColumn As ModelColumn(Of Integer)
            Public ReadOnly FIRANBEAColumn As ModelColumn(Of Integer)
            Public ReadOnly STATUSTXColumn As ModelColumn(Of Integer)
            Public ReadOnly LAGORTColumn As ModelColumn(Of Integer)
            Public ReadOnly NEUAKTEPERMASKAUSWColumn As ModelColumn(Of Integer)
            ''' <summary>
            ''' Some names spell the umlaut as one letter, such as PRÜFTAX and UZÄNDERBAR, and
            ''' others as two letters, such as DTABANKKTONRNOPRUEF. These are different spellings,
            ''' so a search for one form will not find the other.
            ''' </summary>
            Public ReadOnly PRÜFTAXColumn As ModelColumn(Of Integer)
            ''' <summary>
            ''' Decimal stores base-10 values exactly to 28 or 29 significant digits, so 0.1D + 0.2D
            ''' equals 0.3D. Only RUNDRGPOS, MWSTPZ, MINBETRAUSZ and K08RUNDUNG use it. An
            ''' expression that mixes one of them with a Double field yields a Double, and storing
            ''' that result back in a Decimal needs an explicit CDec under Option Strict On.
            ''' </summary>
            Public ReadOnly RUNDRGPOSColumn As ModelColumn(Of Decimal)
            Public ReadOnly RGSTATUSALLGColumn As ModelColumn(Of String)
            Public ReadOnly RGSTATUSTAXColumn As ModelColumn(Of String)
            Public ReadOnly RGNREINGEBBARColumn As ModelColumn(Of Integer)
            Public ReadOnly RGNRBEIENDGColumn As ModelColumn(Of Integer)
            Public ReadOnly RGNRLNGColumn As ModelColumn(Of Double)
            Public ReadOnly MWSTSLColumn As ModelColumn(Of String)
            Public ReadOnly MWSTPZColumn As ModelColumn(Of Decimal)
            Public ReadOnly INLWÄHRSLColumn As ModelColumn(Of String)
            Public ReadOnly INLWÄHRKRZLColumn As ModelColumn(Of String)
            Public ReadOnly PARWÄHRSLColumn As ModelColumn(Of String)
            Public ReadOnly PARWÄHRKRZLColumn As ModelColumn(Of String)
            Public ReadOnly EUSTEUERIDColumn As ModelColumn(Of String)
            Public ReadOnly ERLKEColumn As ModelColumn(Of String)
            Public ReadOnly ERIMITRGColumn As ModelColumn(Of Integer)
            Public ReadOnly WKURSINRGColumn As ModelColumn(Of Integer)
            Public ReadOnly UIDBEATAXColumn As ModelColumn(Of String)
            Public ReadOnly ERMUMSPROColumn As ModelColumn(Of Integer)
            Public ReadOnly AUFBREGSLColumn As ModelColumn(Of String)
            Public ReadOnly STDRGTYPColumn As ModelColumn(Of String)
            Public ReadOnly RGSPEICHColumn As ModelColumn(Of Integer)
            Public ReadOnly DOCFILEMITUZColumn As ModelColumn(Of Integer)
            Public ReadOnly FOBRAMTColumn As ModelColumn(Of String)
            Public ReadOnly FOBRANMColumn As ModelColumn(Of String)
            Public ReadOnly FOBRBUCColumn As ModelColumn(Of String)
            Public ReadOnly FOBRKTXColumn As ModelColumn(Of String)
            Public ReadOnly FOBRVTRColumn As ModelColumn(Of String)
            Public ReadOnly FOBRWVZColumn As ModelColumn(Of String)
            Public ReadOnly AUTOWFSTColumn As ModelColumn(Of Integer)
            ''' <summary>
            ''' In declaration order the AUTOWFSTC fields are numbered 01, 16, 18, 11, 12, 14, 17,
            ''' 21 and 08. The numbers are neither contiguous nor sorted, so find a given one by its
            ''' name, not by its position.
            ''' </summary>
            Public ReadOnly AUTOWFSTC01Column As ModelColumn(Of Integer)
            Public ReadOnly AUTOWFSTC16Column As ModelColumn(Of Integer)
            Public ReadOnly AUTOWFSTC18Column As ModelColumn(Of Integer)
            Public ReadOnly UZÄNDERBARColumn As ModelColumn(Of Integer)
            Public ReadOnly GEBINTAXColumn As ModelColumn(Of Integer)
            Public ReadOnly GEBINRGColumn As ModelColumn(Of Integer)
            Public ReadOnly AUFBREGSLTAXColumn As ModelColumn(Of String)
            Public ReadOnly EXTDOCREADONLYColumn As ModelColumn(Of Integer)
            Public ReadOnly ISTBASISEURColumn As ModelColumn(Of Integer)
            Public ReadOnly LIZENZIDColumn As ModelColumn(Of String)
            Public ReadOnly BEZUGSGRIDColumn As ModelColumn(Of String)
            Public ReadOnly MINBETRAUSZColumn As ModelColumn(Of Decimal)
            Public ReadOnly ADRAUFBLDUCASEColumn As ModelColumn(Of Integer)
            Public ReadOnly ADRLNGKONTRColumn As ModelColumn(Of Integer)
            Public ReadOnly LISTMAXColumn As ModelColumn(Of Double)
            Public ReadOnly ALLGZHLZIELColumn As ModelColumn(Of Double)
            Public ReadOnly TAXZHLZIELColumn As ModelColumn(Of Double)
            Public ReadOnly TRNBEIRGGRUColumn As ModelColumn(Of String)
            Public ReadOnly SECIDAMT1Column As ModelColumn(Of String)
            Public ReadOnly SECIDAMT2Column As ModelColumn(Of String)
            Public ReadOnly IDENTLAGERColumn As ModelColumn(Of String)
            Public ReadOnly LIEFERANTColumn As ModelColumn(Of String)
            Public ReadOnly DOVEKEINSTANDORTColumn As ModelColumn(Of Integer)
            Public ReadOnly AUTOWFSTC11Column As ModelColumn(Of Integer)
            Public ReadOnly AUTOWFSTC12Column As ModelColumn(Of Integer)
            ''' <summary>
            ''' MINDESTAUSZ is an Integer while the similarly named MINBETRAUSZ above is a Decimal.
            ''' Converting between them rounds or truncates: CInt rounds half to even, so CInt(2.5D)
            ''' is 2 and CInt(3.5D) is 4, while Fix(3.5D) truncates to 3.
            ''' </summary>
            Public ReadOnly MINDESTAUSZColumn As ModelColumn(Of Integer)
            ''' <summary>
            ''' KOSTENSTELLE has two String siblings, KOSTENSTELLE2 and KOSTENSTELLE3, declared near
            ''' the end of the block. The first of the three has no 1 suffix.
            ''' </summary>
            Public ReadOnly KOSTENSTELLEColumn As ModelColumn(Of String)
            Public ReadOnly AGEBPKEYPRFColumn As ModelColumn(Of Integer)
            Public ReadOnly DRUTERPROColumn As ModelColumn(Of Integer)
            Public ReadOnly DRUTERONLColumn As ModelColumn(Of Integer)
            Public ReadOnly DRUTERDIRColumn As ModelColumn(Of Integer)
            Public ReadOnly DRUTERDRUColumn As ModelColumn(Of Integer)
            Public ReadOnly K08RUNDUNGColumn As ModelColumn(Of Decimal)
            Public ReadOnly K08KEINEAUSZADRSColumn As ModelColumn(Of String)
            Public ReadOnly K08KEINEAUSZAKTEColumn As ModelColumn(Of String)
            Public ReadOnly K08KEINEAUSZEFABColumn As ModelColumn(Of String)
            Public ReadOnly LOPTGEBNRColumn As ModelColumn(Of Integer)
            Public ReadOnly HINBEAZEITColumn As ModelColumn(Of Double)
            Public ReadOnly AUTOWFSTC14Column As ModelColumn(Of Integer)
            Public ReadOnly TAXERSTAKTColumn As ModelColumn(Of String)
            Public ReadOnly TAXERSTDATIDColumn As ModelColumn(Of String)
            ''' <summary>
            ''' TAXERSTDIFF is the only Double among the five TAXERST fields; the other four are
            ''' Strings. Code that treats the group together cannot handle all five with one value
            ''' type.
            ''' </summary>
            Public ReadOnly TAXERSTDIFFColumn As ModelColumn(Of Double)
            Public ReadOnly TAXERSTEINHColumn As ModelColumn(Of String)
            Public ReadOnly TAXERSTRNDColumn As ModelColumn(Of String)
            Public ReadOnly TERUZOBLColumn As ModelColumn(Of Integer)
            Public ReadOnly INSTMULColumn As ModelColumn(Of String)
            Public ReadOnly ADRONLBNKColumn As ModelColumn(Of Integer)
            Public ReadOnly STORTAUSAKTEColumn As ModelColumn(Of Integer)
            Public ReadOnly ADRAUFBLNDSPRColumn As ModelColumn(Of String)
            Public ReadOnly RFAKTORIDColumn As ModelColumn(Of String)
            Public ReadOnly AKOSSUMJ03Column As ModelColumn(Of Integer)
            Public ReadOnly TERPREColumn As ModelColumn(Of String)
            Public ReadOnly FLGSUPSAVEDLGColumn As ModelColumn(Of Integer)
            Public ReadOnly FOBRKTXADRSColumn As ModelColumn(Of String)
            Public ReadOnly RGNRBEIURColumn As ModelColumn(Of Integer)
            Public ReadOnly EINDKENNZK095Column As ModelColumn(Of Integer)
            Public ReadOnly RGNRPZLNGColumn As ModelColumn(Of Double)
            Public ReadOnly TAXZHLZIELRGDTColumn As ModelColumn(Of Integer)
            Public ReadOnly FRIERLZULColumn As ModelColumn(Of Integer)
            Public ReadOnly AKTEC09EINSTUFIGColumn As ModelColumn(Of Integer)
            Public ReadOnly FOBRSRGColumn As ModelColumn(Of String)
            Public ReadOnly K499LNGColumn As ModelColumn(Of Double)
            Public ReadOnly K499UCASEColumn As ModelColumn(Of Integer)
            Public ReadOnly ADRHINKEINEZUWColumn As ModelColumn(Of Integer)
            Public ReadOnly SECIDAMTNBColumn As ModelColumn(Of String)
            Public ReadOnly RGCPYVORLColumn As ModelColumn(Of Integer)
            Public ReadOnly K08PARTIALERTRISIKOColumn As ModelColumn(Of Integer)
            Public ReadOnly DT2ADTColumn As ModelColumn(Of Integer)
            Public ReadOnly C11C12Column As ModelColumn(Of Integer)
            Public ReadOnly C11C12FKTColumn As ModelColumn(Of String)
            Public ReadOnly TERGESTRWEINOTColumn As ModelColumn(Of Integer)
            Public ReadOnly FRIUZAUSLISTEColumn As ModelColumn(Of Integer)
            Public ReadOnly EMAILBPPColumn As ModelColumn(Of String)
            Public ReadOnly FRIERLKEWEIColumn As ModelColumn(Of String)
            Public ReadOnly IDSTERMANLColumn As ModelColumn(Of String)
            Public ReadOnly DOMEARTGRAFColumn As ModelColumn(Of String)
            Public ReadOnly RGSTONOCHNGColumn As ModelColumn(Of Integer)
            Public ReadOnly FRIKEINLISTREIColumn As ModelColumn(Of Integer)
            Public ReadOnly INTERVALLTIMERColumn As ModelColumn(Of Double)
            Public ReadOnly VERPROBC16Column As ModelColumn(Of Integer)
            Public ReadOnly ADRBLLKONTRColumn As ModelColumn(Of Integer)
            Public ReadOnly ADRBLLIDColumn As ModelColumn(Of String)
            Public ReadOnly KOMUMASKSENDColumn As ModelColumn(Of String)
            Public ReadOnly KOMUSTATUSColumn As ModelColumn(Of String)
            Public ReadOnly LKOSMUSTERIDColumn As ModelColumn(Of String)
            Public ReadOnly RGMITNRNODELColumn As ModelColumn(Of Integer)
            Public ReadOnly FRIANZVGLColumn As ModelColumn(Of Integer)
            Public ReadOnly AKOSINFADRSColumn As ModelColumn(Of Integer)
            Public ReadOnly WDOPTIONSColumn As ModelColumn(Of String)
            Public ReadOnly LKOSMUIDGEBOColumn As ModelColumn(Of String)
            Public ReadOnly WKURSLKOS2RGColumn As ModelColumn(Of Integer)
            Public ReadOnly EUSTEUERIDOPTColumn As ModelColumn(Of Integer)
            Public ReadOnly AUTOWFSTFRSTColumn As ModelColumn(Of Integer)
            Public ReadOnly FRIERMUZANMColumn As ModelColumn(Of Integer)
            Public ReadOnly FRISTRIKETHROUGHColumn As ModelColumn(Of Integer)
            Public ReadOnly AUTOWFSTC17Column As ModelColumn(Of Integer)
            Public ReadOnly AUTOWFSTADRSColumn As ModelColumn(Of Integer)
            Public ReadOnly AUTOWFSTDOVEColumn As ModelColumn(Of Integer)
            Public ReadOnly STRKEColumn As ModelColumn(Of String)
            Public ReadOnly RGNRTAXEXTRAColumn As ModelColumn(Of Integer)
            Public ReadOnly FRIMAXDIFFDATColumn As ModelColumn(Of Integer)
            Public ReadOnly UZDELOPTColumn As ModelColumn(Of Integer)
            Public ReadOnly ADRSDELOPTColumn As ModelColumn(Of Integer)
            Public ReadOnly DTABANKKTONRNOPRUEFColumn As ModelColumn(Of Integer)
            Public ReadOnly EUSTEUERIDOBLColumn As ModelColumn(Of Integer)
            Public ReadOnly UPDATHUMBColumn As ModelColumn(Of Integer)
            Public ReadOnly FRICOPYFIRMAColumn As ModelColumn(Of Integer)
            Public ReadOnly ADRAUFBORTUCASEColumn As ModelColumn(Of Integer)
            Public ReadOnly K08STAFFELIDColumn As ModelColumn(Of String)
            Public ReadOnly FRIANLFRAColumn As ModelColumn(Of Integer)
            Public ReadOnly RGGAENDGColumn As ModelColumn(Of Integer)
            Public ReadOnly K08MINEWIDColumn As ModelColumn(Of String)
            Public ReadOnly ECMLLSERVColumn As ModelColumn(Of String)
            ''' <summary>
            ''' ECMLLPORT is a Double while the other ECMLL fields around it are Strings. Reading it
            ''' as an Integer needs a conversion such as CInt, which rounds half to even, so 2.5
            ''' becomes 2 and 3.5 becomes 4.
            ''' </summary>
            Public ReadOnly ECMLLPORTColumn As ModelColumn(Of Double)
            Public ReadOnly ECMLLPROTColumn As ModelColumn(Of String)
            Public ReadOnly ECMLLUSERColumn As ModelColumn(Of String)
            Public ReadOnly ECMLLPSWDColumn As ModelColumn(Of String)
            Public ReadOnly ECMLLSCRIColumn As ModelColumn(Of String)
            Public ReadOnly AKTEWFSTColumn As ModelColumn(Of String)
            Public ReadOnly GEBSORTKYOPTColumn As ModelColumn(Of Integer)
            Public ReadOnly K08AKOSIDColumn As ModelColumn(Of String)
            Public ReadOnly FRISTRANLColumn As ModelColumn(Of Integer)
            Public ReadOnly FRIENDANZColumn As ModelColumn(Of Integer)
            Public ReadOnly V12NOCHNGColumn As ModelColumn(Of Integer)
            Public ReadOnly RGEINZELOPColumn As ModelColumn(Of Integer)
            Public ReadOnly TAXZHLZIELMAXColumn As ModelColumn(Of Integer)
            Public ReadOnly AUTOWFSTC21Column As ModelColumn(Of Integer)
            Public ReadOnly PASSWDELAKTEOPTColumn As ModelColumn(Of Integer)
            Public ReadOnly VERPROBC17Column As ModelColumn(Of Integer)
            Public ReadOnly MAGEMITNULLColumn As ModelColumn(Of Integer)
            Public ReadOnly ANSICHTC17Column As ModelColumn(Of Integer)
            Public ReadOnly DOVEWFSTColumn As ModelColumn(Of String)
            Public ReadOnly FRILIMANColumn As ModelColumn(Of Integer)
            Public ReadOnly ERMLIEFERANTColumn As ModelColumn(Of Integer)
            Public ReadOnly AUTOWFSTC08Column As ModelColumn(Of Integer)
            Public ReadOnly TAXWBERENTFColumn As ModelColumn(Of Integer)
            Public ReadOnly WPMDEFAULTColumn As ModelColumn(Of Integer)
            Public ReadOnly GBZKNDNRColumn As ModelColumn(Of String)
            Public ReadOnly GBZSHAREDSECRETColumn As ModelColumn(Of String)
            Public ReadOnly OP4STORGColumn As ModelColumn(Of Integer)
            Public ReadOnly ERFAKFAMColumn As ModelColumn(Of Integer)
            Public ReadOnly RGANT101SAVColumn As ModelColumn(Of Integer)
            Public ReadOnly PASSWDELDOVEOPTColumn As ModelColumn(Of Integer)
            Public ReadOnly DOVEBSTEXTEMAColumn As ModelColumn(Of String)
            Public ReadOnly UZPUNIOPTColumn As ModelColumn(Of Integer)
            Public ReadOnly NOALERTWORD2NDINSTANCEColumn As ModelColumn(Of Integer)
            Public ReadOnly RGVERMOPTColumn As ModelColumn(Of Integer)
            Public ReadOnly RAVOPTColumn As ModelColumn(Of Integer)
            Public ReadOnly RAVTAXOPTColumn As ModelColumn(Of Integer)
            Public ReadOnly IDSDOMARTFELDINFOIDColumn As ModelColumn(Of String)
            Public ReadOnly LKOSRESETAUTOColumn As ModelColumn(Of Integer)
            Public ReadOnly RAVABRCDColumn As ModelColumn(Of String)
            Public ReadOnly TAXNEXTDUEIDColumn As ModelColumn(Of String)
            Public ReadOnly LKOSUZDLGColumn As ModelColumn(Of Integer)
            Public ReadOnly DOCNAMECHANGEFILENAMEColumn As ModelColumn(Of Integer)
            Public ReadOnly PDFPERPRINTERColumn As ModelColumn(Of Integer)
            Public ReadOnly RGWKPOPTColumn As ModelColumn(Of Integer)
            Public ReadOnly PASSWDELADRSOPTColumn As ModelColumn(Of Integer)
            Public ReadOnly EXTDOCNOTOPENColumn As ModelColumn(Of Integer)
            Public ReadOnly AKTEKEINSTANDORTColumn As ModelColumn(Of Integer)
            Public ReadOnly IDSFRISTALSIDColumn As ModelColumn(Of Integer)
            Public ReadOnly C12CUOPColumn As ModelColumn(Of String)
            Public ReadOnly KOSTENSTELLE2Column As ModelColumn(Of String)
            Public ReadOnly KOSTENSTELLE3Column As ModelColumn(Of String)
            Public ReadOnly PIDARColumn As ModelColumn(Of String)
            Public ReadOnly RABATTINOPOPTColumn As ModelColumn(Of Integer)
            Public ReadOnly RABATTINOPABRCDALLGColumn As ModelColumn(Of String)
            Public ReadOnly RABATTINOPABRCDTAXColumn As ModelColumn(Of String)
            Public ReadOnly INFLICColumn As ModelColumn(Of String)
            Public ReadOnly FRIWEITNEUColumn As ModelColumn(Of Integer)
            ''' <summary>
            ''' TAXZHLZIELFLL0 ends in the digit zero, not the letter O, and the two look alike in
            ''' many fonts.
            ''' </summary>
            Public ReadOnly TAXZHLZIELFLL0Column As ModelColumn(Of Integer)
            Public ReadOnly RUECKDATIERENMAXColumn As ModelColumn(Of Integer)
            Public ReadOnly RAVUZVERRECHNUNGSOPTColumn As ModelColumn(Of Integer)
            Public ReadOnly DISPLAYRESULTSDAYFILTERColumn As ModelColumn(Of Integer)
            Public ReadOnly RECREINColumn As ModelColumn(Of String)
            Public ReadOnly RUND4ALLColumn As ModelColumn(Of Integer)
            Public ReadOnly RECPDFColumn As ModelColumn(Of Integer)
            Public ReadOnly FOBRREINColumn As ModelColumn(Of String)
            ''' <summary>
            ''' A new column field belongs before #End Region, typed to match the values it holds.
            ''' It stays Nothing until a constructor assigns it, because a ReadOnly field can be
            ''' assigned only in its declaration or in a constructor of the same class.
            ''' </summary>
            Public ReadOnly KEEPOLDMANTXTColumn As ModelColumn(Of Integer)
#End Region

        End Class

#End Region

    End Class
End Namespace
