' Builds the columns of the K000 model view from the columns of the K000Table kept in the view's
' Tables under the key "K000". CreateColumns overrides a hook of ModelView. It fetches and casts
' that table once. Then, for each of 250 source columns, it constructs a ModelColumn named "K000_"
' plus the source name, keeps it in a field of this class and appends the same instance to
' Me.Columns. The table has to be registered before the override runs. Within each entry the field
' is set before the Add, so after a successful run the field and the collection hold one shared
' object.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.K000

  Partial Public Class K000View
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Factory"

    ''' <summary>
    ''' Looks up "K000" in Me.Tables once and casts it with DirectCast, which performs no
    ''' conversion. If the entry is another table type, the cast throws InvalidCastException before
    ''' any column is created. If the lookup yields Nothing, the cast passes Nothing through and the
    ''' first access, model.ADRAUFBLDUCASEColumn, throws NullReferenceException. The body has no
    ''' branches, loops or error handling, so the first exception ends the method and only the
    ''' columns added before it remain. A second call would build new column objects, overwrite
    ''' every field and add them to Me.Columns again.
    ''' </summary>
    Protected Overrides Sub CreateColumns()

      'First resolve the dependencies

      Dim model As K000Table = DirectCast(Me.Tables("K000"), K000Table)

      'Then create the columns

      _K000_ADRAUFBLDUCASEColumn = New ModelColumn(Of Int32, Int32)("K000_ADRAUFBLDUCASE", model.ADRAUFBLDUCASEColumn)
      ' Each entry takes three steps in the same order: construct the ModelColumn, store it in its
      ' field, then append that same instance to Me.Columns. Because field and collection hold one
      ' object, code in the class that reads the field works on exactly the column the view
      ' exposes. If a constructor or Add throws partway, fields assigned earlier already point at
      ' their columns, while later fields keep whatever they held before.
      Me.Columns.Add(_K000_ADRAUFBLDUCASEColumn)

      ' The view-side name is "K000_" followed by the property name minus its Column suffix, so
      ' ADRAUFBLNDSPRColumn gives "K000_ADRAUFBLNDSPR"; every entry follows this rule. The
      ' compiler checks the property reference but not the string. Renaming a property in
      ' K000Table breaks this line at compile time. A typo in the literal still compiles and
      ' silently gives the column a different name.
      _K000_ADRAUFBLNDSPRColumn = New ModelColumn(Of String, String)("K000_ADRAUFBLNDSPR", model.ADRAUFBLNDSPRColumn)
      ' Only the newly constructed ModelColumn goes into Me.Columns. The K000Table column it was
      ' built from is passed to the constructor and is never added here, so the view holds its own
      ' column object per source column. Passing the wrong property, such as a neighbour's,
      ' compiles just the same when the types fit, and silently binds the view name to another
      ' source column.
      Me.Columns.Add(_K000_ADRAUFBLNDSPRColumn)

      ' Int32 is the same type as Visual Basic's Integer, a signed 32-bit value from
      ' -2,147,483,648 to 2,147,483,647. Writing Integer in a new entry would be equivalent, but
      ' every entry here spells it Int32.
      _K000_ADRAUFBMITLDColumn = New ModelColumn(Of Int32, Int32)("K000_ADRAUFBMITLD", model.ADRAUFBMITLDColumn)
      Me.Columns.Add(_K000_ADRAUFBMITLDColumn)

      _K000_ADRAUFBORTUCASEColumn = New ModelColumn(Of Int32, Int32)("K000_ADRAUFBORTUCASE", model.ADRAUFBORTUCASEColumn)
      Me.Columns.Add(_K000_ADRAUFBORTUCASEColumn)

      _K000_ADRBLLIDColumn = New ModelColumn(Of String, String)("K000_ADRBLLID", model.ADRBLLIDColumn)
      Me.Columns.Add(_K000_ADRBLLIDColumn)

      _K000_ADRBLLKONTRColumn = New ModelColumn(Of Int32, Int32)("K000_ADRBLLKONTR", model.ADRBLLKONTRColumn)
      Me.Columns.Add(_K000_ADRBLLKONTRColumn)

      _K000_ADREINGColumn = New ModelColumn(Of Int32, Int32)("K000_ADREING", model.ADREINGColumn)
      Me.Columns.Add(_K000_ADREINGColumn)

      _K000_ADRHINKEINEZUWColumn = New ModelColumn(Of Int32, Int32)("K000_ADRHINKEINEZUW", model.ADRHINKEINEZUWColumn)
      Me.Columns.Add(_K000_ADRHINKEINEZUWColumn)

      _K000_ADRKONTRColumn = New ModelColumn(Of Int32, Int32)("K000_ADRKONTR", model.ADRKONTRColumn)
      Me.Columns.Add(_K000_ADRKONTRColumn)

      ' Int32, String, Double, Decimal and DateTime are the only type arguments used, and each is
      ' always passed twice in the same form, as with Double here. Whether they must match the
      ' type of the wrapped source column is decided by ModelColumn and K000Table. This method
      ' gives no example of mixing two different types in one construction.
      _K000_ADRLNGColumn = New ModelColumn(Of Double, Double)("K000_ADRLNG", model.ADRLNGColumn)
      Me.Columns.Add(_K000_ADRLNGColumn)

      ' ADRLNGKONTR starts like ADRLNG above yet is Int32, while ADRLNG is Double. ADRBLLID and
      ' ADRBLLKONTR likewise mix String and Int32, and ECMLLPORT is the only Double among the six
      ' ECMLL entries. Similar names give no hint of the type, so an entry copied from its
      ' neighbour needs its type arguments checked against the source column, not only its name
      ' and property.
      _K000_ADRLNGKONTRColumn = New ModelColumn(Of Int32, Int32)("K000_ADRLNGKONTR", model.ADRLNGKONTRColumn)
      Me.Columns.Add(_K000_ADRLNGKONTRColumn)

      _K000_ADRONLBNKColumn = New ModelColumn(Of Int32, Int32)("K000_ADRONLBNK", model.ADRONLBNKColumn)
      Me.Columns.Add(_K000_ADRONLBNKColumn)

      _K000_ADRSDELOPTColumn = New ModelColumn(Of Int32, Int32)("K000_ADRSDELOPT", model.ADRSDELOPTColumn)
      Me.Columns.Add(_K000_ADRSDELOPTColumn)

      ' Entries run in sorted order of source column name, from the ADR group through AGE, AKOS
      ' and onward to WPM. The order of Add calls is the order in which columns enter Me.Columns.
      ' Placing a new entry at its sorted position keeps the list easy to compare with K000Table.
      ' Whether anything depends on the positions themselves is decided by ModelView and its
      ' Columns collection, not here.
      _K000_AGEBPKEYPRFColumn = New ModelColumn(Of Int32, Int32)("K000_AGEBPKEYPRF", model.AGEBPKEYPRFColumn)
      Me.Columns.Add(_K000_AGEBPKEYPRFColumn)

      _K000_AKOSINFADRSColumn = New ModelColumn(Of Int32, Int32)("K000_AKOSINFADRS", model.AKOSINFADRSColumn)
      Me.Columns.Add(_K000_AKOSINFADRSColumn)

      _K000_AKOSSUMJ03Column = New ModelColumn(Of Int32, Int32)("K000_AKOSSUMJ03", model.AKOSSUMJ03Column)
      Me.Columns.Add(_K000_AKOSSUMJ03Column)

      _K000_AKTEC09EINSTUFIGColumn = New ModelColumn(Of Int32, Int32)("K000_AKTEC09EINSTUFIG", model.AKTEC09EINSTUFIGColumn)
      Me.Columns.Add(_K000_AKTEC09EINSTUFIGColumn)

      _K000_AKTEKEINSTANDORTColumn = New ModelColumn(Of Int32, Int32)("K000_AKTEKEINSTANDORT", model.AKTEKEINSTANDORTColumn)
      Me.Columns.Add(_K000_AKTEKEINSTANDORTColumn)

      _K000_AKTEWFSTColumn = New ModelColumn(Of String, String)("K000_AKTEWFST", model.AKTEWFSTColumn)
      Me.Columns.Add(_K000_AKTEWFSTColumn)

      _K000_ALLGZHLZIELColumn = New ModelColumn(Of Double, Double)("K000_ALLGZHLZIEL", model.ALLGZHLZIELColumn)
      Me.Columns.Add(_K000_ALLGZHLZIELColumn)

      _K000_ANSICHTC17Column = New ModelColumn(Of Int32, Int32)("K000_ANSICHTC17", model.ANSICHTC17Column)
      Me.Columns.Add(_K000_ANSICHTC17Column)

      _K000_AUFBREGSLColumn = New ModelColumn(Of String, String)("K000_AUFBREGSL", model.AUFBREGSLColumn)
      Me.Columns.Add(_K000_AUFBREGSLColumn)

      _K000_AUFBREGSLTAXColumn = New ModelColumn(Of String, String)("K000_AUFBREGSLTAX", model.AUFBREGSLTAXColumn)
      Me.Columns.Add(_K000_AUFBREGSLTAXColumn)

      _K000_AUTOWFSTColumn = New ModelColumn(Of Int32, Int32)("K000_AUTOWFST", model.AUTOWFSTColumn)
      Me.Columns.Add(_K000_AUTOWFSTColumn)

      _K000_AUTOWFSTADRSColumn = New ModelColumn(Of Int32, Int32)("K000_AUTOWFSTADRS", model.AUTOWFSTADRSColumn)
      Me.Columns.Add(_K000_AUTOWFSTADRSColumn)

      ' The AUTOWFSTC entries carry the suffixes C01, C08, C11, C12, C14, C16, C17, C18 and C21:
      ' nine columns with gaps between the numbers. Each is written out with its own field, so no
      ' loop or range needs the numbers in between. ANSICHTC17, VERPROBC16 and VERPROBC17 reuse
      ' such suffixes on other stems, but nothing in the code links entries that share a suffix.
      _K000_AUTOWFSTC01Column = New ModelColumn(Of Int32, Int32)("K000_AUTOWFSTC01", model.AUTOWFSTC01Column)
      Me.Columns.Add(_K000_AUTOWFSTC01Column)

      _K000_AUTOWFSTC08Column = New ModelColumn(Of Int32, Int32)("K000_AUTOWFSTC08", model.AUTOWFSTC08Column)
      Me.Columns.Add(_K000_AUTOWFSTC08Column)

      _K000_AUTOWFSTC11Column = New ModelColumn(Of Int32, Int32)("K000_AUTOWFSTC11", model.AUTOWFSTC11Column)
      Me.Columns.Add(_K000_AUTOWFSTC11Column)

      _K000_AUTOWFSTC12Column = New ModelColumn(Of Int32, Int32)("K000_AUTOWFSTC12", model.AUTOWFSTC12Column)
      Me.Columns.Add(_K000_AUTOWFSTC12Column)

      _K000_AUTOWFSTC14Column = New ModelColumn(Of Int32, Int32)("K000_AUTOWFSTC14", model.AUTOWFSTC14Column)
      Me.Columns.Add(_K000_AUTOWFSTC14Column)

      _K000_AUTOWFSTC16Column = New ModelColumn(Of Int32, Int32)("K000_AUTOWFSTC16", model.AUTOWFSTC16Column)
      Me.Columns.Add(_K000_AUTOWFSTC16Column)

      _K000_AUTOWFSTC17Column = New ModelColumn(Of Int32, Int32)("K000_AUTOWFSTC17", model.AUTOWFSTC17Column)
      Me.Columns.Add(_K000_AUTOWFSTC17Column)

      ' Three spellings of each name must agree: the field, the literal and the property, as in
      ' _K000_AUTOWFSTC18Column, "K000_AUTOWFSTC18" and AUTOWFSTC18Column. The compiler checks the
      ' property against K000Table, but the field only has to exist. A field belonging to another
      ' entry, reused here by mistake, would compile, overwrite that entry's reference and leave
      ' this entry's own field unassigned.
      _K000_AUTOWFSTC18Column = New ModelColumn(Of Int32, Int32)("K000_AUTOWFSTC18", model.AUTOWFSTC18Column)
      Me.Columns.Add(_K000_AUTOWFSTC18Column)

      _K000_AUTOWFSTC21Column = New ModelColumn(Of Int32, Int32)("K000_AUTOWFSTC21", model.AUTOWFSTC21Column)
      Me.Columns.Add(_K000_AUTOWFSTC21Column)

      _K000_AUTOWFSTDOVEColumn = New ModelColumn(Of Int32, Int32)("K000_AUTOWFSTDOVE", model.AUTOWFSTDOVEColumn)
      Me.Columns.Add(_K000_AUTOWFSTDOVEColumn)

      _K000_AUTOWFSTFRSTColumn = New ModelColumn(Of Int32, Int32)("K000_AUTOWFSTFRST", model.AUTOWFSTFRSTColumn)
      Me.Columns.Add(_K000_AUTOWFSTFRSTColumn)

      _K000_BEZUGSGRIDColumn = New ModelColumn(Of String, String)("K000_BEZUGSGRID", model.BEZUGSGRIDColumn)
      Me.Columns.Add(_K000_BEZUGSGRIDColumn)

      _K000_BRENGLColumn = New ModelColumn(Of Int32, Int32)("K000_BRENGL", model.BRENGLColumn)
      Me.Columns.Add(_K000_BRENGLColumn)

      _K000_C11C12Column = New ModelColumn(Of Int32, Int32)("K000_C11C12", model.C11C12Column)
      Me.Columns.Add(_K000_C11C12Column)

      _K000_C11C12FKTColumn = New ModelColumn(Of String, String)("K000_C11C12FKT", model.C11C12FKTColumn)
      Me.Columns.Add(_K000_C11C12FKTColumn)

      _K000_C12CUOPColumn = New ModelColumn(Of String, String)("K000_C12CUOP", model.C12CUOPColumn)
      Me.Columns.Add(_K000_C12CUOPColumn)

      ' The four DATUM entries are the only DateTime columns in the method. Their names contain Ä,
      ' which Visual Basic accepts in identifiers. The literal must carry exactly the same
      ' character: "K000_DATUMÄN1" written with AE, or with a decomposed Ä, is a different string
      ' even though the property reference still compiles. The file's text encoding has to
      ' preserve these characters for the identifiers to match the table's properties.
      _K000_DATUMÄN1Column = New ModelColumn(Of DateTime, DateTime)("K000_DATUMÄN1", model.DATUMÄN1Column)
      Me.Columns.Add(_K000_DATUMÄN1Column)

      _K000_DATUMÄN2Column = New ModelColumn(Of DateTime, DateTime)("K000_DATUMÄN2", model.DATUMÄN2Column)
      Me.Columns.Add(_K000_DATUMÄN2Column)

      _K000_DATUMÄN3Column = New ModelColumn(Of DateTime, DateTime)("K000_DATUMÄN3", model.DATUMÄN3Column)
      Me.Columns.Add(_K000_DATUMÄN3Column)

      _K000_DATUMZUColumn = New ModelColumn(Of DateTime, DateTime)("K000_DATUMZU", model.DATUMZUColumn)
      Me.Columns.Add(_K000_DATUMZUColumn)

      _K000_DEBKTOOBLColumn = New ModelColumn(Of Int32, Int32)("K000_DEBKTOOBL", model.DEBKTOOBLColumn)
      Me.Columns.Add(_K000_DEBKTOOBLColumn)

      _K000_DISPLAYRESULTSDAYFILTERColumn = New ModelColumn(Of Int32, Int32)("K000_DISPLAYRESULTSDAYFILTER", model.DISPLAYRESULTSDAYFILTERColumn)
      Me.Columns.Add(_K000_DISPLAYRESULTSDAYFILTERColumn)

      _K000_DOCFILEMITUZColumn = New ModelColumn(Of Int32, Int32)("K000_DOCFILEMITUZ", model.DOCFILEMITUZColumn)
      Me.Columns.Add(_K000_DOCFILEMITUZColumn)

      _K000_DOCNAMECHANGEFILENAMEColumn = New ModelColumn(Of Int32, Int32)("K000_DOCNAMECHANGEFILENAME", model.DOCNAMECHANGEFILENAMEColumn)
      Me.Columns.Add(_K000_DOCNAMECHANGEFILENAMEColumn)

      _K000_DOMEARTGRAFColumn = New ModelColumn(Of String, String)("K000_DOMEARTGRAF", model.DOMEARTGRAFColumn)
      Me.Columns.Add(_K000_DOMEARTGRAFColumn)

      _K000_DOVEBSTEXTEMAColumn = New ModelColumn(Of String, String)("K000_DOVEBSTEXTEMA", model.DOVEBSTEXTEMAColumn)
      Me.Columns.Add(_K000_DOVEBSTEXTEMAColumn)

      _K000_DOVEKEINSTANDORTColumn = New ModelColumn(Of Int32, Int32)("K000_DOVEKEINSTANDORT", model.DOVEKEINSTANDORTColumn)
      Me.Columns.Add(_K000_DOVEKEINSTANDORTColumn)

      _K000_DOVEWFSTColumn = New ModelColumn(Of String, String)("K000_DOVEWFST", model.DOVEWFSTColumn)
      Me.Columns.Add(_K000_DOVEWFSTColumn)

      _K000_DRUTERDIRColumn = New ModelColumn(Of Int32, Int32)("K000_DRUTERDIR", model.DRUTERDIRColumn)
      Me.Columns.Add(_K000_DRUTERDIRColumn)

      _K000_DRUTERDRUColumn = New ModelColumn(Of Int32, Int32)("K000_DRUTERDRU", model.DRUTERDRUColumn)
      Me.Columns.Add(_K000_DRUTERDRUColumn)

      _K000_DRUTERONLColumn = New ModelColumn(Of Int32, Int32)("K000_DRUTERONL", model.DRUTERONLColumn)
      Me.Columns.Add(_K000_DRUTERONLColumn)

      _K000_DRUTERPROColumn = New ModelColumn(Of Int32, Int32)("K000_DRUTERPRO", model.DRUTERPROColumn)
      Me.Columns.Add(_K000_DRUTERPROColumn)

      _K000_DT2ADTColumn = New ModelColumn(Of Int32, Int32)("K000_DT2ADT", model.DT2ADTColumn)
      Me.Columns.Add(_K000_DT2ADTColumn)

      _K000_DTABANKKTONRNOPRUEFColumn = New ModelColumn(Of Int32, Int32)("K000_DTABANKKTONRNOPRUEF", model.DTABANKKTONRNOPRUEFColumn)
      Me.Columns.Add(_K000_DTABANKKTONRNOPRUEFColumn)

      _K000_ECMLLPORTColumn = New ModelColumn(Of Double, Double)("K000_ECMLLPORT", model.ECMLLPORTColumn)
      Me.Columns.Add(_K000_ECMLLPORTColumn)

      _K000_ECMLLPROTColumn = New ModelColumn(Of String, String)("K000_ECMLLPROT", model.ECMLLPROTColumn)
      Me.Columns.Add(_K000_ECMLLPROTColumn)

      _K000_ECMLLPSWDColumn = New ModelColumn(Of String, String)("K000_ECMLLPSWD", model.ECMLLPSWDColumn)
      Me.Columns.Add(_K000_ECMLLPSWDColumn)

      _K000_ECMLLSCRIColumn = New ModelColumn(Of String, String)("K000_ECMLLSCRI", model.ECMLLSCRIColumn)
      Me.Columns.Add(_K000_ECMLLSCRIColumn)

      _K000_ECMLLSERVColumn = New ModelColumn(Of String, String)("K000_ECMLLSERV", model.ECMLLSERVColumn)
      Me.Columns.Add(_K000_ECMLLSERVColumn)

      _K000_ECMLLUSERColumn = New ModelColumn(Of String, String)("K000_ECMLLUSER", model.ECMLLUSERColumn)
      Me.Columns.Add(_K000_ECMLLUSERColumn)

      ' EINDKENNZK095 keeps the leading zero of 095 in both the literal and the property name.
      ' Digits inside names are plain text to the compiler, so K095 here and the K499 entries
      ' below are never compared or ranged anywhere in this method.
      _K000_EINDKENNZK095Column = New ModelColumn(Of Int32, Int32)("K000_EINDKENNZK095", model.EINDKENNZK095Column)
      Me.Columns.Add(_K000_EINDKENNZK095Column)

      _K000_EMAILBPPColumn = New ModelColumn(Of String, String)("K000_EMAILBPP", model.EMAILBPPColumn)
      Me.Columns.Add(_K000_EMAILBPPColumn)

      _K000_ERFAKFAMColumn = New ModelColumn(Of Int32, Int32)("K000_ERFAKFAM", model.ERFAKFAMColumn)
      Me.Columns.Add(_K000_ERFAKFAMColumn)

      _K000_ERIMITRGColumn = New ModelColumn(Of Int32, Int32)("K000_ERIMITRG", model.ERIMITRGColumn)
      Me.Columns.Add(_K000_ERIMITRGColumn)

      _K000_ERLKEColumn = New ModelColumn(Of String, String)("K000_ERLKE", model.ERLKEColumn)
      Me.Columns.Add(_K000_ERLKEColumn)

      _K000_ERMLIEFERANTColumn = New ModelColumn(Of Int32, Int32)("K000_ERMLIEFERANT", model.ERMLIEFERANTColumn)
      Me.Columns.Add(_K000_ERMLIEFERANTColumn)

      _K000_ERMUMSPROColumn = New ModelColumn(Of Int32, Int32)("K000_ERMUMSPRO", model.ERMUMSPROColumn)
      Me.Columns.Add(_K000_ERMUMSPROColumn)

      _K000_EUSTEUERIDColumn = New ModelColumn(Of String, String)("K000_EUSTEUERID", model.EUSTEUERIDColumn)
      Me.Columns.Add(_K000_EUSTEUERIDColumn)

      _K000_EUSTEUERIDOBLColumn = New ModelColumn(Of Int32, Int32)("K000_EUSTEUERIDOBL", model.EUSTEUERIDOBLColumn)
      Me.Columns.Add(_K000_EUSTEUERIDOBLColumn)

      _K000_EUSTEUERIDOPTColumn = New ModelColumn(Of Int32, Int32)("K000_EUSTEUERIDOPT", model.EUSTEUERIDOPTColumn)
      Me.Columns.Add(_K000_EUSTEUERIDOPTColumn)

      _K000_EXTDOCNOTOPENColumn = New ModelColumn(Of Int32, Int32)("K000_EXTDOCNOTOPEN", model.EXTDOCNOTOPENColumn)
      Me.Columns.Add(_K000_EXTDOCNOTOPENColumn)

      _K000_EXTDOCREADONLYColumn = New ModelColumn(Of Int32, Int32)("K000_EXTDOCREADONLY", model.EXTDOCREADONLYColumn)
      Me.Columns.Add(_K000_EXTDOCREADONLYColumn)

      _K000_FIRANBEAColumn = New ModelColumn(Of Int32, Int32)("K000_FIRANBEA", model.FIRANBEAColumn)
      Me.Columns.Add(_K000_FIRANBEAColumn)

      _K000_FLGSUPSAVEDLGColumn = New ModelColumn(Of Int32, Int32)("K000_FLGSUPSAVEDLG", model.FLGSUPSAVEDLGColumn)
      Me.Columns.Add(_K000_FLGSUPSAVEDLGColumn)

      _K000_FOBRAMTColumn = New ModelColumn(Of String, String)("K000_FOBRAMT", model.FOBRAMTColumn)
      Me.Columns.Add(_K000_FOBRAMTColumn)

      _K000_FOBRANMColumn = New ModelColumn(Of String, String)("K000_FOBRANM", model.FOBRANMColumn)
      Me.Columns.Add(_K000_FOBRANMColumn)

      _K000_FOBRBUCColumn = New ModelColumn(Of String, String)("K000_FOBRBUC", model.FOBRBUCColumn)
      Me.Columns.Add(_K000_FOBRBUCColumn)

      _K000_FOBRKTXColumn = New ModelColumn(Of String, String)("K000_FOBRKTX", model.FOBRKTXColumn)
      Me.Columns.Add(_K000_FOBRKTXColumn)

      _K000_FOBRKTXADRSColumn = New ModelColumn(Of String, String)("K000_FOBRKTXADRS", model.FOBRKTXADRSColumn)
      Me.Columns.Add(_K000_FOBRKTXADRSColumn)

      _K000_FOBRREINColumn = New ModelColumn(Of String, String)("K000_FOBRREIN", model.FOBRREINColumn)
      Me.Columns.Add(_K000_FOBRREINColumn)

      _K000_FOBRSRGColumn = New ModelColumn(Of String, String)("K000_FOBRSRG", model.FOBRSRGColumn)
      Me.Columns.Add(_K000_FOBRSRGColumn)

      _K000_FOBRVTRColumn = New ModelColumn(Of String, String)("K000_FOBRVTR", model.FOBRVTRColumn)
      Me.Columns.Add(_K000_FOBRVTRColumn)

      _K000_FOBRWVZColumn = New ModelColumn(Of String, String)("K000_FOBRWVZ", model.FOBRWVZColumn)
      Me.Columns.Add(_K000_FOBRWVZColumn)

      _K000_FRIANLFRAColumn = New ModelColumn(Of Int32, Int32)("K000_FRIANLFRA", model.FRIANLFRAColumn)
      Me.Columns.Add(_K000_FRIANLFRAColumn)

      _K000_FRIANZVGLColumn = New ModelColumn(Of Int32, Int32)("K000_FRIANZVGL", model.FRIANZVGLColumn)
      Me.Columns.Add(_K000_FRIANZVGLColumn)

      _K000_FRICOPYFIRMAColumn = New ModelColumn(Of Int32, Int32)("K000_FRICOPYFIRMA", model.FRICOPYFIRMAColumn)
      Me.Columns.Add(_K000_FRICOPYFIRMAColumn)

      _K000_FRIENDANZColumn = New ModelColumn(Of Int32, Int32)("K000_FRIENDANZ", model.FRIENDANZColumn)
      Me.Columns.Add(_K000_FRIENDANZColumn)

      _K000_FRIERLKEWEIColumn = New ModelColumn(Of String, String)("K000_FRIERLKEWEI", model.FRIERLKEWEIColumn)
      Me.Columns.Add(_K000_FRIERLKEWEIColumn)

      _K000_FRIERLZULColumn = New ModelColumn(Of Int32, Int32)("K000_FRIERLZUL", model.FRIERLZULColumn)
      Me.Columns.Add(_K000_FRIERLZULColumn)

      _K000_FRIERMUZANMColumn = New ModelColumn(Of Int32, Int32)("K000_FRIERMUZANM", model.FRIERMUZANMColumn)
      Me.Columns.Add(_K000_FRIERMUZANMColumn)

      ' Nothing in this method checks whether a view name is already in Me.Columns. Each literal
      ' appears once in the list, so a repeat can only come from columns added elsewhere or from
      ' running the method again. How Add reacts to a repeated name is decided by that collection.
      _K000_FRIKEINLISTREIColumn = New ModelColumn(Of Int32, Int32)("K000_FRIKEINLISTREI", model.FRIKEINLISTREIColumn)
      Me.Columns.Add(_K000_FRIKEINLISTREIColumn)

      _K000_FRILIMANColumn = New ModelColumn(Of Int32, Int32)("K000_FRILIMAN", model.FRILIMANColumn)
      Me.Columns.Add(_K000_FRILIMANColumn)

      _K000_FRIMAXDIFFDATColumn = New ModelColumn(Of Int32, Int32)("K000_FRIMAXDIFFDAT", model.FRIMAXDIFFDATColumn)
      Me.Columns.Add(_K000_FRIMAXDIFFDATColumn)

      _K000_FRISTRANLColumn = New ModelColumn(Of Int32, Int32)("K000_FRISTRANL", model.FRISTRANLColumn)
      Me.Columns.Add(_K000_FRISTRANLColumn)

      _K000_FRISTRIKETHROUGHColumn = New ModelColumn(Of Int32, Int32)("K000_FRISTRIKETHROUGH", model.FRISTRIKETHROUGHColumn)
      Me.Columns.Add(_K000_FRISTRIKETHROUGHColumn)

      _K000_FRIUZAUSLISTEColumn = New ModelColumn(Of Int32, Int32)("K000_FRIUZAUSLISTE", model.FRIUZAUSLISTEColumn)
      Me.Columns.Add(_K000_FRIUZAUSLISTEColumn)

      _K000_FRIWEITNEUColumn = New ModelColumn(Of Int32, Int32)("K000_FRIWEITNEU", model.FRIWEITNEUColumn)
      Me.Columns.Add(_K000_FRIWEITNEUColumn)

      _K000_GBZKNDNRColumn = New ModelColumn(Of String, String)("K000_GBZKNDNR", model.GBZKNDNRColumn)
      Me.Columns.Add(_K000_GBZKNDNRColumn)

      _K000_GBZSHAREDSECRETColumn = New ModelColumn(Of String, String)("K000_GBZSHAREDSECRET", model.GBZSHAREDSECRETColumn)
      Me.Columns.Add(_K000_GBZSHAREDSECRETColumn)

      _K000_GEBINRGColumn = New ModelColumn(Of Int32, Int32)("K000_GEBINRG", model.GEBINRGColumn)
      Me.Columns.Add(_K000_GEBINRGColumn)

      _K000_GEBINTAXColumn = New ModelColumn(Of Int32, Int32)("K000_GEBINTAX", model.GEBINTAXColumn)
      Me.Columns.Add(_K000_GEBINTAXColumn)

      _K000_GEBSORTKYOPTColumn = New ModelColumn(Of Int32, Int32)("K000_GEBSORTKYOPT", model.GEBSORTKYOPTColumn)
      Me.Columns.Add(_K000_GEBSORTKYOPTColumn)

      _K000_HINBEAZEITColumn = New ModelColumn(Of Double, Double)("K000_HINBEAZEIT", model.HINBEAZEITColumn)
      Me.Columns.Add(_K000_HINBEAZEITColumn)

      _K000_IDENTLAGERColumn = New ModelColumn(Of String, String)("K000_IDENTLAGER", model.IDENTLAGERColumn)
      Me.Columns.Add(_K000_IDENTLAGERColumn)

      _K000_IDSDOMARTFELDINFOIDColumn = New ModelColumn(Of String, String)("K000_IDSDOMARTFELDINFOID", model.IDSDOMARTFELDINFOIDColumn)
      Me.Columns.Add(_K000_IDSDOMARTFELDINFOIDColumn)

      _K000_IDSFRISTALSIDColumn = New ModelColumn(Of Int32, Int32)("K000_IDSFRISTALSID", model.IDSFRISTALSIDColumn)
      Me.Columns.Add(_K000_IDSFRISTALSIDColumn)

      _K000_IDSTERMANLColumn = New ModelColumn(Of String, String)("K000_IDSTERMANL", model.IDSTERMANLColumn)
      Me.Columns.Add(_K000_IDSTERMANLColumn)

      _K000_INFLICColumn = New ModelColumn(Of String, String)("K000_INFLIC", model.INFLICColumn)
      Me.Columns.Add(_K000_INFLICColumn)

      _K000_INLANDSLColumn = New ModelColumn(Of String, String)("K000_INLANDSL", model.INLANDSLColumn)
      Me.Columns.Add(_K000_INLANDSLColumn)

      _K000_INLWÄHRKRZLColumn = New ModelColumn(Of String, String)("K000_INLWÄHRKRZL", model.INLWÄHRKRZLColumn)
      Me.Columns.Add(_K000_INLWÄHRKRZLColumn)

      _K000_INLWÄHRSLColumn = New ModelColumn(Of String, String)("K000_INLWÄHRSL", model.INLWÄHRSLColumn)
      Me.Columns.Add(_K000_INLWÄHRSLColumn)

      _K000_INSTMULColumn = New ModelColumn(Of String, String)("K000_INSTMUL", model.INSTMULColumn)
      Me.Columns.Add(_K000_INSTMULColumn)

      _K000_INTERVALLTIMERColumn = New ModelColumn(Of Double, Double)("K000_INTERVALLTIMER", model.INTERVALLTIMERColumn)
      Me.Columns.Add(_K000_INTERVALLTIMERColumn)

      _K000_ISTBASISEURColumn = New ModelColumn(Of Int32, Int32)("K000_ISTBASISEUR", model.ISTBASISEURColumn)
      Me.Columns.Add(_K000_ISTBASISEURColumn)

      ' When a source name itself starts with K and digits, the prefix is still added in front, so
      ' K08AKOSIDColumn yields "K000_K08AKOSID". The view name is never shortened, and since no
      ' source name here contains an underscore, splitting at the first underscore recovers the
      ' source name exactly.
      _K000_K08AKOSIDColumn = New ModelColumn(Of String, String)("K000_K08AKOSID", model.K08AKOSIDColumn)
      Me.Columns.Add(_K000_K08AKOSIDColumn)

      _K000_K08KEINEAUSZADRSColumn = New ModelColumn(Of String, String)("K000_K08KEINEAUSZADRS", model.K08KEINEAUSZADRSColumn)
      Me.Columns.Add(_K000_K08KEINEAUSZADRSColumn)

      _K000_K08KEINEAUSZAKTEColumn = New ModelColumn(Of String, String)("K000_K08KEINEAUSZAKTE", model.K08KEINEAUSZAKTEColumn)
      Me.Columns.Add(_K000_K08KEINEAUSZAKTEColumn)

      _K000_K08KEINEAUSZEFABColumn = New ModelColumn(Of String, String)("K000_K08KEINEAUSZEFAB", model.K08KEINEAUSZEFABColumn)
      Me.Columns.Add(_K000_K08KEINEAUSZEFABColumn)

      _K000_K08MINEWIDColumn = New ModelColumn(Of String, String)("K000_K08MINEWID", model.K08MINEWIDColumn)
      Me.Columns.Add(_K000_K08MINEWIDColumn)

      _K000_K08PARTIALERTRISIKOColumn = New ModelColumn(Of Int32, Int32)("K000_K08PARTIALERTRISIKO", model.K08PARTIALERTRISIKOColumn)
      Me.Columns.Add(_K000_K08PARTIALERTRISIKOColumn)

      ' K08RUNDUNG is one of four Decimal entries, with MINBETRAUSZ, MWSTPZ and RUNDRGPOS further
      ' down. Decimal stores base-ten digits exactly, so 0.1 + 0.2 equals 0.3. Double holds binary
      ' fractions, where the same sum comes out as 0.30000000000000004. Changing one of these type
      ' arguments to Double, or a Double entry to Decimal, changes how values read through the
      ' column add up and compare.
      _K000_K08RUNDUNGColumn = New ModelColumn(Of Decimal, Decimal)("K000_K08RUNDUNG", model.K08RUNDUNGColumn)
      Me.Columns.Add(_K000_K08RUNDUNGColumn)

      _K000_K08STAFFELIDColumn = New ModelColumn(Of String, String)("K000_K08STAFFELID", model.K08STAFFELIDColumn)
      Me.Columns.Add(_K000_K08STAFFELIDColumn)

      _K000_K499LNGColumn = New ModelColumn(Of Double, Double)("K000_K499LNG", model.K499LNGColumn)
      Me.Columns.Add(_K000_K499LNGColumn)

      _K000_K499UCASEColumn = New ModelColumn(Of Int32, Int32)("K000_K499UCASE", model.K499UCASEColumn)
      Me.Columns.Add(_K000_K499UCASEColumn)

      _K000_KAKENNAGColumn = New ModelColumn(Of String, String)("K000_KAKENNAG", model.KAKENNAGColumn)
      Me.Columns.Add(_K000_KAKENNAGColumn)

      _K000_KAKENNANColumn = New ModelColumn(Of String, String)("K000_KAKENNAN", model.KAKENNANColumn)
      Me.Columns.Add(_K000_KAKENNANColumn)

      _K000_KEDEBKREOBLColumn = New ModelColumn(Of Int32, Int32)("K000_KEDEBKREOBL", model.KEDEBKREOBLColumn)
      Me.Columns.Add(_K000_KEDEBKREOBLColumn)

      _K000_KEEPOLDMANTXTColumn = New ModelColumn(Of Int32, Int32)("K000_KEEPOLDMANTXT", model.KEEPOLDMANTXTColumn)
      Me.Columns.Add(_K000_KEEPOLDMANTXTColumn)

      _K000_KOMUMASKSENDColumn = New ModelColumn(Of String, String)("K000_KOMUMASKSEND", model.KOMUMASKSENDColumn)
      Me.Columns.Add(_K000_KOMUMASKSENDColumn)

      _K000_KOMUSTATUSColumn = New ModelColumn(Of String, String)("K000_KOMUSTATUS", model.KOMUSTATUSColumn)
      Me.Columns.Add(_K000_KOMUSTATUSColumn)

      ' KOSTENSTELLE, KOSTENSTELLE2 and KOSTENSTELLE3 are three independent String columns. The
      ' first has no numeric suffix, so names built from a counter starting at 1 or 2 would not
      ' produce all three.
      _K000_KOSTENSTELLEColumn = New ModelColumn(Of String, String)("K000_KOSTENSTELLE", model.KOSTENSTELLEColumn)
      Me.Columns.Add(_K000_KOSTENSTELLEColumn)

      _K000_KOSTENSTELLE2Column = New ModelColumn(Of String, String)("K000_KOSTENSTELLE2", model.KOSTENSTELLE2Column)
      Me.Columns.Add(_K000_KOSTENSTELLE2Column)

      _K000_KOSTENSTELLE3Column = New ModelColumn(Of String, String)("K000_KOSTENSTELLE3", model.KOSTENSTELLE3Column)
      Me.Columns.Add(_K000_KOSTENSTELLE3Column)

      _K000_LAGORTColumn = New ModelColumn(Of Int32, Int32)("K000_LAGORT", model.LAGORTColumn)
      Me.Columns.Add(_K000_LAGORTColumn)

      _K000_LIEFERANTColumn = New ModelColumn(Of String, String)("K000_LIEFERANT", model.LIEFERANTColumn)
      Me.Columns.Add(_K000_LIEFERANTColumn)

      _K000_LISTMAXColumn = New ModelColumn(Of Double, Double)("K000_LISTMAX", model.LISTMAXColumn)
      Me.Columns.Add(_K000_LISTMAXColumn)

      _K000_LIZENZIDColumn = New ModelColumn(Of String, String)("K000_LIZENZID", model.LIZENZIDColumn)
      Me.Columns.Add(_K000_LIZENZIDColumn)

      _K000_LKOSMUIDGEBOColumn = New ModelColumn(Of String, String)("K000_LKOSMUIDGEBO", model.LKOSMUIDGEBOColumn)
      Me.Columns.Add(_K000_LKOSMUIDGEBOColumn)

      _K000_LKOSMUSTERIDColumn = New ModelColumn(Of String, String)("K000_LKOSMUSTERID", model.LKOSMUSTERIDColumn)
      Me.Columns.Add(_K000_LKOSMUSTERIDColumn)

      _K000_LKOSRESETAUTOColumn = New ModelColumn(Of Int32, Int32)("K000_LKOSRESETAUTO", model.LKOSRESETAUTOColumn)
      Me.Columns.Add(_K000_LKOSRESETAUTOColumn)

      _K000_LKOSUZDLGColumn = New ModelColumn(Of Int32, Int32)("K000_LKOSUZDLG", model.LKOSUZDLGColumn)
      Me.Columns.Add(_K000_LKOSUZDLGColumn)

      _K000_LOPTGEBNRColumn = New ModelColumn(Of Int32, Int32)("K000_LOPTGEBNR", model.LOPTGEBNRColumn)
      Me.Columns.Add(_K000_LOPTGEBNRColumn)

      _K000_MAGEMITNULLColumn = New ModelColumn(Of Int32, Int32)("K000_MAGEMITNULL", model.MAGEMITNULLColumn)
      Me.Columns.Add(_K000_MAGEMITNULLColumn)

      _K000_MINBETRAUSZColumn = New ModelColumn(Of Decimal, Decimal)("K000_MINBETRAUSZ", model.MINBETRAUSZColumn)
      Me.Columns.Add(_K000_MINBETRAUSZColumn)

      _K000_MINDESTAUSZColumn = New ModelColumn(Of Int32, Int32)("K000_MINDESTAUSZ", model.MINDESTAUSZColumn)
      Me.Columns.Add(_K000_MINDESTAUSZColumn)

      _K000_MWSTPZColumn = New ModelColumn(Of Decimal, Decimal)("K000_MWSTPZ", model.MWSTPZColumn)
      Me.Columns.Add(_K000_MWSTPZColumn)

      _K000_MWSTSLColumn = New ModelColumn(Of String, String)("K000_MWSTSL", model.MWSTSLColumn)
      Me.Columns.Add(_K000_MWSTSLColumn)

      _K000_NEUAKTEPERMASKAUSWColumn = New ModelColumn(Of Int32, Int32)("K000_NEUAKTEPERMASKAUSW", model.NEUAKTEPERMASKAUSWColumn)
      Me.Columns.Add(_K000_NEUAKTEPERMASKAUSWColumn)

      _K000_NOALERTWORD2NDINSTANCEColumn = New ModelColumn(Of Int32, Int32)("K000_NOALERTWORD2NDINSTANCE", model.NOALERTWORD2NDINSTANCEColumn)
      Me.Columns.Add(_K000_NOALERTWORD2NDINSTANCEColumn)

      _K000_OP4STORGColumn = New ModelColumn(Of Int32, Int32)("K000_OP4STORG", model.OP4STORGColumn)
      Me.Columns.Add(_K000_OP4STORGColumn)

      ' PARWÄHRKRZL and PARWÄHRSL mirror INLWÄHRKRZL and INLWÄHRSL earlier. Both pairs are String
      ' and both contain Ä, so the same exact-character and encoding rules apply to all four
      ' literals.
      _K000_PARWÄHRKRZLColumn = New ModelColumn(Of String, String)("K000_PARWÄHRKRZL", model.PARWÄHRKRZLColumn)
      Me.Columns.Add(_K000_PARWÄHRKRZLColumn)

      _K000_PARWÄHRSLColumn = New ModelColumn(Of String, String)("K000_PARWÄHRSL", model.PARWÄHRSLColumn)
      Me.Columns.Add(_K000_PARWÄHRSLColumn)

      _K000_PASSWDELADRSOPTColumn = New ModelColumn(Of Int32, Int32)("K000_PASSWDELADRSOPT", model.PASSWDELADRSOPTColumn)
      Me.Columns.Add(_K000_PASSWDELADRSOPTColumn)

      _K000_PASSWDELAKTEOPTColumn = New ModelColumn(Of Int32, Int32)("K000_PASSWDELAKTEOPT", model.PASSWDELAKTEOPTColumn)
      Me.Columns.Add(_K000_PASSWDELAKTEOPTColumn)

      _K000_PASSWDELDOVEOPTColumn = New ModelColumn(Of Int32, Int32)("K000_PASSWDELDOVEOPT", model.PASSWDELDOVEOPTColumn)
      Me.Columns.Add(_K000_PASSWDELDOVEOPTColumn)

      _K000_PATORGANWColumn = New ModelColumn(Of String, String)("K000_PATORGANW", model.PATORGANWColumn)
      Me.Columns.Add(_K000_PATORGANWColumn)

      _K000_PDFPERPRINTERColumn = New ModelColumn(Of Int32, Int32)("K000_PDFPERPRINTER", model.PDFPERPRINTERColumn)
      Me.Columns.Add(_K000_PDFPERPRINTERColumn)

      _K000_PIDARColumn = New ModelColumn(Of String, String)("K000_PIDAR", model.PIDARColumn)
      Me.Columns.Add(_K000_PIDARColumn)

      _K000_PKEYColumn = New ModelColumn(Of String, String)("K000_PKEY", model.PKEYColumn)
      Me.Columns.Add(_K000_PKEYColumn)

      _K000_PRÜFTAXColumn = New ModelColumn(Of Int32, Int32)("K000_PRÜFTAX", model.PRÜFTAXColumn)
      Me.Columns.Add(_K000_PRÜFTAXColumn)

      ' RABATTINOPABRCDALLG and RABATTINOPABRCDTAX, like RGSTATUSALLG and RGSTATUSTAX further
      ' down, come as ALLG/TAX pairs of String columns. Each half has its own field and Add, so
      ' adding or removing one half leaves the other in place. Nothing in this method keeps the
      ' pairs complete.
      _K000_RABATTINOPABRCDALLGColumn = New ModelColumn(Of String, String)("K000_RABATTINOPABRCDALLG", model.RABATTINOPABRCDALLGColumn)
      Me.Columns.Add(_K000_RABATTINOPABRCDALLGColumn)

      _K000_RABATTINOPABRCDTAXColumn = New ModelColumn(Of String, String)("K000_RABATTINOPABRCDTAX", model.RABATTINOPABRCDTAXColumn)
      Me.Columns.Add(_K000_RABATTINOPABRCDTAXColumn)

      _K000_RABATTINOPOPTColumn = New ModelColumn(Of Int32, Int32)("K000_RABATTINOPOPT", model.RABATTINOPOPTColumn)
      Me.Columns.Add(_K000_RABATTINOPOPTColumn)

      _K000_RAVABRCDColumn = New ModelColumn(Of String, String)("K000_RAVABRCD", model.RAVABRCDColumn)
      Me.Columns.Add(_K000_RAVABRCDColumn)

      _K000_RAVOPTColumn = New ModelColumn(Of Int32, Int32)("K000_RAVOPT", model.RAVOPTColumn)
      Me.Columns.Add(_K000_RAVOPTColumn)

      _K000_RAVTAXOPTColumn = New ModelColumn(Of Int32, Int32)("K000_RAVTAXOPT", model.RAVTAXOPTColumn)
      Me.Columns.Add(_K000_RAVTAXOPTColumn)

      _K000_RAVUZVERRECHNUNGSOPTColumn = New ModelColumn(Of Int32, Int32)("K000_RAVUZVERRECHNUNGSOPT", model.RAVUZVERRECHNUNGSOPTColumn)
      Me.Columns.Add(_K000_RAVUZVERRECHNUNGSOPTColumn)

      _K000_RECPDFColumn = New ModelColumn(Of Int32, Int32)("K000_RECPDF", model.RECPDFColumn)
      Me.Columns.Add(_K000_RECPDFColumn)

      _K000_RECREINColumn = New ModelColumn(Of String, String)("K000_RECREIN", model.RECREINColumn)
      Me.Columns.Add(_K000_RECREINColumn)

      _K000_RFAKTORIDColumn = New ModelColumn(Of String, String)("K000_RFAKTORID", model.RFAKTORIDColumn)
      Me.Columns.Add(_K000_RFAKTORIDColumn)

      _K000_RGANT101SAVColumn = New ModelColumn(Of Int32, Int32)("K000_RGANT101SAV", model.RGANT101SAVColumn)
      Me.Columns.Add(_K000_RGANT101SAVColumn)

      _K000_RGCPYVORLColumn = New ModelColumn(Of Int32, Int32)("K000_RGCPYVORL", model.RGCPYVORLColumn)
      Me.Columns.Add(_K000_RGCPYVORLColumn)

      _K000_RGEINZELOPColumn = New ModelColumn(Of Int32, Int32)("K000_RGEINZELOP", model.RGEINZELOPColumn)
      Me.Columns.Add(_K000_RGEINZELOPColumn)

      ' RGGAENDG spells AE in plain letters, while names such as UZÄNDERBAR use Ä, and
      ' RUECKDATIERENMAX uses UE. Both styles occur in the list, so each name must be copied
      ' exactly as K000Table spells it rather than normalised to one style.
      _K000_RGGAENDGColumn = New ModelColumn(Of Int32, Int32)("K000_RGGAENDG", model.RGGAENDGColumn)
      Me.Columns.Add(_K000_RGGAENDGColumn)

      _K000_RGMITNRNODELColumn = New ModelColumn(Of Int32, Int32)("K000_RGMITNRNODEL", model.RGMITNRNODELColumn)
      Me.Columns.Add(_K000_RGMITNRNODELColumn)

      _K000_RGNRBEIENDGColumn = New ModelColumn(Of Int32, Int32)("K000_RGNRBEIENDG", model.RGNRBEIENDGColumn)
      Me.Columns.Add(_K000_RGNRBEIENDGColumn)

      _K000_RGNRBEIURColumn = New ModelColumn(Of Int32, Int32)("K000_RGNRBEIUR", model.RGNRBEIURColumn)
      Me.Columns.Add(_K000_RGNRBEIURColumn)

      _K000_RGNREINGEBBARColumn = New ModelColumn(Of Int32, Int32)("K000_RGNREINGEBBAR", model.RGNREINGEBBARColumn)
      Me.Columns.Add(_K000_RGNREINGEBBARColumn)

      _K000_RGNRLNGColumn = New ModelColumn(Of Double, Double)("K000_RGNRLNG", model.RGNRLNGColumn)
      Me.Columns.Add(_K000_RGNRLNGColumn)

      _K000_RGNRPZLNGColumn = New ModelColumn(Of Double, Double)("K000_RGNRPZLNG", model.RGNRPZLNGColumn)
      Me.Columns.Add(_K000_RGNRPZLNGColumn)

      _K000_RGNRTAXEXTRAColumn = New ModelColumn(Of Int32, Int32)("K000_RGNRTAXEXTRA", model.RGNRTAXEXTRAColumn)
      Me.Columns.Add(_K000_RGNRTAXEXTRAColumn)

      _K000_RGSPEICHColumn = New ModelColumn(Of Int32, Int32)("K000_RGSPEICH", model.RGSPEICHColumn)
      Me.Columns.Add(_K000_RGSPEICHColumn)

      _K000_RGSTATUSALLGColumn = New ModelColumn(Of String, String)("K000_RGSTATUSALLG", model.RGSTATUSALLGColumn)
      Me.Columns.Add(_K000_RGSTATUSALLGColumn)

      _K000_RGSTATUSTAXColumn = New ModelColumn(Of String, String)("K000_RGSTATUSTAX", model.RGSTATUSTAXColumn)
      Me.Columns.Add(_K000_RGSTATUSTAXColumn)

      _K000_RGSTONOCHNGColumn = New ModelColumn(Of Int32, Int32)("K000_RGSTONOCHNG", model.RGSTONOCHNGColumn)
      Me.Columns.Add(_K000_RGSTONOCHNGColumn)

      _K000_RGVERMOPTColumn = New ModelColumn(Of Int32, Int32)("K000_RGVERMOPT", model.RGVERMOPTColumn)
      Me.Columns.Add(_K000_RGVERMOPTColumn)

      _K000_RGWKPOPTColumn = New ModelColumn(Of Int32, Int32)("K000_RGWKPOPT", model.RGWKPOPTColumn)
      Me.Columns.Add(_K000_RGWKPOPTColumn)

      _K000_RUECKDATIERENMAXColumn = New ModelColumn(Of Int32, Int32)("K000_RUECKDATIERENMAX", model.RUECKDATIERENMAXColumn)
      Me.Columns.Add(_K000_RUECKDATIERENMAXColumn)

      _K000_RUND4ALLColumn = New ModelColumn(Of Int32, Int32)("K000_RUND4ALL", model.RUND4ALLColumn)
      Me.Columns.Add(_K000_RUND4ALLColumn)

      _K000_RUNDRGPOSColumn = New ModelColumn(Of Decimal, Decimal)("K000_RUNDRGPOS", model.RUNDRGPOSColumn)
      Me.Columns.Add(_K000_RUNDRGPOSColumn)

      _K000_SECIDAMT1Column = New ModelColumn(Of String, String)("K000_SECIDAMT1", model.SECIDAMT1Column)
      Me.Columns.Add(_K000_SECIDAMT1Column)

      _K000_SECIDAMT2Column = New ModelColumn(Of String, String)("K000_SECIDAMT2", model.SECIDAMT2Column)
      Me.Columns.Add(_K000_SECIDAMT2Column)

      _K000_SECIDAMTNBColumn = New ModelColumn(Of String, String)("K000_SECIDAMTNB", model.SECIDAMTNBColumn)
      Me.Columns.Add(_K000_SECIDAMTNBColumn)

      ' SPRSLEL01 to SPRSLEL05 here and STANDORTEL01 to STANDORTEL05 below are two five-entry
      ' String series with the same two-digit suffixes. EL01, not EL1, must appear in both the
      ' literal and the property, and each member is written out separately.
      _K000_SPRSLEL01Column = New ModelColumn(Of String, String)("K000_SPRSLEL01", model.SPRSLEL01Column)
      Me.Columns.Add(_K000_SPRSLEL01Column)

      _K000_SPRSLEL02Column = New ModelColumn(Of String, String)("K000_SPRSLEL02", model.SPRSLEL02Column)
      Me.Columns.Add(_K000_SPRSLEL02Column)

      _K000_SPRSLEL03Column = New ModelColumn(Of String, String)("K000_SPRSLEL03", model.SPRSLEL03Column)
      Me.Columns.Add(_K000_SPRSLEL03Column)

      _K000_SPRSLEL04Column = New ModelColumn(Of String, String)("K000_SPRSLEL04", model.SPRSLEL04Column)
      Me.Columns.Add(_K000_SPRSLEL04Column)

      _K000_SPRSLEL05Column = New ModelColumn(Of String, String)("K000_SPRSLEL05", model.SPRSLEL05Column)
      Me.Columns.Add(_K000_SPRSLEL05Column)

      ' STANDORT and the five STANDORTEL entries share a leading text. A lookup of view names by
      ' the prefix "K000_STANDORT" would match six columns, and only the exact name selects this
      ' one.
      _K000_STANDORTColumn = New ModelColumn(Of String, String)("K000_STANDORT", model.STANDORTColumn)
      Me.Columns.Add(_K000_STANDORTColumn)

      _K000_STANDORTEL01Column = New ModelColumn(Of String, String)("K000_STANDORTEL01", model.STANDORTEL01Column)
      Me.Columns.Add(_K000_STANDORTEL01Column)

      _K000_STANDORTEL02Column = New ModelColumn(Of String, String)("K000_STANDORTEL02", model.STANDORTEL02Column)
      Me.Columns.Add(_K000_STANDORTEL02Column)

      _K000_STANDORTEL03Column = New ModelColumn(Of String, String)("K000_STANDORTEL03", model.STANDORTEL03Column)
      Me.Columns.Add(_K000_STANDORTEL03Column)

      _K000_STANDORTEL04Column = New ModelColumn(Of String, String)("K000_STANDORTEL04", model.STANDORTEL04Column)
      Me.Columns.Add(_K000_STANDORTEL04Column)

      _K000_STANDORTEL05Column = New ModelColumn(Of String, String)("K000_STANDORTEL05", model.STANDORTEL05Column)
      Me.Columns.Add(_K000_STANDORTEL05Column)

      _K000_STATUSTXColumn = New ModelColumn(Of Int32, Int32)("K000_STATUSTX", model.STATUSTXColumn)
      Me.Columns.Add(_K000_STATUSTXColumn)

      _K000_STDRGTYPColumn = New ModelColumn(Of String, String)("K000_STDRGTYP", model.STDRGTYPColumn)
      Me.Columns.Add(_K000_STDRGTYPColumn)

      _K000_STOADRSColumn = New ModelColumn(Of String, String)("K000_STOADRS", model.STOADRSColumn)
      Me.Columns.Add(_K000_STOADRSColumn)

      _K000_STORTAUSAKTEColumn = New ModelColumn(Of Int32, Int32)("K000_STORTAUSAKTE", model.STORTAUSAKTEColumn)
      Me.Columns.Add(_K000_STORTAUSAKTEColumn)

      _K000_STRKEColumn = New ModelColumn(Of String, String)("K000_STRKE", model.STRKEColumn)
      Me.Columns.Add(_K000_STRKEColumn)

      _K000_TAXERSTAKTColumn = New ModelColumn(Of String, String)("K000_TAXERSTAKT", model.TAXERSTAKTColumn)
      Me.Columns.Add(_K000_TAXERSTAKTColumn)

      _K000_TAXERSTDATIDColumn = New ModelColumn(Of String, String)("K000_TAXERSTDATID", model.TAXERSTDATIDColumn)
      Me.Columns.Add(_K000_TAXERSTDATIDColumn)

      _K000_TAXERSTDIFFColumn = New ModelColumn(Of Double, Double)("K000_TAXERSTDIFF", model.TAXERSTDIFFColumn)
      Me.Columns.Add(_K000_TAXERSTDIFFColumn)

      _K000_TAXERSTEINHColumn = New ModelColumn(Of String, String)("K000_TAXERSTEINH", model.TAXERSTEINHColumn)
      Me.Columns.Add(_K000_TAXERSTEINHColumn)

      _K000_TAXERSTRNDColumn = New ModelColumn(Of String, String)("K000_TAXERSTRND", model.TAXERSTRNDColumn)
      Me.Columns.Add(_K000_TAXERSTRNDColumn)

      _K000_TAXNEXTDUEIDColumn = New ModelColumn(Of String, String)("K000_TAXNEXTDUEID", model.TAXNEXTDUEIDColumn)
      Me.Columns.Add(_K000_TAXNEXTDUEIDColumn)

      _K000_TAXWBERENTFColumn = New ModelColumn(Of Int32, Int32)("K000_TAXWBERENTF", model.TAXWBERENTFColumn)
      Me.Columns.Add(_K000_TAXWBERENTFColumn)

      _K000_TAXZHLZIELColumn = New ModelColumn(Of Double, Double)("K000_TAXZHLZIEL", model.TAXZHLZIELColumn)
      Me.Columns.Add(_K000_TAXZHLZIELColumn)

      ' TAXZHLZIELFLL0 ends in the digit zero in both the literal and the property. Like the 4 in
      ' OP4STORG and RUND4ALL, it is an ordinary character of the name and must be copied as
      ' written.
      _K000_TAXZHLZIELFLL0Column = New ModelColumn(Of Int32, Int32)("K000_TAXZHLZIELFLL0", model.TAXZHLZIELFLL0Column)
      Me.Columns.Add(_K000_TAXZHLZIELFLL0Column)

      _K000_TAXZHLZIELMAXColumn = New ModelColumn(Of Int32, Int32)("K000_TAXZHLZIELMAX", model.TAXZHLZIELMAXColumn)
      Me.Columns.Add(_K000_TAXZHLZIELMAXColumn)

      _K000_TAXZHLZIELRGDTColumn = New ModelColumn(Of Int32, Int32)("K000_TAXZHLZIELRGDT", model.TAXZHLZIELRGDTColumn)
      Me.Columns.Add(_K000_TAXZHLZIELRGDTColumn)

      _K000_TERGESTRWEINOTColumn = New ModelColumn(Of Int32, Int32)("K000_TERGESTRWEINOT", model.TERGESTRWEINOTColumn)
      Me.Columns.Add(_K000_TERGESTRWEINOTColumn)

      _K000_TERPREColumn = New ModelColumn(Of String, String)("K000_TERPRE", model.TERPREColumn)
      Me.Columns.Add(_K000_TERPREColumn)

      _K000_TERUZOBLColumn = New ModelColumn(Of Int32, Int32)("K000_TERUZOBL", model.TERUZOBLColumn)
      Me.Columns.Add(_K000_TERUZOBLColumn)

      _K000_TRNBEIRGGRUColumn = New ModelColumn(Of String, String)("K000_TRNBEIRGGRU", model.TRNBEIRGGRUColumn)
      Me.Columns.Add(_K000_TRNBEIRGGRUColumn)

      _K000_UIDBEATAXColumn = New ModelColumn(Of String, String)("K000_UIDBEATAX", model.UIDBEATAXColumn)
      Me.Columns.Add(_K000_UIDBEATAXColumn)

      _K000_UPDATHUMBColumn = New ModelColumn(Of Int32, Int32)("K000_UPDATHUMB", model.UPDATHUMBColumn)
      Me.Columns.Add(_K000_UPDATHUMBColumn)

      _K000_USENGLColumn = New ModelColumn(Of Int32, Int32)("K000_USENGL", model.USENGLColumn)
      Me.Columns.Add(_K000_USENGLColumn)

      ' USERÄN1 to USERÄN3 and USERZU match DATUMÄN1 to DATUMÄN3 and DATUMZU by suffix, but they
      ' are String rather than DateTime. Nothing here ties a USER entry to its DATUM counterpart,
      ' and each can be changed on its own.
      _K000_USERÄN1Column = New ModelColumn(Of String, String)("K000_USERÄN1", model.USERÄN1Column)
      Me.Columns.Add(_K000_USERÄN1Column)

      _K000_USERÄN2Column = New ModelColumn(Of String, String)("K000_USERÄN2", model.USERÄN2Column)
      Me.Columns.Add(_K000_USERÄN2Column)

      _K000_USERÄN3Column = New ModelColumn(Of String, String)("K000_USERÄN3", model.USERÄN3Column)
      Me.Columns.Add(_K000_USERÄN3Column)

      _K000_USERZUColumn = New ModelColumn(Of String, String)("K000_USERZU", model.USERZUColumn)
      Me.Columns.Add(_K000_USERZUColumn)

      ' UZÄNDERBAR comes before UZAUFBER, and DATUMÄN1 and USERÄN1 likewise precede DATUMZU and
      ' USERZU. This fits sorting Ä as AE, since AE precedes AU and ZU. Sorting by character code
      ' would put each of them after its plain-letter neighbours, because Ä has a higher code than
      ' A to Z. A new name with an umlaut therefore goes where its AE spelling would sort.
      _K000_UZÄNDERBARColumn = New ModelColumn(Of Int32, Int32)("K000_UZÄNDERBAR", model.UZÄNDERBARColumn)
      Me.Columns.Add(_K000_UZÄNDERBARColumn)

      _K000_UZAUFBERColumn = New ModelColumn(Of String, String)("K000_UZAUFBER", model.UZAUFBERColumn)
      Me.Columns.Add(_K000_UZAUFBERColumn)

      _K000_UZBLDVORColumn = New ModelColumn(Of String, String)("K000_UZBLDVOR", model.UZBLDVORColumn)
      Me.Columns.Add(_K000_UZBLDVORColumn)

      _K000_UZDELOPTColumn = New ModelColumn(Of Int32, Int32)("K000_UZDELOPT", model.UZDELOPTColumn)
      Me.Columns.Add(_K000_UZDELOPTColumn)

      ' Every entry whose name ends in LNG (ADRLNG, K499LNG, RGNRLNG, RGNRPZLNG and this UZLNG) is
      ' declared Double. ADRLNGKONTR, where LNG is followed by further letters, is Int32.
      _K000_UZLNGColumn = New ModelColumn(Of Double, Double)("K000_UZLNG", model.UZLNGColumn)
      Me.Columns.Add(_K000_UZLNGColumn)

      _K000_UZPUNIOPTColumn = New ModelColumn(Of Int32, Int32)("K000_UZPUNIOPT", model.UZPUNIOPTColumn)
      Me.Columns.Add(_K000_UZPUNIOPTColumn)

      _K000_V12NOCHNGColumn = New ModelColumn(Of Int32, Int32)("K000_V12NOCHNG", model.V12NOCHNGColumn)
      Me.Columns.Add(_K000_V12NOCHNGColumn)

      _K000_VERPROBColumn = New ModelColumn(Of Int32, Int32)("K000_VERPROB", model.VERPROBColumn)
      Me.Columns.Add(_K000_VERPROBColumn)

      _K000_VERPROBC16Column = New ModelColumn(Of Int32, Int32)("K000_VERPROBC16", model.VERPROBC16Column)
      Me.Columns.Add(_K000_VERPROBC16Column)

      _K000_VERPROBC17Column = New ModelColumn(Of Int32, Int32)("K000_VERPROBC17", model.VERPROBC17Column)
      Me.Columns.Add(_K000_VERPROBC17Column)

      _K000_WDOPTIONSColumn = New ModelColumn(Of String, String)("K000_WDOPTIONS", model.WDOPTIONSColumn)
      Me.Columns.Add(_K000_WDOPTIONSColumn)

      _K000_WKURSINRGColumn = New ModelColumn(Of Int32, Int32)("K000_WKURSINRG", model.WKURSINRGColumn)
      Me.Columns.Add(_K000_WKURSINRGColumn)

      _K000_WKURSLKOS2RGColumn = New ModelColumn(Of Int32, Int32)("K000_WKURSLKOS2RG", model.WKURSLKOS2RGColumn)
      Me.Columns.Add(_K000_WKURSLKOS2RGColumn)

      ' WPMDEFAULT closes the list. When this line has run, the method has added 250 columns to
      ' Me.Columns, one per entry. A K000Table column with no entry here gets no view column from
      ' this method. Exposing another source column takes a field, a construction with matching
      ' type arguments and an Add at its sorted place.
      _K000_WPMDEFAULTColumn = New ModelColumn(Of Int32, Int32)("K000_WPMDEFAULT", model.WPMDEFAULTColumn)
      Me.Columns.Add(_K000_WPMDEFAULTColumn)

    End Sub

#End Region

  End Class

End Namespace
