' Builds the column list of the RGKO view by pairing each view column with a column of one of the
' view's typed tables. CreateColumns first takes 21 typed tables out of the inherited Tables
' collection by key. It then creates 191 ModelColumn instances, storing each in its own backing
' field and appending it to the inherited Columns collection. The 64 RGKO columns come first,
' followed by the columns of 20 lookup tables in alphabetical order of table key, so every Tables
' entry must already exist when this override runs. Each view column name is the table key, an
' underscore and the source column name.
Option Strict Off
Option Explicit On
Option Infer Off

Imports P03.Utilities
Imports P03.DAForm
Imports P03.BaseObjects
Imports P03.DBAccess
Imports PatConstants
Imports System.Data.SqlClient
Imports ObroFen.BaseTypes.P6.RGKO
Imports ObroFen.Collections.Generic
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Comparer
Imports ObroFen.Interfaces
Imports StringHlp

Namespace BaseTypes.P6.RGKO

  Partial Public Class RGKOView
    Inherits ObroFen.Data.Specialized.ModelView

#Region "IView Interface"

#Region "Methods"

    ''' <summary>
    '''  Instantiates this View's Columns.
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub CreateColumns()
      ' Each Dim fetches a table from the inherited Tables collection by its string key and
      ' assigns it to a variable of the concrete table type. If the indexer returns a less
      ' specific type, Option Strict Off at the top of the file allows this implicit narrowing. A
      ' mismatch then surfaces only at run time, as an InvalidCastException. The key string and
      ' the declared type therefore have to be changed together.
      Dim tableRGKO As RGKOTable = Tables("RGKO")
      ' The twenty fetches after RGKO are listed alphabetically by key, which is the same order in
      ' which their columns are appended further down.
      Dim tableADRSAP As ADRSAPTable = Tables("ADRSAP")
      Dim tableADRSNR As ADRSNRTable = Tables("ADRSNR")
      Dim tableAUFBREGSL As AUFBREGSLTable = Tables("AUFBREGSL")
      Dim tableBERSL As BERSLTable = Tables("BERSL")
      Dim tableBEZFAKTNR As BEZFAKTNRTable = Tables("BEZFAKTNR")
      Dim tableBUTYP As BUTYPTable = Tables("BUTYP")
      Dim tableCONTEXT As CONTEXTTable = Tables("CONTEXT")
      Dim tableEMPFLANDSL As EMPFLANDSLTable = Tables("EMPFLANDSL")
      Dim tableMWSTSL As MWSTSLTable = Tables("MWSTSL")
      Dim tableRGTYP As RGTYPTable = Tables("RGTYP")
      Dim tableSPRSL As SPRSLTable = Tables("SPRSL")
      Dim tableSRECNR As SRECNRTable = Tables("SRECNR")
      Dim tableSTANDORT As STANDORTTable = Tables("STANDORT")
      Dim tableSTATUS As STATUSTable = Tables("STATUS")
      Dim tableTAXKY As TAXKYTable = Tables("TAXKY")
      Dim tableUZ As UZTable = Tables("UZ")
      Dim tableVGART As VGARTTable = Tables("VGART")
      Dim tableVORAUSZHLMWSTSL As VORAUSZHLMWSTSLTable = Tables("VORAUSZHLMWSTSL")
      Dim tableZIELLANDSL As ZIELLANDSLTable = Tables("ZIELLANDSL")
      ' None of these locals is checked for Nothing. If a lookup yielded Nothing, the first access
      ' to a Column member of that variable would throw a NullReferenceException. Columns would
      ' then keep the entries already added before that point.
      Dim tableZTABRFRMBR As ZTABRFRMBRTable = Tables("ZTABRFRMBR")

      ' Every pair of lines follows one pattern. A ModelColumn is built with the view-facing name
      ' as its first argument and the source column of the typed table as its second. It is stored
      ' in a field named with a leading underscore and a trailing Column, here _RGKO_ADRSSZColumn
      ' for "RGKO_ADRSSZ". The same instance is then passed to Columns.Add, so the field and the
      ' collection entry refer to one object.
      _RGKO_ADRSSZColumn = New ModelColumn(Of String, String)("RGKO_ADRSSZ", tableRGKO.ADRSSZColumn)
      Columns.Add(_RGKO_ADRSSZColumn)
      ' Both generic arguments name the same type in every column this method creates. Of the 64
      ' RGKO columns, 16 are String, 14 Decimal, 11 DateTime, 10 Double and 13 Integer. ANTEIL is
      ' the first Decimal one.
      _RGKO_ANTEILColumn = New ModelColumn(Of Decimal, Decimal)("RGKO_ANTEIL", tableRGKO.ANTEILColumn)
      Columns.Add(_RGKO_ANTEILColumn)
      _RGKO_BEZDATSEGColumn = New ModelColumn(Of String, String)("RGKO_BEZDATSEG", tableRGKO.BEZDATSEGColumn)
      Columns.Add(_RGKO_BEZDATSEGColumn)
      ' BUPER is the first DateTime column. Its view name is "RGKO_" plus "BUPER", and the prefix
      ' keeps it distinct from any identically named column of the lookup tables added later.
      _RGKO_BUPERColumn = New ModelColumn(Of DateTime, DateTime)("RGKO_BUPER", tableRGKO.BUPERColumn)
      Columns.Add(_RGKO_BUPERColumn)
      ' The RGKO columns run in alphabetical order of source column name, with Ä placed as if it
      ' were A. DATUMÄN1 to DATUMÄN3 therefore come before DATUMZU, and USERÄN1 to USERÄN3 later
      ' come before USERZU. The order does not group columns by type.
      _RGKO_DATUMÄN1Column = New ModelColumn(Of DateTime, DateTime)("RGKO_DATUMÄN1", tableRGKO.DATUMÄN1Column)
      Columns.Add(_RGKO_DATUMÄN1Column)
      _RGKO_DATUMÄN2Column = New ModelColumn(Of DateTime, DateTime)("RGKO_DATUMÄN2", tableRGKO.DATUMÄN2Column)
      Columns.Add(_RGKO_DATUMÄN2Column)
      _RGKO_DATUMÄN3Column = New ModelColumn(Of DateTime, DateTime)("RGKO_DATUMÄN3", tableRGKO.DATUMÄN3Column)
      Columns.Add(_RGKO_DATUMÄN3Column)
      _RGKO_DATUMZUColumn = New ModelColumn(Of DateTime, DateTime)("RGKO_DATUMZU", tableRGKO.DATUMZUColumn)
      Columns.Add(_RGKO_DATUMZUColumn)
      ' EXTRGBETRAG opens the EXTRG-prefixed group. The amount is Decimal, the four FAKT and KURS
      ' columns after it are Double, and EXTRGWÄHRSL is String.
      _RGKO_EXTRGBETRAGColumn = New ModelColumn(Of Decimal, Decimal)("RGKO_EXTRGBETRAG", tableRGKO.EXTRGBETRAGColumn)
      Columns.Add(_RGKO_EXTRGBETRAGColumn)
      _RGKO_EXTRGFAKTNACHEUROColumn = New ModelColumn(Of Double, Double)("RGKO_EXTRGFAKTNACHEURO", tableRGKO.EXTRGFAKTNACHEUROColumn)
      Columns.Add(_RGKO_EXTRGFAKTNACHEUROColumn)
      _RGKO_EXTRGFAKTVONEUROColumn = New ModelColumn(Of Double, Double)("RGKO_EXTRGFAKTVONEURO", tableRGKO.EXTRGFAKTVONEUROColumn)
      Columns.Add(_RGKO_EXTRGFAKTVONEUROColumn)
      _RGKO_EXTRGKURSNACHEUROColumn = New ModelColumn(Of Double, Double)("RGKO_EXTRGKURSNACHEURO", tableRGKO.EXTRGKURSNACHEUROColumn)
      Columns.Add(_RGKO_EXTRGKURSNACHEUROColumn)
      _RGKO_EXTRGKURSVONEUROColumn = New ModelColumn(Of Double, Double)("RGKO_EXTRGKURSVONEURO", tableRGKO.EXTRGKURSVONEUROColumn)
      Columns.Add(_RGKO_EXTRGKURSVONEUROColumn)
      _RGKO_EXTRGWÄHRSLColumn = New ModelColumn(Of String, String)("RGKO_EXTRGWÄHRSL", tableRGKO.EXTRGWÄHRSLColumn)
      Columns.Add(_RGKO_EXTRGWÄHRSLColumn)
      _RGKO_FAKTNRColumn = New ModelColumn(Of String, String)("RGKO_FAKTNR", tableRGKO.FAKTNRColumn)
      Columns.Add(_RGKO_FAKTNRColumn)
      ' GUTGESCHRIEBEN and the four IST columns after it are declared as Integer, so readers of
      ' these view columns receive Integer values rather than Boolean ones.
      _RGKO_GUTGESCHRIEBENColumn = New ModelColumn(Of Integer, Integer)("RGKO_GUTGESCHRIEBEN", tableRGKO.GUTGESCHRIEBENColumn)
      Columns.Add(_RGKO_GUTGESCHRIEBENColumn)
      _RGKO_ISTKNDCDRGColumn = New ModelColumn(Of Integer, Integer)("RGKO_ISTKNDCDRG", tableRGKO.ISTKNDCDRGColumn)
      Columns.Add(_RGKO_ISTKNDCDRGColumn)
      _RGKO_ISTTAXColumn = New ModelColumn(Of Integer, Integer)("RGKO_ISTTAX", tableRGKO.ISTTAXColumn)
      Columns.Add(_RGKO_ISTTAXColumn)
      _RGKO_ISTUEBWColumn = New ModelColumn(Of Integer, Integer)("RGKO_ISTUEBW", tableRGKO.ISTUEBWColumn)
      Columns.Add(_RGKO_ISTUEBWColumn)
      _RGKO_ISTZTABRColumn = New ModelColumn(Of Integer, Integer)("RGKO_ISTZTABR", tableRGKO.ISTZTABRColumn)
      Columns.Add(_RGKO_ISTZTABRColumn)
      _RGKO_KRZNAMEColumn = New ModelColumn(Of String, String)("RGKO_KRZNAME", tableRGKO.KRZNAMEColumn)
      Columns.Add(_RGKO_KRZNAMEColumn)
      ' LZTPOSNR is declared as Double, while most RGKO columns in this part of the list use
      ' Decimal. The declared type comes only from the two generic arguments given here.
      _RGKO_LZTPOSNRColumn = New ModelColumn(Of Double, Double)("RGKO_LZTPOSNR", tableRGKO.LZTPOSNRColumn)
      Columns.Add(_RGKO_LZTPOSNRColumn)
      ' MANVERRECHNET, MITRABATT, OPERSTELLEN, OPERSTELLT, RABATTDEAKTIVIEREN, STORNIERT, STORNO
      ' and ZTABRMAN are the other Integer columns of RGKO. Together with the five from
      ' GUTGESCHRIEBEN to ISTZTABR they make thirteen.
      _RGKO_MANVERRECHNETColumn = New ModelColumn(Of Integer, Integer)("RGKO_MANVERRECHNET", tableRGKO.MANVERRECHNETColumn)
      Columns.Add(_RGKO_MANVERRECHNETColumn)
      _RGKO_MAXPREISSTColumn = New ModelColumn(Of String, String)("RGKO_MAXPREISST", tableRGKO.MAXPREISSTColumn)
      Columns.Add(_RGKO_MAXPREISSTColumn)
      _RGKO_MITRABATTColumn = New ModelColumn(Of Integer, Integer)("RGKO_MITRABATT", tableRGKO.MITRABATTColumn)
      Columns.Add(_RGKO_MITRABATTColumn)
      ' MWSTBETRAG, MWSTPZ, NETTOSTFREI and NETTOSTPFL are Decimal. OPMWSTBETRAG, OPNETTOSTFREI,
      ' OPNETTOSTPFL, OPRGBETRAG and OPVORAUSZHLBTR below are Decimal too. Each OP column is a
      ' separate source column with its own field, not derived from its unprefixed counterpart.
      _RGKO_MWSTBETRAGColumn = New ModelColumn(Of Decimal, Decimal)("RGKO_MWSTBETRAG", tableRGKO.MWSTBETRAGColumn)
      Columns.Add(_RGKO_MWSTBETRAGColumn)
      _RGKO_MWSTPZColumn = New ModelColumn(Of Decimal, Decimal)("RGKO_MWSTPZ", tableRGKO.MWSTPZColumn)
      Columns.Add(_RGKO_MWSTPZColumn)
      _RGKO_NETTOSTFREIColumn = New ModelColumn(Of Decimal, Decimal)("RGKO_NETTOSTFREI", tableRGKO.NETTOSTFREIColumn)
      Columns.Add(_RGKO_NETTOSTFREIColumn)
      _RGKO_NETTOSTPFLColumn = New ModelColumn(Of Decimal, Decimal)("RGKO_NETTOSTPFL", tableRGKO.NETTOSTPFLColumn)
      Columns.Add(_RGKO_NETTOSTPFLColumn)
      _RGKO_OPERSTELLENColumn = New ModelColumn(Of Integer, Integer)("RGKO_OPERSTELLEN", tableRGKO.OPERSTELLENColumn)
      Columns.Add(_RGKO_OPERSTELLENColumn)
      _RGKO_OPERSTELLTColumn = New ModelColumn(Of Integer, Integer)("RGKO_OPERSTELLT", tableRGKO.OPERSTELLTColumn)
      Columns.Add(_RGKO_OPERSTELLTColumn)
      ' OPKY is a String column that sits between the Integer OPERSTELLT and the Decimal
      ' OPMWSTBETRAG. Position in Columns therefore says nothing about a column's type.
      _RGKO_OPKYColumn = New ModelColumn(Of String, String)("RGKO_OPKY", tableRGKO.OPKYColumn)
      Columns.Add(_RGKO_OPKYColumn)
      _RGKO_OPMWSTBETRAGColumn = New ModelColumn(Of Decimal, Decimal)("RGKO_OPMWSTBETRAG", tableRGKO.OPMWSTBETRAGColumn)
      Columns.Add(_RGKO_OPMWSTBETRAGColumn)
      _RGKO_OPNETTOSTFREIColumn = New ModelColumn(Of Decimal, Decimal)("RGKO_OPNETTOSTFREI", tableRGKO.OPNETTOSTFREIColumn)
      Columns.Add(_RGKO_OPNETTOSTFREIColumn)
      _RGKO_OPNETTOSTPFLColumn = New ModelColumn(Of Decimal, Decimal)("RGKO_OPNETTOSTPFL", tableRGKO.OPNETTOSTPFLColumn)
      Columns.Add(_RGKO_OPNETTOSTPFLColumn)
      _RGKO_OPRGBETRAGColumn = New ModelColumn(Of Decimal, Decimal)("RGKO_OPRGBETRAG", tableRGKO.OPRGBETRAGColumn)
      Columns.Add(_RGKO_OPRGBETRAGColumn)
      _RGKO_OPVORAUSZHLBTRColumn = New ModelColumn(Of Decimal, Decimal)("RGKO_OPVORAUSZHLBTR", tableRGKO.OPVORAUSZHLBTRColumn)
      Columns.Add(_RGKO_OPVORAUSZHLBTRColumn)
      _RGKO_OPWÄHRSLColumn = New ModelColumn(Of String, String)("RGKO_OPWÄHRSL", tableRGKO.OPWÄHRSLColumn)
      Columns.Add(_RGKO_OPWÄHRSLColumn)
      ' PKEY is appended as an ordinary String column. Nothing in this method marks it differently
      ' from the other RGKO columns.
      _RGKO_PKEYColumn = New ModelColumn(Of String, String)("RGKO_PKEY", tableRGKO.PKEYColumn)
      Columns.Add(_RGKO_PKEYColumn)
      _RGKO_RABATTDEAKTIVIERENColumn = New ModelColumn(Of Integer, Integer)("RGKO_RABATTDEAKTIVIEREN", tableRGKO.RABATTDEAKTIVIERENColumn)
      Columns.Add(_RGKO_RABATTDEAKTIVIERENColumn)
      ' RGBETRAG through RGWÄHRSL hold the RG-prefixed columns. RGDATUM is DateTime, RGPOSANZ and
      ' the four FAKTOR and KURS columns are Double, and RGWÄHRSL is String. The EXTRG group uses
      ' FAKT where this group uses FAKTOR, so one group's names cannot be produced from the
      ' other's by adding or dropping a prefix.
      _RGKO_RGBETRAGColumn = New ModelColumn(Of Decimal, Decimal)("RGKO_RGBETRAG", tableRGKO.RGBETRAGColumn)
      Columns.Add(_RGKO_RGBETRAGColumn)
      _RGKO_RGDATUMColumn = New ModelColumn(Of DateTime, DateTime)("RGKO_RGDATUM", tableRGKO.RGDATUMColumn)
      Columns.Add(_RGKO_RGDATUMColumn)
      _RGKO_RGFAKTORNACHEUROColumn = New ModelColumn(Of Double, Double)("RGKO_RGFAKTORNACHEURO", tableRGKO.RGFAKTORNACHEUROColumn)
      Columns.Add(_RGKO_RGFAKTORNACHEUROColumn)
      _RGKO_RGFAKTORVONEUROColumn = New ModelColumn(Of Double, Double)("RGKO_RGFAKTORVONEURO", tableRGKO.RGFAKTORVONEUROColumn)
      Columns.Add(_RGKO_RGFAKTORVONEUROColumn)
      _RGKO_RGKURSNACHEUROColumn = New ModelColumn(Of Double, Double)("RGKO_RGKURSNACHEURO", tableRGKO.RGKURSNACHEUROColumn)
      Columns.Add(_RGKO_RGKURSNACHEUROColumn)
      _RGKO_RGKURSVONEUROColumn = New ModelColumn(Of Double, Double)("RGKO_RGKURSVONEURO", tableRGKO.RGKURSVONEUROColumn)
      Columns.Add(_RGKO_RGKURSVONEUROColumn)
      _RGKO_RGPOSANZColumn = New ModelColumn(Of Double, Double)("RGKO_RGPOSANZ", tableRGKO.RGPOSANZColumn)
      Columns.Add(_RGKO_RGPOSANZColumn)
      _RGKO_RGWÄHRSLColumn = New ModelColumn(Of String, String)("RGKO_RGWÄHRSL", tableRGKO.RGWÄHRSLColumn)
      Columns.Add(_RGKO_RGWÄHRSLColumn)
      ' RT_VERRBTR already contains an underscore, so its view name "RGKO_RT_VERRBTR" has two.
      ' Only the part before the first underscore is the table key.
      _RGKO_RT_VERRBTRColumn = New ModelColumn(Of Decimal, Decimal)("RGKO_RT_VERRBTR", tableRGKO.RT_VERRBTRColumn)
      Columns.Add(_RGKO_RT_VERRBTRColumn)
      ' STATUSDAT is a column of RGKO itself. It is separate from the STATUS lookup table fetched
      ' above, whose columns appear later under the prefix "STATUS_".
      _RGKO_STATUSDATColumn = New ModelColumn(Of DateTime, DateTime)("RGKO_STATUSDAT", tableRGKO.STATUSDATColumn)
      Columns.Add(_RGKO_STATUSDATColumn)
      _RGKO_STORNIERTColumn = New ModelColumn(Of Integer, Integer)("RGKO_STORNIERT", tableRGKO.STORNIERTColumn)
      Columns.Add(_RGKO_STORNIERTColumn)
      _RGKO_STORNOColumn = New ModelColumn(Of Integer, Integer)("RGKO_STORNO", tableRGKO.STORNOColumn)
      Columns.Add(_RGKO_STORNOColumn)
      _RGKO_SUBSTARTColumn = New ModelColumn(Of String, String)("RGKO_SUBSTART", tableRGKO.SUBSTARTColumn)
      Columns.Add(_RGKO_SUBSTARTColumn)
      _RGKO_SUBSTTEILColumn = New ModelColumn(Of String, String)("RGKO_SUBSTTEIL", tableRGKO.SUBSTTEILColumn)
      Columns.Add(_RGKO_SUBSTTEILColumn)
      ' USERÄN1 to USERÄN3 and USERZU are String columns and share their suffixes with the
      ' DateTime columns DATUMÄN1 to DATUMÄN3 and DATUMZU.
      _RGKO_USERÄN1Column = New ModelColumn(Of String, String)("RGKO_USERÄN1", tableRGKO.USERÄN1Column)
      Columns.Add(_RGKO_USERÄN1Column)
      _RGKO_USERÄN2Column = New ModelColumn(Of String, String)("RGKO_USERÄN2", tableRGKO.USERÄN2Column)
      Columns.Add(_RGKO_USERÄN2Column)
      _RGKO_USERÄN3Column = New ModelColumn(Of String, String)("RGKO_USERÄN3", tableRGKO.USERÄN3Column)
      Columns.Add(_RGKO_USERÄN3Column)
      _RGKO_USERZUColumn = New ModelColumn(Of String, String)("RGKO_USERZU", tableRGKO.USERZUColumn)
      Columns.Add(_RGKO_USERZUColumn)
      ' VORAUSZHLBTR is Decimal and VORAUSZHLDAT is DateTime. The lookup table VORAUSZHLMWSTSL
      ' added later has its own prefix, so its view names never collide with these.
      _RGKO_VORAUSZHLBTRColumn = New ModelColumn(Of Decimal, Decimal)("RGKO_VORAUSZHLBTR", tableRGKO.VORAUSZHLBTRColumn)
      Columns.Add(_RGKO_VORAUSZHLBTRColumn)
      _RGKO_VORAUSZHLDATColumn = New ModelColumn(Of DateTime, DateTime)("RGKO_VORAUSZHLDAT", tableRGKO.VORAUSZHLDATColumn)
      Columns.Add(_RGKO_VORAUSZHLDATColumn)
      _RGKO_ZHLFLLDATColumn = New ModelColumn(Of DateTime, DateTime)("RGKO_ZHLFLLDAT", tableRGKO.ZHLFLLDATColumn)
      Columns.Add(_RGKO_ZHLFLLDATColumn)
      ' ZTABRMAN is an Integer placed between the DateTime columns ZTABRBIS and ZTABRVON purely by
      ' alphabetical order.
      _RGKO_ZTABRBISColumn = New ModelColumn(Of DateTime, DateTime)("RGKO_ZTABRBIS", tableRGKO.ZTABRBISColumn)
      Columns.Add(_RGKO_ZTABRBISColumn)
      _RGKO_ZTABRMANColumn = New ModelColumn(Of Integer, Integer)("RGKO_ZTABRMAN", tableRGKO.ZTABRMANColumn)
      Columns.Add(_RGKO_ZTABRMANColumn)
      ' ZTABRVON completes the RGKO block: 64 columns have been appended at this point, and every
      ' later position belongs to a lookup table.
      _RGKO_ZTABRVONColumn = New ModelColumn(Of DateTime, DateTime)("RGKO_ZTABRVON", tableRGKO.ZTABRVONColumn)
      Columns.Add(_RGKO_ZTABRVONColumn)
      ' ADRSAP starts the lookup tables. Each of the 20 contributes the five String columns VALUE,
      ' VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE, and some add numbered VALUE columns.
      ' The table key in the view name keeps, for example, ADRSAP_VALUEDB and ADRSNR_VALUEDB apart
      ' although both read a column called VALUEDB.
      _ADRSAP_VALUEColumn = New ModelColumn(Of String, String)("ADRSAP_VALUE", tableADRSAP.VALUEColumn)
      Columns.Add(_ADRSAP_VALUEColumn)
      _ADRSAP_VALUEDBColumn = New ModelColumn(Of String, String)("ADRSAP_VALUEDB", tableADRSAP.VALUEDBColumn)
      Columns.Add(_ADRSAP_VALUEDBColumn)
      _ADRSAP_VALUEFICColumn = New ModelColumn(Of String, String)("ADRSAP_VALUEFIC", tableADRSAP.VALUEFICColumn)
      Columns.Add(_ADRSAP_VALUEFICColumn)
      _ADRSAP_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ADRSAP_VALUEINFOCONDPARAM", tableADRSAP.VALUEINFOCONDPARAMColumn)
      Columns.Add(_ADRSAP_VALUEINFOCONDPARAMColumn)
      _ADRSAP_VALUEQMODEColumn = New ModelColumn(Of String, String)("ADRSAP_VALUEQMODE", tableADRSAP.VALUEQMODEColumn)
      Columns.Add(_ADRSAP_VALUEQMODEColumn)
      ' ADRSNR adds the numbered columns VALUE1 and VALUE2 between VALUE and VALUEDB, giving it
      ' seven columns where ADRSAP has five. In every lookup table here the numbered columns sit
      ' right after VALUE and before VALUEDB.
      _ADRSNR_VALUEColumn = New ModelColumn(Of String, String)("ADRSNR_VALUE", tableADRSNR.VALUEColumn)
      Columns.Add(_ADRSNR_VALUEColumn)
      _ADRSNR_VALUE1Column = New ModelColumn(Of String, String)("ADRSNR_VALUE1", tableADRSNR.VALUE1Column)
      Columns.Add(_ADRSNR_VALUE1Column)
      _ADRSNR_VALUE2Column = New ModelColumn(Of String, String)("ADRSNR_VALUE2", tableADRSNR.VALUE2Column)
      Columns.Add(_ADRSNR_VALUE2Column)
      _ADRSNR_VALUEDBColumn = New ModelColumn(Of String, String)("ADRSNR_VALUEDB", tableADRSNR.VALUEDBColumn)
      Columns.Add(_ADRSNR_VALUEDBColumn)
      _ADRSNR_VALUEFICColumn = New ModelColumn(Of String, String)("ADRSNR_VALUEFIC", tableADRSNR.VALUEFICColumn)
      Columns.Add(_ADRSNR_VALUEFICColumn)
      _ADRSNR_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ADRSNR_VALUEINFOCONDPARAM", tableADRSNR.VALUEINFOCONDPARAMColumn)
      Columns.Add(_ADRSNR_VALUEINFOCONDPARAMColumn)
      _ADRSNR_VALUEQMODEColumn = New ModelColumn(Of String, String)("ADRSNR_VALUEQMODE", tableADRSNR.VALUEQMODEColumn)
      Columns.Add(_ADRSNR_VALUEQMODEColumn)
      ' AUFBREGSL and the BERSL table after it each contribute only the five common String
      ' columns.
      _AUFBREGSL_VALUEColumn = New ModelColumn(Of String, String)("AUFBREGSL_VALUE", tableAUFBREGSL.VALUEColumn)
      Columns.Add(_AUFBREGSL_VALUEColumn)
      _AUFBREGSL_VALUEDBColumn = New ModelColumn(Of String, String)("AUFBREGSL_VALUEDB", tableAUFBREGSL.VALUEDBColumn)
      Columns.Add(_AUFBREGSL_VALUEDBColumn)
      _AUFBREGSL_VALUEFICColumn = New ModelColumn(Of String, String)("AUFBREGSL_VALUEFIC", tableAUFBREGSL.VALUEFICColumn)
      Columns.Add(_AUFBREGSL_VALUEFICColumn)
      _AUFBREGSL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("AUFBREGSL_VALUEINFOCONDPARAM", tableAUFBREGSL.VALUEINFOCONDPARAMColumn)
      Columns.Add(_AUFBREGSL_VALUEINFOCONDPARAMColumn)
      _AUFBREGSL_VALUEQMODEColumn = New ModelColumn(Of String, String)("AUFBREGSL_VALUEQMODE", tableAUFBREGSL.VALUEQMODEColumn)
      Columns.Add(_AUFBREGSL_VALUEQMODEColumn)
      _BERSL_VALUEColumn = New ModelColumn(Of String, String)("BERSL_VALUE", tableBERSL.VALUEColumn)
      Columns.Add(_BERSL_VALUEColumn)
      _BERSL_VALUEDBColumn = New ModelColumn(Of String, String)("BERSL_VALUEDB", tableBERSL.VALUEDBColumn)
      Columns.Add(_BERSL_VALUEDBColumn)
      _BERSL_VALUEFICColumn = New ModelColumn(Of String, String)("BERSL_VALUEFIC", tableBERSL.VALUEFICColumn)
      Columns.Add(_BERSL_VALUEFICColumn)
      _BERSL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BERSL_VALUEINFOCONDPARAM", tableBERSL.VALUEINFOCONDPARAMColumn)
      Columns.Add(_BERSL_VALUEINFOCONDPARAMColumn)
      _BERSL_VALUEQMODEColumn = New ModelColumn(Of String, String)("BERSL_VALUEQMODE", tableBERSL.VALUEQMODEColumn)
      Columns.Add(_BERSL_VALUEQMODEColumn)
      ' BEZFAKTNR is the widest lookup table in this view: VALUE, thirteen numbered columns and
      ' the four common columns, 18 in all.
      _BEZFAKTNR_VALUEColumn = New ModelColumn(Of String, String)("BEZFAKTNR_VALUE", tableBEZFAKTNR.VALUEColumn)
      Columns.Add(_BEZFAKTNR_VALUEColumn)
      _BEZFAKTNR_VALUE1Column = New ModelColumn(Of String, String)("BEZFAKTNR_VALUE1", tableBEZFAKTNR.VALUE1Column)
      Columns.Add(_BEZFAKTNR_VALUE1Column)
      ' The numbered columns are ordered as text, not as numbers: VALUE1, VALUE10, VALUE11,
      ' VALUE12, VALUE13, then VALUE2 to VALUE9. Within this table's block, VALUE2 is therefore
      ' seventh and VALUE9 fourteenth, so a position cannot be computed from n.
      _BEZFAKTNR_VALUE10Column = New ModelColumn(Of String, String)("BEZFAKTNR_VALUE10", tableBEZFAKTNR.VALUE10Column)
      Columns.Add(_BEZFAKTNR_VALUE10Column)
      ' VALUE11 and VALUE9 are the only Double columns of BEZFAKTNR; every other column of this
      ' table is String.
      _BEZFAKTNR_VALUE11Column = New ModelColumn(Of Double, Double)("BEZFAKTNR_VALUE11", tableBEZFAKTNR.VALUE11Column)
      Columns.Add(_BEZFAKTNR_VALUE11Column)
      _BEZFAKTNR_VALUE12Column = New ModelColumn(Of String, String)("BEZFAKTNR_VALUE12", tableBEZFAKTNR.VALUE12Column)
      Columns.Add(_BEZFAKTNR_VALUE12Column)
      _BEZFAKTNR_VALUE13Column = New ModelColumn(Of String, String)("BEZFAKTNR_VALUE13", tableBEZFAKTNR.VALUE13Column)
      Columns.Add(_BEZFAKTNR_VALUE13Column)
      _BEZFAKTNR_VALUE2Column = New ModelColumn(Of String, String)("BEZFAKTNR_VALUE2", tableBEZFAKTNR.VALUE2Column)
      Columns.Add(_BEZFAKTNR_VALUE2Column)
      _BEZFAKTNR_VALUE3Column = New ModelColumn(Of String, String)("BEZFAKTNR_VALUE3", tableBEZFAKTNR.VALUE3Column)
      Columns.Add(_BEZFAKTNR_VALUE3Column)
      _BEZFAKTNR_VALUE4Column = New ModelColumn(Of String, String)("BEZFAKTNR_VALUE4", tableBEZFAKTNR.VALUE4Column)
      Columns.Add(_BEZFAKTNR_VALUE4Column)
      _BEZFAKTNR_VALUE5Column = New ModelColumn(Of String, String)("BEZFAKTNR_VALUE5", tableBEZFAKTNR.VALUE5Column)
      Columns.Add(_BEZFAKTNR_VALUE5Column)
      _BEZFAKTNR_VALUE6Column = New ModelColumn(Of String, String)("BEZFAKTNR_VALUE6", tableBEZFAKTNR.VALUE6Column)
      Columns.Add(_BEZFAKTNR_VALUE6Column)
      _BEZFAKTNR_VALUE7Column = New ModelColumn(Of String, String)("BEZFAKTNR_VALUE7", tableBEZFAKTNR.VALUE7Column)
      Columns.Add(_BEZFAKTNR_VALUE7Column)
      _BEZFAKTNR_VALUE8Column = New ModelColumn(Of String, String)("BEZFAKTNR_VALUE8", tableBEZFAKTNR.VALUE8Column)
      Columns.Add(_BEZFAKTNR_VALUE8Column)
      ' VALUE9 is the second Double column of this table. In the text ordering it follows VALUE8
      ' and comes just before VALUEDB.
      _BEZFAKTNR_VALUE9Column = New ModelColumn(Of Double, Double)("BEZFAKTNR_VALUE9", tableBEZFAKTNR.VALUE9Column)
      Columns.Add(_BEZFAKTNR_VALUE9Column)
      _BEZFAKTNR_VALUEDBColumn = New ModelColumn(Of String, String)("BEZFAKTNR_VALUEDB", tableBEZFAKTNR.VALUEDBColumn)
      Columns.Add(_BEZFAKTNR_VALUEDBColumn)
      _BEZFAKTNR_VALUEFICColumn = New ModelColumn(Of String, String)("BEZFAKTNR_VALUEFIC", tableBEZFAKTNR.VALUEFICColumn)
      Columns.Add(_BEZFAKTNR_VALUEFICColumn)
      _BEZFAKTNR_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BEZFAKTNR_VALUEINFOCONDPARAM", tableBEZFAKTNR.VALUEINFOCONDPARAMColumn)
      Columns.Add(_BEZFAKTNR_VALUEINFOCONDPARAMColumn)
      _BEZFAKTNR_VALUEQMODEColumn = New ModelColumn(Of String, String)("BEZFAKTNR_VALUEQMODE", tableBEZFAKTNR.VALUEQMODEColumn)
      Columns.Add(_BEZFAKTNR_VALUEQMODEColumn)
      ' BUTYP adds VALUE1 to VALUE4 to the common five, nine String columns in all.
      _BUTYP_VALUEColumn = New ModelColumn(Of String, String)("BUTYP_VALUE", tableBUTYP.VALUEColumn)
      Columns.Add(_BUTYP_VALUEColumn)
      _BUTYP_VALUE1Column = New ModelColumn(Of String, String)("BUTYP_VALUE1", tableBUTYP.VALUE1Column)
      Columns.Add(_BUTYP_VALUE1Column)
      _BUTYP_VALUE2Column = New ModelColumn(Of String, String)("BUTYP_VALUE2", tableBUTYP.VALUE2Column)
      Columns.Add(_BUTYP_VALUE2Column)
      _BUTYP_VALUE3Column = New ModelColumn(Of String, String)("BUTYP_VALUE3", tableBUTYP.VALUE3Column)
      Columns.Add(_BUTYP_VALUE3Column)
      _BUTYP_VALUE4Column = New ModelColumn(Of String, String)("BUTYP_VALUE4", tableBUTYP.VALUE4Column)
      Columns.Add(_BUTYP_VALUE4Column)
      _BUTYP_VALUEDBColumn = New ModelColumn(Of String, String)("BUTYP_VALUEDB", tableBUTYP.VALUEDBColumn)
      Columns.Add(_BUTYP_VALUEDBColumn)
      _BUTYP_VALUEFICColumn = New ModelColumn(Of String, String)("BUTYP_VALUEFIC", tableBUTYP.VALUEFICColumn)
      Columns.Add(_BUTYP_VALUEFICColumn)
      _BUTYP_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BUTYP_VALUEINFOCONDPARAM", tableBUTYP.VALUEINFOCONDPARAMColumn)
      Columns.Add(_BUTYP_VALUEINFOCONDPARAMColumn)
      _BUTYP_VALUEQMODEColumn = New ModelColumn(Of String, String)("BUTYP_VALUEQMODE", tableBUTYP.VALUEQMODEColumn)
      Columns.Add(_BUTYP_VALUEQMODEColumn)
      ' CONTEXT, EMPFLANDSL and ZIELLANDSL each add VALUE1 and VALUE2 to the common five, giving
      ' seven String columns per table.
      _CONTEXT_VALUEColumn = New ModelColumn(Of String, String)("CONTEXT_VALUE", tableCONTEXT.VALUEColumn)
      Columns.Add(_CONTEXT_VALUEColumn)
      _CONTEXT_VALUE1Column = New ModelColumn(Of String, String)("CONTEXT_VALUE1", tableCONTEXT.VALUE1Column)
      Columns.Add(_CONTEXT_VALUE1Column)
      _CONTEXT_VALUE2Column = New ModelColumn(Of String, String)("CONTEXT_VALUE2", tableCONTEXT.VALUE2Column)
      Columns.Add(_CONTEXT_VALUE2Column)
      _CONTEXT_VALUEDBColumn = New ModelColumn(Of String, String)("CONTEXT_VALUEDB", tableCONTEXT.VALUEDBColumn)
      Columns.Add(_CONTEXT_VALUEDBColumn)
      _CONTEXT_VALUEFICColumn = New ModelColumn(Of String, String)("CONTEXT_VALUEFIC", tableCONTEXT.VALUEFICColumn)
      Columns.Add(_CONTEXT_VALUEFICColumn)
      _CONTEXT_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CONTEXT_VALUEINFOCONDPARAM", tableCONTEXT.VALUEINFOCONDPARAMColumn)
      Columns.Add(_CONTEXT_VALUEINFOCONDPARAMColumn)
      _CONTEXT_VALUEQMODEColumn = New ModelColumn(Of String, String)("CONTEXT_VALUEQMODE", tableCONTEXT.VALUEQMODEColumn)
      Columns.Add(_CONTEXT_VALUEQMODEColumn)
      _EMPFLANDSL_VALUEColumn = New ModelColumn(Of String, String)("EMPFLANDSL_VALUE", tableEMPFLANDSL.VALUEColumn)
      Columns.Add(_EMPFLANDSL_VALUEColumn)
      _EMPFLANDSL_VALUE1Column = New ModelColumn(Of String, String)("EMPFLANDSL_VALUE1", tableEMPFLANDSL.VALUE1Column)
      Columns.Add(_EMPFLANDSL_VALUE1Column)
      _EMPFLANDSL_VALUE2Column = New ModelColumn(Of String, String)("EMPFLANDSL_VALUE2", tableEMPFLANDSL.VALUE2Column)
      Columns.Add(_EMPFLANDSL_VALUE2Column)
      _EMPFLANDSL_VALUEDBColumn = New ModelColumn(Of String, String)("EMPFLANDSL_VALUEDB", tableEMPFLANDSL.VALUEDBColumn)
      Columns.Add(_EMPFLANDSL_VALUEDBColumn)
      _EMPFLANDSL_VALUEFICColumn = New ModelColumn(Of String, String)("EMPFLANDSL_VALUEFIC", tableEMPFLANDSL.VALUEFICColumn)
      Columns.Add(_EMPFLANDSL_VALUEFICColumn)
      _EMPFLANDSL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("EMPFLANDSL_VALUEINFOCONDPARAM", tableEMPFLANDSL.VALUEINFOCONDPARAMColumn)
      Columns.Add(_EMPFLANDSL_VALUEINFOCONDPARAMColumn)
      _EMPFLANDSL_VALUEQMODEColumn = New ModelColumn(Of String, String)("EMPFLANDSL_VALUEQMODE", tableEMPFLANDSL.VALUEQMODEColumn)
      Columns.Add(_EMPFLANDSL_VALUEQMODEColumn)
      ' MWSTSL has a single numbered column, VALUE1, which is declared as Double. VORAUSZHLMWSTSL
      ' further down has the same shape of six columns.
      _MWSTSL_VALUEColumn = New ModelColumn(Of String, String)("MWSTSL_VALUE", tableMWSTSL.VALUEColumn)
      Columns.Add(_MWSTSL_VALUEColumn)
      _MWSTSL_VALUE1Column = New ModelColumn(Of Double, Double)("MWSTSL_VALUE1", tableMWSTSL.VALUE1Column)
      Columns.Add(_MWSTSL_VALUE1Column)
      _MWSTSL_VALUEDBColumn = New ModelColumn(Of String, String)("MWSTSL_VALUEDB", tableMWSTSL.VALUEDBColumn)
      Columns.Add(_MWSTSL_VALUEDBColumn)
      _MWSTSL_VALUEFICColumn = New ModelColumn(Of String, String)("MWSTSL_VALUEFIC", tableMWSTSL.VALUEFICColumn)
      Columns.Add(_MWSTSL_VALUEFICColumn)
      _MWSTSL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("MWSTSL_VALUEINFOCONDPARAM", tableMWSTSL.VALUEINFOCONDPARAMColumn)
      Columns.Add(_MWSTSL_VALUEINFOCONDPARAMColumn)
      _MWSTSL_VALUEQMODEColumn = New ModelColumn(Of String, String)("MWSTSL_VALUEQMODE", tableMWSTSL.VALUEQMODEColumn)
      Columns.Add(_MWSTSL_VALUEQMODEColumn)
      ' RGTYP, SPRSL, SRECNR, STANDORT, STATUS, TAXKY, UZ, VGART and ZTABRFRMBR each contribute
      ' only the five common String columns.
      _RGTYP_VALUEColumn = New ModelColumn(Of String, String)("RGTYP_VALUE", tableRGTYP.VALUEColumn)
      Columns.Add(_RGTYP_VALUEColumn)
      _RGTYP_VALUEDBColumn = New ModelColumn(Of String, String)("RGTYP_VALUEDB", tableRGTYP.VALUEDBColumn)
      Columns.Add(_RGTYP_VALUEDBColumn)
      _RGTYP_VALUEFICColumn = New ModelColumn(Of String, String)("RGTYP_VALUEFIC", tableRGTYP.VALUEFICColumn)
      Columns.Add(_RGTYP_VALUEFICColumn)
      _RGTYP_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RGTYP_VALUEINFOCONDPARAM", tableRGTYP.VALUEINFOCONDPARAMColumn)
      Columns.Add(_RGTYP_VALUEINFOCONDPARAMColumn)
      _RGTYP_VALUEQMODEColumn = New ModelColumn(Of String, String)("RGTYP_VALUEQMODE", tableRGTYP.VALUEQMODEColumn)
      Columns.Add(_RGTYP_VALUEQMODEColumn)
      _SPRSL_VALUEColumn = New ModelColumn(Of String, String)("SPRSL_VALUE", tableSPRSL.VALUEColumn)
      Columns.Add(_SPRSL_VALUEColumn)
      _SPRSL_VALUEDBColumn = New ModelColumn(Of String, String)("SPRSL_VALUEDB", tableSPRSL.VALUEDBColumn)
      Columns.Add(_SPRSL_VALUEDBColumn)
      _SPRSL_VALUEFICColumn = New ModelColumn(Of String, String)("SPRSL_VALUEFIC", tableSPRSL.VALUEFICColumn)
      Columns.Add(_SPRSL_VALUEFICColumn)
      _SPRSL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("SPRSL_VALUEINFOCONDPARAM", tableSPRSL.VALUEINFOCONDPARAMColumn)
      Columns.Add(_SPRSL_VALUEINFOCONDPARAMColumn)
      _SPRSL_VALUEQMODEColumn = New ModelColumn(Of String, String)("SPRSL_VALUEQMODE", tableSPRSL.VALUEQMODEColumn)
      Columns.Add(_SPRSL_VALUEQMODEColumn)
      _SRECNR_VALUEColumn = New ModelColumn(Of String, String)("SRECNR_VALUE", tableSRECNR.VALUEColumn)
      Columns.Add(_SRECNR_VALUEColumn)
      _SRECNR_VALUEDBColumn = New ModelColumn(Of String, String)("SRECNR_VALUEDB", tableSRECNR.VALUEDBColumn)
      Columns.Add(_SRECNR_VALUEDBColumn)
      _SRECNR_VALUEFICColumn = New ModelColumn(Of String, String)("SRECNR_VALUEFIC", tableSRECNR.VALUEFICColumn)
      Columns.Add(_SRECNR_VALUEFICColumn)
      _SRECNR_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("SRECNR_VALUEINFOCONDPARAM", tableSRECNR.VALUEINFOCONDPARAMColumn)
      Columns.Add(_SRECNR_VALUEINFOCONDPARAMColumn)
      _SRECNR_VALUEQMODEColumn = New ModelColumn(Of String, String)("SRECNR_VALUEQMODE", tableSRECNR.VALUEQMODEColumn)
      Columns.Add(_SRECNR_VALUEQMODEColumn)
      _STANDORT_VALUEColumn = New ModelColumn(Of String, String)("STANDORT_VALUE", tableSTANDORT.VALUEColumn)
      Columns.Add(_STANDORT_VALUEColumn)
      _STANDORT_VALUEDBColumn = New ModelColumn(Of String, String)("STANDORT_VALUEDB", tableSTANDORT.VALUEDBColumn)
      Columns.Add(_STANDORT_VALUEDBColumn)
      _STANDORT_VALUEFICColumn = New ModelColumn(Of String, String)("STANDORT_VALUEFIC", tableSTANDORT.VALUEFICColumn)
      Columns.Add(_STANDORT_VALUEFICColumn)
      _STANDORT_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("STANDORT_VALUEINFOCONDPARAM", tableSTANDORT.VALUEINFOCONDPARAMColumn)
      Columns.Add(_STANDORT_VALUEINFOCONDPARAMColumn)
      _STANDORT_VALUEQMODEColumn = New ModelColumn(Of String, String)("STANDORT_VALUEQMODE", tableSTANDORT.VALUEQMODEColumn)
      Columns.Add(_STANDORT_VALUEQMODEColumn)
      ' The STATUS lookup columns get the prefix "STATUS_", so "STATUS_VALUE" stays distinct from
      ' the RGKO column "RGKO_STATUSDAT".
      _STATUS_VALUEColumn = New ModelColumn(Of String, String)("STATUS_VALUE", tableSTATUS.VALUEColumn)
      Columns.Add(_STATUS_VALUEColumn)
      _STATUS_VALUEDBColumn = New ModelColumn(Of String, String)("STATUS_VALUEDB", tableSTATUS.VALUEDBColumn)
      Columns.Add(_STATUS_VALUEDBColumn)
      _STATUS_VALUEFICColumn = New ModelColumn(Of String, String)("STATUS_VALUEFIC", tableSTATUS.VALUEFICColumn)
      Columns.Add(_STATUS_VALUEFICColumn)
      _STATUS_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("STATUS_VALUEINFOCONDPARAM", tableSTATUS.VALUEINFOCONDPARAMColumn)
      Columns.Add(_STATUS_VALUEINFOCONDPARAMColumn)
      _STATUS_VALUEQMODEColumn = New ModelColumn(Of String, String)("STATUS_VALUEQMODE", tableSTATUS.VALUEQMODEColumn)
      Columns.Add(_STATUS_VALUEQMODEColumn)
      _TAXKY_VALUEColumn = New ModelColumn(Of String, String)("TAXKY_VALUE", tableTAXKY.VALUEColumn)
      Columns.Add(_TAXKY_VALUEColumn)
      _TAXKY_VALUEDBColumn = New ModelColumn(Of String, String)("TAXKY_VALUEDB", tableTAXKY.VALUEDBColumn)
      Columns.Add(_TAXKY_VALUEDBColumn)
      _TAXKY_VALUEFICColumn = New ModelColumn(Of String, String)("TAXKY_VALUEFIC", tableTAXKY.VALUEFICColumn)
      Columns.Add(_TAXKY_VALUEFICColumn)
      _TAXKY_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("TAXKY_VALUEINFOCONDPARAM", tableTAXKY.VALUEINFOCONDPARAMColumn)
      Columns.Add(_TAXKY_VALUEINFOCONDPARAMColumn)
      _TAXKY_VALUEQMODEColumn = New ModelColumn(Of String, String)("TAXKY_VALUEQMODE", tableTAXKY.VALUEQMODEColumn)
      Columns.Add(_TAXKY_VALUEQMODEColumn)
      _UZ_VALUEColumn = New ModelColumn(Of String, String)("UZ_VALUE", tableUZ.VALUEColumn)
      Columns.Add(_UZ_VALUEColumn)
      _UZ_VALUEDBColumn = New ModelColumn(Of String, String)("UZ_VALUEDB", tableUZ.VALUEDBColumn)
      Columns.Add(_UZ_VALUEDBColumn)
      _UZ_VALUEFICColumn = New ModelColumn(Of String, String)("UZ_VALUEFIC", tableUZ.VALUEFICColumn)
      Columns.Add(_UZ_VALUEFICColumn)
      _UZ_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("UZ_VALUEINFOCONDPARAM", tableUZ.VALUEINFOCONDPARAMColumn)
      Columns.Add(_UZ_VALUEINFOCONDPARAMColumn)
      _UZ_VALUEQMODEColumn = New ModelColumn(Of String, String)("UZ_VALUEQMODE", tableUZ.VALUEQMODEColumn)
      Columns.Add(_UZ_VALUEQMODEColumn)
      _VGART_VALUEColumn = New ModelColumn(Of String, String)("VGART_VALUE", tableVGART.VALUEColumn)
      Columns.Add(_VGART_VALUEColumn)
      _VGART_VALUEDBColumn = New ModelColumn(Of String, String)("VGART_VALUEDB", tableVGART.VALUEDBColumn)
      Columns.Add(_VGART_VALUEDBColumn)
      _VGART_VALUEFICColumn = New ModelColumn(Of String, String)("VGART_VALUEFIC", tableVGART.VALUEFICColumn)
      Columns.Add(_VGART_VALUEFICColumn)
      _VGART_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VGART_VALUEINFOCONDPARAM", tableVGART.VALUEINFOCONDPARAMColumn)
      Columns.Add(_VGART_VALUEINFOCONDPARAMColumn)
      _VGART_VALUEQMODEColumn = New ModelColumn(Of String, String)("VGART_VALUEQMODE", tableVGART.VALUEQMODEColumn)
      Columns.Add(_VGART_VALUEQMODEColumn)
      ' VORAUSZHLMWSTSL mirrors MWSTSL: VALUE, a Double VALUE1, then the four common String
      ' columns. Its longer prefix makes names such as "VORAUSZHLMWSTSL_VALUEINFOCONDPARAM".
      _VORAUSZHLMWSTSL_VALUEColumn = New ModelColumn(Of String, String)("VORAUSZHLMWSTSL_VALUE", tableVORAUSZHLMWSTSL.VALUEColumn)
      Columns.Add(_VORAUSZHLMWSTSL_VALUEColumn)
      _VORAUSZHLMWSTSL_VALUE1Column = New ModelColumn(Of Double, Double)("VORAUSZHLMWSTSL_VALUE1", tableVORAUSZHLMWSTSL.VALUE1Column)
      Columns.Add(_VORAUSZHLMWSTSL_VALUE1Column)
      _VORAUSZHLMWSTSL_VALUEDBColumn = New ModelColumn(Of String, String)("VORAUSZHLMWSTSL_VALUEDB", tableVORAUSZHLMWSTSL.VALUEDBColumn)
      Columns.Add(_VORAUSZHLMWSTSL_VALUEDBColumn)
      _VORAUSZHLMWSTSL_VALUEFICColumn = New ModelColumn(Of String, String)("VORAUSZHLMWSTSL_VALUEFIC", tableVORAUSZHLMWSTSL.VALUEFICColumn)
      Columns.Add(_VORAUSZHLMWSTSL_VALUEFICColumn)
      _VORAUSZHLMWSTSL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VORAUSZHLMWSTSL_VALUEINFOCONDPARAM", tableVORAUSZHLMWSTSL.VALUEINFOCONDPARAMColumn)
      Columns.Add(_VORAUSZHLMWSTSL_VALUEINFOCONDPARAMColumn)
      _VORAUSZHLMWSTSL_VALUEQMODEColumn = New ModelColumn(Of String, String)("VORAUSZHLMWSTSL_VALUEQMODE", tableVORAUSZHLMWSTSL.VALUEQMODEColumn)
      Columns.Add(_VORAUSZHLMWSTSL_VALUEQMODEColumn)
      ' ZIELLANDSL has the same seven-column shape as EMPFLANDSL, and the differing prefixes keep
      ' the view names of the two tables apart.
      _ZIELLANDSL_VALUEColumn = New ModelColumn(Of String, String)("ZIELLANDSL_VALUE", tableZIELLANDSL.VALUEColumn)
      Columns.Add(_ZIELLANDSL_VALUEColumn)
      _ZIELLANDSL_VALUE1Column = New ModelColumn(Of String, String)("ZIELLANDSL_VALUE1", tableZIELLANDSL.VALUE1Column)
      Columns.Add(_ZIELLANDSL_VALUE1Column)
      _ZIELLANDSL_VALUE2Column = New ModelColumn(Of String, String)("ZIELLANDSL_VALUE2", tableZIELLANDSL.VALUE2Column)
      Columns.Add(_ZIELLANDSL_VALUE2Column)
      _ZIELLANDSL_VALUEDBColumn = New ModelColumn(Of String, String)("ZIELLANDSL_VALUEDB", tableZIELLANDSL.VALUEDBColumn)
      Columns.Add(_ZIELLANDSL_VALUEDBColumn)
      _ZIELLANDSL_VALUEFICColumn = New ModelColumn(Of String, String)("ZIELLANDSL_VALUEFIC", tableZIELLANDSL.VALUEFICColumn)
      Columns.Add(_ZIELLANDSL_VALUEFICColumn)
      _ZIELLANDSL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ZIELLANDSL_VALUEINFOCONDPARAM", tableZIELLANDSL.VALUEINFOCONDPARAMColumn)
      Columns.Add(_ZIELLANDSL_VALUEINFOCONDPARAMColumn)
      _ZIELLANDSL_VALUEQMODEColumn = New ModelColumn(Of String, String)("ZIELLANDSL_VALUEQMODE", tableZIELLANDSL.VALUEQMODEColumn)
      Columns.Add(_ZIELLANDSL_VALUEQMODEColumn)
      ' ZTABRFRMBR is the last table, and its five columns end the list. That brings the total to
      ' 191 columns: 64 from RGKO and 127 from the lookup tables.
      _ZTABRFRMBR_VALUEColumn = New ModelColumn(Of String, String)("ZTABRFRMBR_VALUE", tableZTABRFRMBR.VALUEColumn)
      Columns.Add(_ZTABRFRMBR_VALUEColumn)
      _ZTABRFRMBR_VALUEDBColumn = New ModelColumn(Of String, String)("ZTABRFRMBR_VALUEDB", tableZTABRFRMBR.VALUEDBColumn)
      Columns.Add(_ZTABRFRMBR_VALUEDBColumn)
      _ZTABRFRMBR_VALUEFICColumn = New ModelColumn(Of String, String)("ZTABRFRMBR_VALUEFIC", tableZTABRFRMBR.VALUEFICColumn)
      Columns.Add(_ZTABRFRMBR_VALUEFICColumn)
      _ZTABRFRMBR_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ZTABRFRMBR_VALUEINFOCONDPARAM", tableZTABRFRMBR.VALUEINFOCONDPARAMColumn)
      Columns.Add(_ZTABRFRMBR_VALUEINFOCONDPARAMColumn)
      ' This is the final Add. Nothing in the method clears Columns or checks whether the fields
      ' were already set. A second call on the same view therefore builds 191 new instances,
      ' reassigns every field and passes them all to Columns.Add again. How a repeated name is
      ' treated there is up to that collection.
      _ZTABRFRMBR_VALUEQMODEColumn = New ModelColumn(Of String, String)("ZTABRFRMBR_VALUEQMODE", tableZTABRFRMBR.VALUEQMODEColumn)
      Columns.Add(_ZTABRFRMBR_VALUEQMODEColumn)

    End Sub

#End Region

#End Region

  End Class

End Namespace
