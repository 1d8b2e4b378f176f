' Builds the column set of the RENNETO model view from one main table and nineteen lookup tables,
' as the CreateColumns override of ModelView. Each typed table object is read by string key from
' _tables.Value and cast to its table type, so every key used below must already be present with
' an object of the matching type before CreateColumns runs. Each view column wraps one source
' table column and gets a name made of the table key, an underscore and the field name, plus
' Nothing, a zero literal of its type and an empty filter array. The view ends up with 46 RENNETO
' columns followed by 111 lookup columns, 157 in all.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.RENNETO
    Partial Public Class RENNETOView
        Inherits ObroFen.Data.Specialized.ModelView

#Region " CreateColumns "

        ''' <summary>
        ''' Builds every column of this view: first the RENNETO fields, then the value fields of the
        ''' nineteen lookup tables. Each column is kept in its own backing field and also added to
        ''' Columns, so both must refer to the same ModelColumn instance. Assigning a new instance
        ''' to a field without adding it leaves Columns holding the old one.
        ''' </summary>
        Protected Overrides Sub CreateColumns()

            ' The main table is fetched first and supplies every RENNETO_ column. CType on a
            ' reference type throws InvalidCastException when the stored object has another type,
            ' but it passes Nothing through unchanged. So a key that yields Nothing does not fail
            ' here; it fails with a NullReferenceException at the first tblRENNETO member access
            ' further down.
            Dim tblRENNETO As RENNETOTable = CType(_tables.Value("RENNETO"), RENNETOTable)
            ' Each lookup table is fetched the same way into its own local, and the groups below
            ' use only these locals. Because all casts run before any column is built, a wrongly
            ' typed entry stops the method before Columns is touched. A Nothing entry lets the
            ' earlier groups be added to Columns and fails only when that table's first column is
            ' constructed, which leaves a partly filled Columns.
            Dim tblABRCD As ABRCDTable = CType(_tables.Value("ABRCD"), ABRCDTable)
            Dim tblADRS As ADRSTable = CType(_tables.Value("ADRS"), ADRSTable)
            Dim tblBEAID As BEAIDTable = CType(_tables.Value("BEAID"), BEAIDTable)
            Dim tblBUTYP As BUTYPTable = CType(_tables.Value("BUTYP"), BUTYPTable)
            Dim tblEWSL As EWSLTable = CType(_tables.Value("EWSL"), EWSLTable)
            ' FOERDERAKTE has the widest field set of the lookup tables, VALUE1 through VALUE6
            ' besides the common fields, so its group below has eleven columns instead of five or
            ' six.
            Dim tblFOERDERAKTE As FOERDERAKTETable = CType(_tables.Value("FOERDERAKTE"), FOERDERAKTETable)
            Dim tblFWSL As FWSLTable = CType(_tables.Value("FWSL"), FWSLTable)
            Dim tblGEBONR As GEBONRTable = CType(_tables.Value("GEBONR"), GEBONRTable)
            Dim tblKOSTENSTELLE As KOSTENSTELLETable = CType(_tables.Value("KOSTENSTELLE"), KOSTENSTELLETable)
            Dim tblRGAUSGNR As RGAUSGNRTable = CType(_tables.Value("RGAUSGNR"), RGAUSGNRTable)
            ' STATUS is the only lookup table whose group mixes types: its VALUE4 field is bound
            ' as Double, while every other lookup column in this method is String.
            Dim tblSTATUS As STATUSTable = CType(_tables.Value("STATUS"), STATUSTable)
            Dim tblUZ As UZTable = CType(_tables.Value("UZ"), UZTable)
            Dim tblVAKTE As VAKTETable = CType(_tables.Value("VAKTE"), VAKTETable)
            ' The key strings for this table and the next differ in one letter, N versus T. The
            ' variable name, the key string and the cast type have to be changed together if
            ' either of them is renamed.
            Dim tblWBELASTENUID As WBELASTENUIDTable = CType(_tables.Value("WBELASTENUID"), WBELASTENUIDTable)
            Dim tblWBELASTETUID As WBELASTETUIDTable = CType(_tables.Value("WBELASTETUID"), WBELASTETUIDTable)
            ' WBELSTSL is a separate key despite sharing the WBEL prefix with the two tables
            ' above. Its group has no VALUE1 column.
            Dim tblWBELSTSL As WBELSTSLTable = CType(_tables.Value("WBELSTSL"), WBELSTSLTable)
            Dim tblZHLART As ZHLARTTable = CType(_tables.Value("ZHLART"), ZHLARTTable)
            Dim tblZHLLSTNR As ZHLLSTNRTable = CType(_tables.Value("ZHLLSTNR"), ZHLLSTNRTable)
            ' The lookup tables are fetched in alphabetical order after RENNETO, and the column
            ' groups below follow the same order. Keeping both lists in step makes a missing table
            ' or group easy to spot.
            Dim tblZHLVERANLUID As ZHLVERANLUIDTable = CType(_tables.Value("ZHLVERANLUID"), ZHLVERANLUIDTable)

            ' Every column follows one pattern. The backing field gets a new ModelColumn whose two
            ' type arguments are the same .NET type. The first argument is the view name, table
            ' key plus underscore plus field name, and the second is the matching column object of
            ' the typed table. Then come Nothing, the zero value of that type and a filter array.
            ' Example: field ANSICHTJ03KURZ of tblRENNETO becomes the view column
            ' RENNETO_ANSICHTJ03KURZ, held in _RENNETO_ANSICHTJ03KURZColumn, typed Integer and
            ' given 0.
            _RENNETO_ANSICHTJ03KURZColumn = New ModelColumn(Of Integer, Integer)("RENNETO_ANSICHTJ03KURZ", tblRENNETO.ANSICHTJ03KURZColumn, Nothing, 0, New ModelColumnFilter() {})
            ' The Add follows the assignment directly, so Columns receives exactly the instance
            ' just stored in the field. Removing an Add line leaves the field set but keeps that
            ' column out of Columns, and reordering Add lines changes the positions of columns in
            ' Columns.
            Columns.Add(_RENNETO_ANSICHTJ03KURZColumn)
            ' Every call builds its own New ModelColumnFilter() {}, a zero-length array, so no two
            ' columns share one filter array instance. Giving one column filters means editing
            ' only its own array literal.
            _RENNETO_AUSTEILKOSColumn = New ModelColumn(Of Integer, Integer)("RENNETO_AUSTEILKOS", tblRENNETO.AUSTEILKOSColumn, Nothing, 0, New ModelColumnFilter() {})
            Columns.Add(_RENNETO_AUSTEILKOSColumn)
            _RENNETO_AUSTEILVAKTEColumn = New ModelColumn(Of Integer, Integer)("RENNETO_AUSTEILVAKTE", tblRENNETO.AUSTEILVAKTEColumn, Nothing, 0, New ModelColumnFilter() {})
            Columns.Add(_RENNETO_AUSTEILVAKTEColumn)
            ' Decimal columns pass 0D. The D suffix types the literal as Decimal, matching the
            ' type arguments, so no conversion from Integer takes place.
            _RENNETO_BANKSPESENColumn = New ModelColumn(Of Decimal, Decimal)("RENNETO_BANKSPESEN", tblRENNETO.BANKSPESENColumn, Nothing, 0D, New ModelColumnFilter() {})
            Columns.Add(_RENNETO_BANKSPESENColumn)
            _RENNETO_BEAZTColumn = New ModelColumn(Of Decimal, Decimal)("RENNETO_BEAZT", tblRENNETO.BEAZTColumn, Nothing, 0D, New ModelColumnFilter() {})
            Columns.Add(_RENNETO_BEAZTColumn)
            ' String columns pass Nothing as the fourth argument, which for String is a null
            ' reference.
            _RENNETO_BEMERKUNGColumn = New ModelColumn(Of String, String)("RENNETO_BEMERKUNG", tblRENNETO.BEMERKUNGColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_RENNETO_BEMERKUNGColumn)
            _RENNETO_BEZDATSEGColumn = New ModelColumn(Of String, String)("RENNETO_BEZDATSEG", tblRENNETO.BEZDATSEGColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_RENNETO_BEZDATSEGColumn)
            _RENNETO_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("RENNETO_BEZEICHNUNG", tblRENNETO.BEZEICHNUNGColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_RENNETO_BEZEICHNUNGColumn)
            ' The type of a RENNETO column cannot be read from its name. BRUTTOAUFT here is
            ' Integer with 0, while WBELBRUTTO further down is Decimal with 0D. Each line must
            ' carry the type of its own table column.
            _RENNETO_BRUTTOAUFTColumn = New ModelColumn(Of Integer, Integer)("RENNETO_BRUTTOAUFT", tblRENNETO.BRUTTOAUFTColumn, Nothing, 0, New ModelColumnFilter() {})
            Columns.Add(_RENNETO_BRUTTOAUFTColumn)
            ' For Date columns Nothing converts to the default Date value, midnight on 1 January
            ' 0001 (Date.MinValue), because Date is a value type, so no null is passed. The Ä
            ' appears in the field name, the name string and the table column alike. Writing AE in
            ' the string alone would give a view column name that no longer matches its field.
            _RENNETO_DATUMÄN1Column = New ModelColumn(Of Date, Date)("RENNETO_DATUMÄN1", tblRENNETO.DATUMÄN1Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_RENNETO_DATUMÄN1Column)
            _RENNETO_DATUMÄN2Column = New ModelColumn(Of Date, Date)("RENNETO_DATUMÄN2", tblRENNETO.DATUMÄN2Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_RENNETO_DATUMÄN2Column)
            _RENNETO_DATUMÄN3Column = New ModelColumn(Of Date, Date)("RENNETO_DATUMÄN3", tblRENNETO.DATUMÄN3Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_RENNETO_DATUMÄN3Column)
            ' DATUMZU completes the date group. DATUMÄN1 to DATUMÄN3 and DATUMZU all use Date with
            ' Nothing, so all four pass Date.MinValue.
            _RENNETO_DATUMZUColumn = New ModelColumn(Of Date, Date)("RENNETO_DATUMZU", tblRENNETO.DATUMZUColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_RENNETO_DATUMZUColumn)
            ' Double columns pass 0R. The R suffix makes the literal a Double, the exact type
            ' argument, for the FAKTOR pair here and the KURS pair below.
            _RENNETO_FAKTORNACHEUROColumn = New ModelColumn(Of Double, Double)("RENNETO_FAKTORNACHEURO", tblRENNETO.FAKTORNACHEUROColumn, Nothing, 0R, New ModelColumnFilter() {})
            Columns.Add(_RENNETO_FAKTORNACHEUROColumn)
            _RENNETO_FAKTORVONEUROColumn = New ModelColumn(Of Double, Double)("RENNETO_FAKTORVONEURO", tblRENNETO.FAKTORVONEUROColumn, Nothing, 0R, New ModelColumnFilter() {})
            Columns.Add(_RENNETO_FAKTORVONEUROColumn)
            ' ISDEAKTIV and ISMUSTERMASKE are bound as Integer with 0, not as Boolean, so code
            ' reading these view columns receives numbers rather than True or False.
            _RENNETO_ISDEAKTIVColumn = New ModelColumn(Of Integer, Integer)("RENNETO_ISDEAKTIV", tblRENNETO.ISDEAKTIVColumn, Nothing, 0, New ModelColumnFilter() {})
            Columns.Add(_RENNETO_ISDEAKTIVColumn)
            _RENNETO_ISMUSTERMASKEColumn = New ModelColumn(Of Integer, Integer)("RENNETO_ISMUSTERMASKE", tblRENNETO.ISMUSTERMASKEColumn, Nothing, 0, New ModelColumnFilter() {})
            Columns.Add(_RENNETO_ISMUSTERMASKEColumn)
            _RENNETO_KSLBETRAGColumn = New ModelColumn(Of Decimal, Decimal)("RENNETO_KSLBETRAG", tblRENNETO.KSLBETRAGColumn, Nothing, 0D, New ModelColumnFilter() {})
            Columns.Add(_RENNETO_KSLBETRAGColumn)
            ' KURSNACHEURO and KURSVONEURO repeat the Double pattern of the FAKTOR pair. The four
            ' lines differ only in their names, so a copied line needs its field, its name string
            ' and its table column changed together.
            _RENNETO_KURSNACHEUROColumn = New ModelColumn(Of Double, Double)("RENNETO_KURSNACHEURO", tblRENNETO.KURSNACHEUROColumn, Nothing, 0R, New ModelColumnFilter() {})
            Columns.Add(_RENNETO_KURSNACHEUROColumn)
            _RENNETO_KURSVONEUROColumn = New ModelColumn(Of Double, Double)("RENNETO_KURSVONEURO", tblRENNETO.KURSVONEUROColumn, Nothing, 0R, New ModelColumnFilter() {})
            Columns.Add(_RENNETO_KURSVONEUROColumn)
            ' LEISTART is String, between the Double KURS pair and the Integer NICHTWBELASTEN.
            ' Neighbouring lines take different types here, so they cannot be copied without
            ' changing the type arguments and the fourth argument.
            _RENNETO_LEISTARTColumn = New ModelColumn(Of String, String)("RENNETO_LEISTART", tblRENNETO.LEISTARTColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_RENNETO_LEISTARTColumn)
            ' NICHTWBELASTEN is an Integer column separate from WBELASTEN further down. Both names
            ' contain WBELASTEN, so a text search for that name finds both.
            _RENNETO_NICHTWBELASTENColumn = New ModelColumn(Of Integer, Integer)("RENNETO_NICHTWBELASTEN", tblRENNETO.NICHTWBELASTENColumn, Nothing, 0, New ModelColumnFilter() {})
            Columns.Add(_RENNETO_NICHTWBELASTENColumn)
            ' PKEY is built exactly like any other String column, with Nothing and no filters, as
            ' is STOBEZPKEY below. No key handling happens in this method.
            _RENNETO_PKEYColumn = New ModelColumn(Of String, String)("RENNETO_PKEY", tblRENNETO.PKEYColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_RENNETO_PKEYColumn)
            ' RGDATUM is a Date column, but RGDATUMVORG two lines below is a String column despite
            ' the shared prefix. The two therefore take different type arguments and different
            ' fourth arguments.
            _RENNETO_RGDATUMColumn = New ModelColumn(Of Date, Date)("RENNETO_RGDATUM", tblRENNETO.RGDATUMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_RENNETO_RGDATUMColumn)
            _RENNETO_RGDATUMVORGColumn = New ModelColumn(Of String, String)("RENNETO_RGDATUMVORG", tblRENNETO.RGDATUMVORGColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_RENNETO_RGDATUMVORGColumn)
            _RENNETO_RGEINGNRColumn = New ModelColumn(Of String, String)("RENNETO_RGEINGNR", tblRENNETO.RGEINGNRColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_RENNETO_RGEINGNRColumn)
            _RENNETO_STOBEZPKEYColumn = New ModelColumn(Of String, String)("RENNETO_STOBEZPKEY", tblRENNETO.STOBEZPKEYColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_RENNETO_STOBEZPKEYColumn)
            ' STORNIERT and STORNO are two separate Integer columns with 0. Their names differ
            ' only in the ending, so the field, the string and the table column must be checked
            ' together when either is edited.
            _RENNETO_STORNIERTColumn = New ModelColumn(Of Integer, Integer)("RENNETO_STORNIERT", tblRENNETO.STORNIERTColumn, Nothing, 0, New ModelColumnFilter() {})
            Columns.Add(_RENNETO_STORNIERTColumn)
            _RENNETO_STORNOColumn = New ModelColumn(Of Integer, Integer)("RENNETO_STORNO", tblRENNETO.STORNOColumn, Nothing, 0, New ModelColumnFilter() {})
            Columns.Add(_RENNETO_STORNOColumn)
            ' STUNDENSATZ is Decimal with 0D, like BANKSPESEN, BEAZT and KSLBETRAG above.
            _RENNETO_STUNDENSATZColumn = New ModelColumn(Of Decimal, Decimal)("RENNETO_STUNDENSATZ", tblRENNETO.STUNDENSATZColumn, Nothing, 0D, New ModelColumnFilter() {})
            Columns.Add(_RENNETO_STUNDENSATZColumn)
            _RENNETO_TAXKYColumn = New ModelColumn(Of String, String)("RENNETO_TAXKY", tblRENNETO.TAXKYColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_RENNETO_TAXKYColumn)
            ' The three USERÄN columns use Ä in the field, the string and the table column alike,
            ' as the DATUMÄN columns do. USERZU completes this String group.
            _RENNETO_USERÄN1Column = New ModelColumn(Of String, String)("RENNETO_USERÄN1", tblRENNETO.USERÄN1Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_RENNETO_USERÄN1Column)
            _RENNETO_USERÄN2Column = New ModelColumn(Of String, String)("RENNETO_USERÄN2", tblRENNETO.USERÄN2Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_RENNETO_USERÄN2Column)
            _RENNETO_USERÄN3Column = New ModelColumn(Of String, String)("RENNETO_USERÄN3", tblRENNETO.USERÄN3Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_RENNETO_USERÄN3Column)
            _RENNETO_USERZUColumn = New ModelColumn(Of String, String)("RENNETO_USERZU", tblRENNETO.USERZUColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_RENNETO_USERZUColumn)
            ' USTBETR is bound as Integer, while the WBELMWST and WBELNETTO columns below are
            ' Decimal.
            _RENNETO_USTBETRColumn = New ModelColumn(Of Integer, Integer)("RENNETO_USTBETR", tblRENNETO.USTBETRColumn, Nothing, 0, New ModelColumnFilter() {})
            Columns.Add(_RENNETO_USTBETRColumn)
            ' WBELASTEN and WBELASTET each pair an Integer column with a Date column ending in DT,
            ' Integer first. The two pairs differ only in the N or T before that ending, like the
            ' lookup tables WBELASTENUID and WBELASTETUID.
            _RENNETO_WBELASTENColumn = New ModelColumn(Of Integer, Integer)("RENNETO_WBELASTEN", tblRENNETO.WBELASTENColumn, Nothing, 0, New ModelColumnFilter() {})
            Columns.Add(_RENNETO_WBELASTENColumn)
            _RENNETO_WBELASTENDTColumn = New ModelColumn(Of Date, Date)("RENNETO_WBELASTENDT", tblRENNETO.WBELASTENDTColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_RENNETO_WBELASTENDTColumn)
            _RENNETO_WBELASTETColumn = New ModelColumn(Of Integer, Integer)("RENNETO_WBELASTET", tblRENNETO.WBELASTETColumn, Nothing, 0, New ModelColumnFilter() {})
            Columns.Add(_RENNETO_WBELASTETColumn)
            _RENNETO_WBELASTETDTColumn = New ModelColumn(Of Date, Date)("RENNETO_WBELASTETDT", tblRENNETO.WBELASTETDTColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_RENNETO_WBELASTETDTColumn)
            ' The three WBEL amount columns, WBELBRUTTO, WBELMWST and WBELNETTO, are all Decimal
            ' with 0D.
            _RENNETO_WBELBRUTTOColumn = New ModelColumn(Of Decimal, Decimal)("RENNETO_WBELBRUTTO", tblRENNETO.WBELBRUTTOColumn, Nothing, 0D, New ModelColumnFilter() {})
            Columns.Add(_RENNETO_WBELBRUTTOColumn)
            _RENNETO_WBELMWSTColumn = New ModelColumn(Of Decimal, Decimal)("RENNETO_WBELMWST", tblRENNETO.WBELMWSTColumn, Nothing, 0D, New ModelColumnFilter() {})
            Columns.Add(_RENNETO_WBELMWSTColumn)
            _RENNETO_WBELNETTOColumn = New ModelColumn(Of Decimal, Decimal)("RENNETO_WBELNETTO", tblRENNETO.WBELNETTOColumn, Nothing, 0D, New ModelColumnFilter() {})
            Columns.Add(_RENNETO_WBELNETTOColumn)
            ' ZHLFAELLDT is a Date column. The ZHLVERANL pair that follows repeats the
            ' Integer-then-Date layout of the WBELASTEN pairs.
            _RENNETO_ZHLFAELLDTColumn = New ModelColumn(Of Date, Date)("RENNETO_ZHLFAELLDT", tblRENNETO.ZHLFAELLDTColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_RENNETO_ZHLFAELLDTColumn)
            _RENNETO_ZHLVERANLColumn = New ModelColumn(Of Integer, Integer)("RENNETO_ZHLVERANL", tblRENNETO.ZHLVERANLColumn, Nothing, 0, New ModelColumnFilter() {})
            Columns.Add(_RENNETO_ZHLVERANLColumn)
            _RENNETO_ZHLVERANLDTColumn = New ModelColumn(Of Date, Date)("RENNETO_ZHLVERANLDT", tblRENNETO.ZHLVERANLDTColumn, Nothing, Nothing, New ModelColumnFilter() {})
            ' This Add ends the 46 RENNETO columns. Everything after it comes from the lookup
            ' tables, so the RENNETO columns take the first 46 positions in Columns.
            Columns.Add(_RENNETO_ZHLVERANLDTColumn)
            ' The lookup groups start here, in the same order as the table locals. Each group
            ' draws on one table local only and uses that table's key as its prefix; for example
            ' tblABRCD.VALUEDBColumn becomes ABRCD_VALUEDB in _ABRCD_VALUEDBColumn. All lookup
            ' columns are String with Nothing, except STATUS_VALUE4.
            _ABRCD_VALUEColumn = New ModelColumn(Of String, String)("ABRCD_VALUE", tblABRCD.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ABRCD_VALUEColumn)
            ' VALUE1 exists only in some groups: ABRCD, BEAID, WBELASTENUID, WBELASTETUID and
            ' ZHLVERANLUID have it, and FOERDERAKTE and STATUS also have higher numbered fields.
            ' In each group it comes right after VALUE and before VALUEDB.
            _ABRCD_VALUE1Column = New ModelColumn(Of String, String)("ABRCD_VALUE1", tblABRCD.VALUE1Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ABRCD_VALUE1Column)
            _ABRCD_VALUEDBColumn = New ModelColumn(Of String, String)("ABRCD_VALUEDB", tblABRCD.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ABRCD_VALUEDBColumn)
            _ABRCD_VALUEFICColumn = New ModelColumn(Of String, String)("ABRCD_VALUEFIC", tblABRCD.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ABRCD_VALUEFICColumn)
            _ABRCD_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ABRCD_VALUEINFOCONDPARAM", tblABRCD.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ABRCD_VALUEINFOCONDPARAMColumn)
            _ABRCD_VALUEQMODEColumn = New ModelColumn(Of String, String)("ABRCD_VALUEQMODE", tblABRCD.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ABRCD_VALUEQMODEColumn)
            ' ADRS has no VALUE1, so its group holds the common five: VALUE, VALUEDB, VALUEFIC,
            ' VALUEINFOCONDPARAM and VALUEQMODE, in that order. Adding a field to a group takes a
            ' new backing field, a construction line and an Add line together.
            _ADRS_VALUEColumn = New ModelColumn(Of String, String)("ADRS_VALUE", tblADRS.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ADRS_VALUEColumn)
            _ADRS_VALUEDBColumn = New ModelColumn(Of String, String)("ADRS_VALUEDB", tblADRS.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ADRS_VALUEDBColumn)
            _ADRS_VALUEFICColumn = New ModelColumn(Of String, String)("ADRS_VALUEFIC", tblADRS.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ADRS_VALUEFICColumn)
            _ADRS_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ADRS_VALUEINFOCONDPARAM", tblADRS.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ADRS_VALUEINFOCONDPARAMColumn)
            _ADRS_VALUEQMODEColumn = New ModelColumn(Of String, String)("ADRS_VALUEQMODE", tblADRS.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ADRS_VALUEQMODEColumn)
            ' BEAID repeats the six-column layout of ABRCD with VALUE1. Only the prefix in the
            ' field, the string and the table local changes.
            _BEAID_VALUEColumn = New ModelColumn(Of String, String)("BEAID_VALUE", tblBEAID.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_BEAID_VALUEColumn)
            _BEAID_VALUE1Column = New ModelColumn(Of String, String)("BEAID_VALUE1", tblBEAID.VALUE1Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_BEAID_VALUE1Column)
            _BEAID_VALUEDBColumn = New ModelColumn(Of String, String)("BEAID_VALUEDB", tblBEAID.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_BEAID_VALUEDBColumn)
            _BEAID_VALUEFICColumn = New ModelColumn(Of String, String)("BEAID_VALUEFIC", tblBEAID.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_BEAID_VALUEFICColumn)
            _BEAID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BEAID_VALUEINFOCONDPARAM", tblBEAID.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_BEAID_VALUEINFOCONDPARAMColumn)
            _BEAID_VALUEQMODEColumn = New ModelColumn(Of String, String)("BEAID_VALUEQMODE", tblBEAID.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_BEAID_VALUEQMODEColumn)
            ' BUTYP, EWSL, FWSL, GEBONR, KOSTENSTELLE and RGAUSGNR each follow the five-column
            ' layout with no numbered field.
            _BUTYP_VALUEColumn = New ModelColumn(Of String, String)("BUTYP_VALUE", tblBUTYP.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_BUTYP_VALUEColumn)
            _BUTYP_VALUEDBColumn = New ModelColumn(Of String, String)("BUTYP_VALUEDB", tblBUTYP.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_BUTYP_VALUEDBColumn)
            _BUTYP_VALUEFICColumn = New ModelColumn(Of String, String)("BUTYP_VALUEFIC", tblBUTYP.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_BUTYP_VALUEFICColumn)
            _BUTYP_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BUTYP_VALUEINFOCONDPARAM", tblBUTYP.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_BUTYP_VALUEINFOCONDPARAMColumn)
            _BUTYP_VALUEQMODEColumn = New ModelColumn(Of String, String)("BUTYP_VALUEQMODE", tblBUTYP.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_BUTYP_VALUEQMODEColumn)
            _EWSL_VALUEColumn = New ModelColumn(Of String, String)("EWSL_VALUE", tblEWSL.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_EWSL_VALUEColumn)
            _EWSL_VALUEDBColumn = New ModelColumn(Of String, String)("EWSL_VALUEDB", tblEWSL.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_EWSL_VALUEDBColumn)
            _EWSL_VALUEFICColumn = New ModelColumn(Of String, String)("EWSL_VALUEFIC", tblEWSL.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_EWSL_VALUEFICColumn)
            _EWSL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("EWSL_VALUEINFOCONDPARAM", tblEWSL.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_EWSL_VALUEINFOCONDPARAMColumn)
            _EWSL_VALUEQMODEColumn = New ModelColumn(Of String, String)("EWSL_VALUEQMODE", tblEWSL.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_EWSL_VALUEQMODEColumn)
            ' FOERDERAKTE has eleven columns: VALUE, then VALUE1 through VALUE6 in numeric order,
            ' then the common four.
            _FOERDERAKTE_VALUEColumn = New ModelColumn(Of String, String)("FOERDERAKTE_VALUE", tblFOERDERAKTE.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FOERDERAKTE_VALUEColumn)
            _FOERDERAKTE_VALUE1Column = New ModelColumn(Of String, String)("FOERDERAKTE_VALUE1", tblFOERDERAKTE.VALUE1Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FOERDERAKTE_VALUE1Column)
            _FOERDERAKTE_VALUE2Column = New ModelColumn(Of String, String)("FOERDERAKTE_VALUE2", tblFOERDERAKTE.VALUE2Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FOERDERAKTE_VALUE2Column)
            _FOERDERAKTE_VALUE3Column = New ModelColumn(Of String, String)("FOERDERAKTE_VALUE3", tblFOERDERAKTE.VALUE3Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FOERDERAKTE_VALUE3Column)
            _FOERDERAKTE_VALUE4Column = New ModelColumn(Of String, String)("FOERDERAKTE_VALUE4", tblFOERDERAKTE.VALUE4Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FOERDERAKTE_VALUE4Column)
            _FOERDERAKTE_VALUE5Column = New ModelColumn(Of String, String)("FOERDERAKTE_VALUE5", tblFOERDERAKTE.VALUE5Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FOERDERAKTE_VALUE5Column)
            _FOERDERAKTE_VALUE6Column = New ModelColumn(Of String, String)("FOERDERAKTE_VALUE6", tblFOERDERAKTE.VALUE6Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FOERDERAKTE_VALUE6Column)
            ' After the numbered fields the group returns to the common tail of VALUEDB, VALUEFIC,
            ' VALUEINFOCONDPARAM and VALUEQMODE, in the same order as every other group.
            _FOERDERAKTE_VALUEDBColumn = New ModelColumn(Of String, String)("FOERDERAKTE_VALUEDB", tblFOERDERAKTE.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FOERDERAKTE_VALUEDBColumn)
            _FOERDERAKTE_VALUEFICColumn = New ModelColumn(Of String, String)("FOERDERAKTE_VALUEFIC", tblFOERDERAKTE.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FOERDERAKTE_VALUEFICColumn)
            _FOERDERAKTE_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FOERDERAKTE_VALUEINFOCONDPARAM", tblFOERDERAKTE.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FOERDERAKTE_VALUEINFOCONDPARAMColumn)
            _FOERDERAKTE_VALUEQMODEColumn = New ModelColumn(Of String, String)("FOERDERAKTE_VALUEQMODE", tblFOERDERAKTE.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FOERDERAKTE_VALUEQMODEColumn)
            _FWSL_VALUEColumn = New ModelColumn(Of String, String)("FWSL_VALUE", tblFWSL.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FWSL_VALUEColumn)
            _FWSL_VALUEDBColumn = New ModelColumn(Of String, String)("FWSL_VALUEDB", tblFWSL.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FWSL_VALUEDBColumn)
            _FWSL_VALUEFICColumn = New ModelColumn(Of String, String)("FWSL_VALUEFIC", tblFWSL.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FWSL_VALUEFICColumn)
            _FWSL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FWSL_VALUEINFOCONDPARAM", tblFWSL.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FWSL_VALUEINFOCONDPARAMColumn)
            _FWSL_VALUEQMODEColumn = New ModelColumn(Of String, String)("FWSL_VALUEQMODE", tblFWSL.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FWSL_VALUEQMODEColumn)
            _GEBONR_VALUEColumn = New ModelColumn(Of String, String)("GEBONR_VALUE", tblGEBONR.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_GEBONR_VALUEColumn)
            _GEBONR_VALUEDBColumn = New ModelColumn(Of String, String)("GEBONR_VALUEDB", tblGEBONR.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_GEBONR_VALUEDBColumn)
            _GEBONR_VALUEFICColumn = New ModelColumn(Of String, String)("GEBONR_VALUEFIC", tblGEBONR.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_GEBONR_VALUEFICColumn)
            _GEBONR_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("GEBONR_VALUEINFOCONDPARAM", tblGEBONR.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_GEBONR_VALUEINFOCONDPARAMColumn)
            _GEBONR_VALUEQMODEColumn = New ModelColumn(Of String, String)("GEBONR_VALUEQMODE", tblGEBONR.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_GEBONR_VALUEQMODEColumn)
            _KOSTENSTELLE_VALUEColumn = New ModelColumn(Of String, String)("KOSTENSTELLE_VALUE", tblKOSTENSTELLE.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_KOSTENSTELLE_VALUEColumn)
            _KOSTENSTELLE_VALUEDBColumn = New ModelColumn(Of String, String)("KOSTENSTELLE_VALUEDB", tblKOSTENSTELLE.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_KOSTENSTELLE_VALUEDBColumn)
            _KOSTENSTELLE_VALUEFICColumn = New ModelColumn(Of String, String)("KOSTENSTELLE_VALUEFIC", tblKOSTENSTELLE.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_KOSTENSTELLE_VALUEFICColumn)
            _KOSTENSTELLE_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("KOSTENSTELLE_VALUEINFOCONDPARAM", tblKOSTENSTELLE.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_KOSTENSTELLE_VALUEINFOCONDPARAMColumn)
            _KOSTENSTELLE_VALUEQMODEColumn = New ModelColumn(Of String, String)("KOSTENSTELLE_VALUEQMODE", tblKOSTENSTELLE.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_KOSTENSTELLE_VALUEQMODEColumn)
            _RGAUSGNR_VALUEColumn = New ModelColumn(Of String, String)("RGAUSGNR_VALUE", tblRGAUSGNR.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_RGAUSGNR_VALUEColumn)
            _RGAUSGNR_VALUEDBColumn = New ModelColumn(Of String, String)("RGAUSGNR_VALUEDB", tblRGAUSGNR.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_RGAUSGNR_VALUEDBColumn)
            _RGAUSGNR_VALUEFICColumn = New ModelColumn(Of String, String)("RGAUSGNR_VALUEFIC", tblRGAUSGNR.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_RGAUSGNR_VALUEFICColumn)
            _RGAUSGNR_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RGAUSGNR_VALUEINFOCONDPARAM", tblRGAUSGNR.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_RGAUSGNR_VALUEINFOCONDPARAMColumn)
            _RGAUSGNR_VALUEQMODEColumn = New ModelColumn(Of String, String)("RGAUSGNR_VALUEQMODE", tblRGAUSGNR.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_RGAUSGNR_VALUEQMODEColumn)
            ' STATUS has ten columns: VALUE, VALUE1 through VALUE5 and the common four. Only
            ' VALUE4 departs from the String pattern.
            _STATUS_VALUEColumn = New ModelColumn(Of String, String)("STATUS_VALUE", tblSTATUS.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_STATUS_VALUEColumn)
            _STATUS_VALUE1Column = New ModelColumn(Of String, String)("STATUS_VALUE1", tblSTATUS.VALUE1Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_STATUS_VALUE1Column)
            _STATUS_VALUE2Column = New ModelColumn(Of String, String)("STATUS_VALUE2", tblSTATUS.VALUE2Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_STATUS_VALUE2Column)
            _STATUS_VALUE3Column = New ModelColumn(Of String, String)("STATUS_VALUE3", tblSTATUS.VALUE3Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_STATUS_VALUE3Column)
            ' STATUS_VALUE4 is bound as Double with 0R, the only non-String lookup column in this
            ' method. Copying a neighbouring line to add a field here would bring in String and
            ' Nothing, so the type arguments and the literal have to be set from the table
            ' column's type.
            _STATUS_VALUE4Column = New ModelColumn(Of Double, Double)("STATUS_VALUE4", tblSTATUS.VALUE4Column, Nothing, 0R, New ModelColumnFilter() {})
            Columns.Add(_STATUS_VALUE4Column)
            _STATUS_VALUE5Column = New ModelColumn(Of String, String)("STATUS_VALUE5", tblSTATUS.VALUE5Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_STATUS_VALUE5Column)
            _STATUS_VALUEDBColumn = New ModelColumn(Of String, String)("STATUS_VALUEDB", tblSTATUS.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_STATUS_VALUEDBColumn)
            _STATUS_VALUEFICColumn = New ModelColumn(Of String, String)("STATUS_VALUEFIC", tblSTATUS.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_STATUS_VALUEFICColumn)
            _STATUS_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("STATUS_VALUEINFOCONDPARAM", tblSTATUS.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_STATUS_VALUEINFOCONDPARAMColumn)
            _STATUS_VALUEQMODEColumn = New ModelColumn(Of String, String)("STATUS_VALUEQMODE", tblSTATUS.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_STATUS_VALUEQMODEColumn)
            ' UZ and VAKTE return to the five-column String layout.
            _UZ_VALUEColumn = New ModelColumn(Of String, String)("UZ_VALUE", tblUZ.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_UZ_VALUEColumn)
            _UZ_VALUEDBColumn = New ModelColumn(Of String, String)("UZ_VALUEDB", tblUZ.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_UZ_VALUEDBColumn)
            _UZ_VALUEFICColumn = New ModelColumn(Of String, String)("UZ_VALUEFIC", tblUZ.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_UZ_VALUEFICColumn)
            _UZ_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("UZ_VALUEINFOCONDPARAM", tblUZ.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_UZ_VALUEINFOCONDPARAMColumn)
            _UZ_VALUEQMODEColumn = New ModelColumn(Of String, String)("UZ_VALUEQMODE", tblUZ.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_UZ_VALUEQMODEColumn)
            _VAKTE_VALUEColumn = New ModelColumn(Of String, String)("VAKTE_VALUE", tblVAKTE.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_VAKTE_VALUEColumn)
            _VAKTE_VALUEDBColumn = New ModelColumn(Of String, String)("VAKTE_VALUEDB", tblVAKTE.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_VAKTE_VALUEDBColumn)
            _VAKTE_VALUEFICColumn = New ModelColumn(Of String, String)("VAKTE_VALUEFIC", tblVAKTE.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_VAKTE_VALUEFICColumn)
            _VAKTE_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VAKTE_VALUEINFOCONDPARAM", tblVAKTE.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_VAKTE_VALUEINFOCONDPARAMColumn)
            _VAKTE_VALUEQMODEColumn = New ModelColumn(Of String, String)("VAKTE_VALUEQMODE", tblVAKTE.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_VAKTE_VALUEQMODEColumn)
            ' WBELASTENUID and WBELASTETUID differ by one letter, like the RENNETO columns WBELASTEN
            ' and WBELASTET. Both tables expose the same field names with the same types. Swapping
            ' the two table variables in these lines would still compile and would attach the
            ' other table's values under these names.
            _WBELASTENUID_VALUEColumn = New ModelColumn(Of String, String)("WBELASTENUID_VALUE", tblWBELASTENUID.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            ' The WBELASTENUID group has six columns, including VALUE1, and uses only
            ' tblWBELASTENUID.
            Columns.Add(_WBELASTENUID_VALUEColumn)
            _WBELASTENUID_VALUE1Column = New ModelColumn(Of String, String)("WBELASTENUID_VALUE1", tblWBELASTENUID.VALUE1Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_WBELASTENUID_VALUE1Column)
            _WBELASTENUID_VALUEDBColumn = New ModelColumn(Of String, String)("WBELASTENUID_VALUEDB", tblWBELASTENUID.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_WBELASTENUID_VALUEDBColumn)
            _WBELASTENUID_VALUEFICColumn = New ModelColumn(Of String, String)("WBELASTENUID_VALUEFIC", tblWBELASTENUID.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_WBELASTENUID_VALUEFICColumn)
            _WBELASTENUID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("WBELASTENUID_VALUEINFOCONDPARAM", tblWBELASTENUID.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_WBELASTENUID_VALUEINFOCONDPARAMColumn)
            _WBELASTENUID_VALUEQMODEColumn = New ModelColumn(Of String, String)("WBELASTENUID_VALUEQMODE", tblWBELASTENUID.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_WBELASTENUID_VALUEQMODEColumn)
            ' WBELASTETUID has the same six fields as WBELASTENUID. Here every name string starts
            ' with WBELASTETUID_, every table column comes from tblWBELASTETUID, and each line
            ' must keep the two in agreement.
            _WBELASTETUID_VALUEColumn = New ModelColumn(Of String, String)("WBELASTETUID_VALUE", tblWBELASTETUID.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_WBELASTETUID_VALUEColumn)
            _WBELASTETUID_VALUE1Column = New ModelColumn(Of String, String)("WBELASTETUID_VALUE1", tblWBELASTETUID.VALUE1Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_WBELASTETUID_VALUE1Column)
            _WBELASTETUID_VALUEDBColumn = New ModelColumn(Of String, String)("WBELASTETUID_VALUEDB", tblWBELASTETUID.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_WBELASTETUID_VALUEDBColumn)
            _WBELASTETUID_VALUEFICColumn = New ModelColumn(Of String, String)("WBELASTETUID_VALUEFIC", tblWBELASTETUID.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_WBELASTETUID_VALUEFICColumn)
            _WBELASTETUID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("WBELASTETUID_VALUEINFOCONDPARAM", tblWBELASTETUID.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_WBELASTETUID_VALUEINFOCONDPARAMColumn)
            _WBELASTETUID_VALUEQMODEColumn = New ModelColumn(Of String, String)("WBELASTETUID_VALUEQMODE", tblWBELASTETUID.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_WBELASTETUID_VALUEQMODEColumn)
            ' WBELSTSL is a separate five-column group. Its prefix shares the letters WBEL with
            ' the two groups above, but it uses a different table local.
            _WBELSTSL_VALUEColumn = New ModelColumn(Of String, String)("WBELSTSL_VALUE", tblWBELSTSL.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_WBELSTSL_VALUEColumn)
            _WBELSTSL_VALUEDBColumn = New ModelColumn(Of String, String)("WBELSTSL_VALUEDB", tblWBELSTSL.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_WBELSTSL_VALUEDBColumn)
            _WBELSTSL_VALUEFICColumn = New ModelColumn(Of String, String)("WBELSTSL_VALUEFIC", tblWBELSTSL.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_WBELSTSL_VALUEFICColumn)
            _WBELSTSL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("WBELSTSL_VALUEINFOCONDPARAM", tblWBELSTSL.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_WBELSTSL_VALUEINFOCONDPARAMColumn)
            _WBELSTSL_VALUEQMODEColumn = New ModelColumn(Of String, String)("WBELSTSL_VALUEQMODE", tblWBELSTSL.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_WBELSTSL_VALUEQMODEColumn)
            _ZHLART_VALUEColumn = New ModelColumn(Of String, String)("ZHLART_VALUE", tblZHLART.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ZHLART_VALUEColumn)
            _ZHLART_VALUEDBColumn = New ModelColumn(Of String, String)("ZHLART_VALUEDB", tblZHLART.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ZHLART_VALUEDBColumn)
            _ZHLART_VALUEFICColumn = New ModelColumn(Of String, String)("ZHLART_VALUEFIC", tblZHLART.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ZHLART_VALUEFICColumn)
            _ZHLART_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ZHLART_VALUEINFOCONDPARAM", tblZHLART.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ZHLART_VALUEINFOCONDPARAMColumn)
            _ZHLART_VALUEQMODEColumn = New ModelColumn(Of String, String)("ZHLART_VALUEQMODE", tblZHLART.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ZHLART_VALUEQMODEColumn)
            _ZHLLSTNR_VALUEColumn = New ModelColumn(Of String, String)("ZHLLSTNR_VALUE", tblZHLLSTNR.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ZHLLSTNR_VALUEColumn)
            _ZHLLSTNR_VALUEDBColumn = New ModelColumn(Of String, String)("ZHLLSTNR_VALUEDB", tblZHLLSTNR.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ZHLLSTNR_VALUEDBColumn)
            _ZHLLSTNR_VALUEFICColumn = New ModelColumn(Of String, String)("ZHLLSTNR_VALUEFIC", tblZHLLSTNR.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ZHLLSTNR_VALUEFICColumn)
            _ZHLLSTNR_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ZHLLSTNR_VALUEINFOCONDPARAM", tblZHLLSTNR.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ZHLLSTNR_VALUEINFOCONDPARAMColumn)
            _ZHLLSTNR_VALUEQMODEColumn = New ModelColumn(Of String, String)("ZHLLSTNR_VALUEQMODE", tblZHLLSTNR.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ZHLLSTNR_VALUEQMODEColumn)
            ' ZHLVERANLUID is the last table fetched and the last group built. Like the
            ' WBELASTENUID and WBELASTETUID groups, it has six columns including VALUE1.
            _ZHLVERANLUID_VALUEColumn = New ModelColumn(Of String, String)("ZHLVERANLUID_VALUE", tblZHLVERANLUID.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ZHLVERANLUID_VALUEColumn)
            _ZHLVERANLUID_VALUE1Column = New ModelColumn(Of String, String)("ZHLVERANLUID_VALUE1", tblZHLVERANLUID.VALUE1Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ZHLVERANLUID_VALUE1Column)
            _ZHLVERANLUID_VALUEDBColumn = New ModelColumn(Of String, String)("ZHLVERANLUID_VALUEDB", tblZHLVERANLUID.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ZHLVERANLUID_VALUEDBColumn)
            _ZHLVERANLUID_VALUEFICColumn = New ModelColumn(Of String, String)("ZHLVERANLUID_VALUEFIC", tblZHLVERANLUID.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ZHLVERANLUID_VALUEFICColumn)
            _ZHLVERANLUID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ZHLVERANLUID_VALUEINFOCONDPARAM", tblZHLVERANLUID.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ZHLVERANLUID_VALUEINFOCONDPARAMColumn)
            _ZHLVERANLUID_VALUEQMODEColumn = New ModelColumn(Of String, String)("ZHLVERANLUID_VALUEQMODE", tblZHLVERANLUID.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            ' After this Add the view holds 157 columns: 46 from RENNETO and 111 from the lookup
            ' tables. Nothing is returned; the method's result is the filled Columns collection
            ' together with the assigned backing fields.
            Columns.Add(_ZHLVERANLUID_VALUEQMODEColumn)
        End Sub

#End Region 'CreateColumns

    End Class 'RENNETOView

End Namespace
