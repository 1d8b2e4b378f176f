' Builds the column set of the TAXA model view by taking each participating table out of _tables
' by its string key and wrapping chosen columns of those tables in typed ModelColumn objects. Each
' ModelColumn is kept in its own backing field and also appended to the inherited Columns
' collection, so the field and the collection hold the same instance. The order of the Add calls
' sets the order of Columns: the TAXA columns come first, alphabetically, then the value columns
' of the related tables, also alphabetically by table key. Every key used here must already be
' present in _tables when this override runs.
Imports PO7DataClassLibrary.BaseTypes.P6.A38
Imports PO7DataClassLibrary.BaseTypes.P6.Adresse
Imports PO7DataClassLibrary.BaseTypes.P6.Arbeit
Imports PO7DataClassLibrary.BaseTypes.P6.Artikel
Imports PO7DataClassLibrary.BaseTypes.P6.Ausschreibung
Imports PO7DataClassLibrary.BaseTypes.P6.ELKTRSPRBACKEND
Imports PO7DataClassLibrary.BaseTypes.P6.ELKTSPRNACHHALTIGKEITTYP
Imports PO7DataClassLibrary.BaseTypes.P6.ELKVERBUCH
Imports PO7DataClassLibrary.BaseTypes.P6.FAALLE
Imports PO7DataClassLibrary.BaseTypes.P6.Gruppen
Imports PO7DataClassLibrary.BaseTypes.P6.GWMVERWBER
Imports PO7DataClassLibrary.BaseTypes.P6.JoinPartners
Imports PO7DataClassLibrary.BaseTypes.P6.KontierungsTabellen
Imports PO7DataClassLibrary.BaseTypes.P6.LogParameter
Imports PO7DataClassLibrary.BaseTypes.P6.Nachhaltigkeit
Imports PO7DataClassLibrary.BaseTypes.P6.RechnungsEingang
Imports PO7DataClassLibrary.BaseTypes.P6.Steuerkalkulation
Imports PO7DataClassLibrary.BaseTypes.P6.SteuerRendering
Imports PO7DataClassLibrary.BaseTypes.P6.Views
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Extensions.Data

Namespace BaseTypes.P6.TAXA
Partial Public Class TAXAView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Fills Columns from scratch in a fixed sequence. All table lookups happen first, and column
    ''' construction follows, because each ModelColumn constructor takes a column object exposed by
    ''' one of these local table references.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' The result of _tables.Value is assigned to a variable of a specific table type, so the
        ' entry stored under each key must be of that type. The TAXA table supplies the view's own
        ' data columns; the tables fetched after it supply only their VALUE-family columns further
        ' down.
        Dim TAXA As TAXATable = _tables.Value("TAXA")
        Dim AKTABRSTUFE As AKTABRSTUFETable = _tables.Value("AKTABRSTUFE")
        Dim BEASTATUS As BEASTATUSTable = _tables.Value("BEASTATUS")
        Dim LZTAKTIONID As LZTAKTIONIDTable = _tables.Value("LZTAKTIONID")
        Dim LZTAKTIONUID As LZTAKTIONUIDTable = _tables.Value("LZTAKTIONUID")
        Dim LZTREAKTIONID As LZTREAKTIONIDTable = _tables.Value("LZTREAKTIONID")
        Dim LZTREAKTIONUID As LZTREAKTIONUIDTable = _tables.Value("LZTREAKTIONUID")
        Dim NAMEAGANID As NAMEAGANIDTable = _tables.Value("NAMEAGANID")
        Dim NEXTAKTIONID As NEXTAKTIONIDTable = _tables.Value("NEXTAKTIONID")
        ' The type used here is the TAXANLASSTable nested inside TAXANLASSView, unlike the other
        ' locals, which use top-level table types. A change to that nested type or its column
        ' properties affects this view as well.
        Dim TAXANLASS As TAXANLASSView.TAXANLASSTable = _tables.Value("TAXANLASS")
        Dim TAXLDSL As TAXLDSLTable = _tables.Value("TAXLDSL")
        ' The key and the identifier are spelled with a Ü, so a key written with UE instead would
        ' be a different string and would not refer to this entry. The same spelling must be kept
        ' in the column names built from it near the end of the method.
        Dim TAXZHLÜBERPERS As TAXZHLÜBERPERSTable = _tables.Value("TAXZHLÜBERPERS")
        ' This lookup is the last one because UZ comes last alphabetically among the keys, and its
        ' columns are likewise added last.
        Dim UZ As UZTable = _tables.Value("UZ")

        ' Every ModelColumn here follows the same pattern: the first argument is the column name,
        ' formed as table key, underscore, then the table column's property name without the
        ' Column suffix; the second is the source column; the third is always Nothing; the fourth
        ' matches the value type; and the filter array is always empty. For example,
        ' TAXA.AMTAZColumn gives the name "TAXA_AMTAZ" and the field _TAXA_AMTAZColumn.
        _TAXA_AKFAMSLColumn = New ModelColumn(Of String, String)("TAXA_AKFAMSL", TAXA.AKFAMSLColumn, Nothing, Nothing, New ModelColumnFilter() {})
        ' Assigning the field before calling Add ensures that the backing field and the entry in
        ' Columns refer to the same object. Any code that reads the field after this method runs
        ' therefore sees the instance that was registered in the view.
        Columns.Add(_TAXA_AKFAMSLColumn)
        ' Date columns use Date.MinValue as the fourth argument, while String columns use Nothing.
        ' That argument follows the column's value type throughout the method. A new Date column
        ' should use the same pair (Of Date, Date) with Date.MinValue to stay consistent with the
        ' others.
        _TAXA_AKTFLLDATColumn = New ModelColumn(Of Date, Date)("TAXA_AKTFLLDAT", TAXA.AKTFLLDATColumn, Nothing, Date.MinValue, New ModelColumnFilter() {})
        Columns.Add(_TAXA_AKTFLLDATColumn)
        _TAXA_AMTAZColumn = New ModelColumn(Of String, String)("TAXA_AMTAZ", TAXA.AMTAZColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_TAXA_AMTAZColumn)
        _TAXA_BEMERKUNGColumn = New ModelColumn(Of String, String)("TAXA_BEMERKUNG", TAXA.BEMERKUNGColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_TAXA_BEMERKUNGColumn)
        ' The three DATUMÄN columns are numbered 1 to 3 and pair with the USERÄN1 to USERÄN3
        ' String columns further down. Both groups are added in numeric order, so their positions
        ' in Columns follow the same sequence.
        _TAXA_DATUMÄN1Column = New ModelColumn(Of Date, Date)("TAXA_DATUMÄN1", TAXA.DATUMÄN1Column, Nothing, Date.MinValue, New ModelColumnFilter() {})
        Columns.Add(_TAXA_DATUMÄN1Column)
        _TAXA_DATUMÄN2Column = New ModelColumn(Of Date, Date)("TAXA_DATUMÄN2", TAXA.DATUMÄN2Column, Nothing, Date.MinValue, New ModelColumnFilter() {})
        Columns.Add(_TAXA_DATUMÄN2Column)
        _TAXA_DATUMÄN3Column = New ModelColumn(Of Date, Date)("TAXA_DATUMÄN3", TAXA.DATUMÄN3Column, Nothing, Date.MinValue, New ModelColumnFilter() {})
        Columns.Add(_TAXA_DATUMÄN3Column)
        _TAXA_DATUMZUColumn = New ModelColumn(Of Date, Date)("TAXA_DATUMZU", TAXA.DATUMZUColumn, Nothing, Date.MinValue, New ModelColumnFilter() {})
        Columns.Add(_TAXA_DATUMZUColumn)
        _TAXA_DENREMINDACTIONColumn = New ModelColumn(Of String, String)("TAXA_DENREMINDACTION", TAXA.DENREMINDACTIONColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_TAXA_DENREMINDACTIONColumn)
        _TAXA_ISIMPREMINDERColumn = New ModelColumn(Of Integer, Integer)("TAXA_ISIMPREMINDER", TAXA.ISIMPREMINDERColumn, Nothing, 0I, New ModelColumnFilter() {})
        Columns.Add(_TAXA_ISIMPREMINDERColumn)
        _TAXA_ISMUSTERMASKEColumn = New ModelColumn(Of Integer, Integer)("TAXA_ISMUSTERMASKE", TAXA.ISMUSTERMASKEColumn, Nothing, 0I, New ModelColumnFilter() {})
        Columns.Add(_TAXA_ISMUSTERMASKEColumn)
        _TAXA_LANDSLColumn = New ModelColumn(Of String, String)("TAXA_LANDSL", TAXA.LANDSLColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_TAXA_LANDSLColumn)
        _TAXA_LZTAKTIONDTColumn = New ModelColumn(Of Date, Date)("TAXA_LZTAKTIONDT", TAXA.LZTAKTIONDTColumn, Nothing, Date.MinValue, New ModelColumnFilter() {})
        Columns.Add(_TAXA_LZTAKTIONDTColumn)
        _TAXA_LZTREAKTIONDTColumn = New ModelColumn(Of Date, Date)("TAXA_LZTREAKTIONDT", TAXA.LZTREAKTIONDTColumn, Nothing, Date.MinValue, New ModelColumnFilter() {})
        Columns.Add(_TAXA_LZTREAKTIONDTColumn)
        _TAXA_M07FLLDATColumn = New ModelColumn(Of Date, Date)("TAXA_M07FLLDAT", TAXA.M07FLLDATColumn, Nothing, Date.MinValue, New ModelColumnFilter() {})
        Columns.Add(_TAXA_M07FLLDATColumn)
        ' Decimal columns pass 0D, a Decimal literal. An untyped 0 would be an Integer literal,
        ' and the D suffix avoids a separate conversion. NETTOSTFREI, NETTOSTPFL and POSBETRAG
        ' follow the same pattern.
        _TAXA_MWSTBETRAGColumn = New ModelColumn(Of Decimal, Decimal)("TAXA_MWSTBETRAG", TAXA.MWSTBETRAGColumn, Nothing, 0D, New ModelColumnFilter() {})
        Columns.Add(_TAXA_MWSTBETRAGColumn)
        _TAXA_MWSTSLColumn = New ModelColumn(Of String, String)("TAXA_MWSTSL", TAXA.MWSTSLColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_TAXA_MWSTSLColumn)
        _TAXA_NAMEAGANColumn = New ModelColumn(Of String, String)("TAXA_NAMEAGAN", TAXA.NAMEAGANColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_TAXA_NAMEAGANColumn)
        _TAXA_NETTOSTFREIColumn = New ModelColumn(Of Decimal, Decimal)("TAXA_NETTOSTFREI", TAXA.NETTOSTFREIColumn, Nothing, 0D, New ModelColumnFilter() {})
        Columns.Add(_TAXA_NETTOSTFREIColumn)
        _TAXA_NETTOSTPFLColumn = New ModelColumn(Of Decimal, Decimal)("TAXA_NETTOSTPFL", TAXA.NETTOSTPFLColumn, Nothing, 0D, New ModelColumnFilter() {})
        Columns.Add(_TAXA_NETTOSTPFLColumn)
        _TAXA_NEXTAKTIONDTColumn = New ModelColumn(Of Date, Date)("TAXA_NEXTAKTIONDT", TAXA.NEXTAKTIONDTColumn, Nothing, Date.MinValue, New ModelColumnFilter() {})
        Columns.Add(_TAXA_NEXTAKTIONDTColumn)
        ' PKEY is added in its alphabetical position, between NEXTAKTIONDT and POSBETRAG, rather
        ' than first. Code that expects the key at index 0 of Columns would therefore not find it
        ' there; look it up through _TAXA_PKEYColumn or by the name "TAXA_PKEY" instead.
        _TAXA_PKEYColumn = New ModelColumn(Of String, String)("TAXA_PKEY", TAXA.PKEYColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_TAXA_PKEYColumn)
        _TAXA_POSBETRAGColumn = New ModelColumn(Of Decimal, Decimal)("TAXA_POSBETRAG", TAXA.POSBETRAGColumn, Nothing, 0D, New ModelColumnFilter() {})
        Columns.Add(_TAXA_POSBETRAGColumn)
        _TAXA_RGDATUMColumn = New ModelColumn(Of Date, Date)("TAXA_RGDATUM", TAXA.RGDATUMColumn, Nothing, Date.MinValue, New ModelColumnFilter() {})
        Columns.Add(_TAXA_RGDATUMColumn)
        _TAXA_RGKOTABLEEXTColumn = New ModelColumn(Of String, String)("TAXA_RGKOTABLEEXT", TAXA.RGKOTABLEEXTColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_TAXA_RGKOTABLEEXTColumn)
        _TAXA_RGWÄHRSLColumn = New ModelColumn(Of String, String)("TAXA_RGWÄHRSL", TAXA.RGWÄHRSLColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_TAXA_RGWÄHRSLColumn)
        _TAXA_STATUSAKTColumn = New ModelColumn(Of String, String)("TAXA_STATUSAKT", TAXA.STATUSAKTColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_TAXA_STATUSAKTColumn)
        _TAXA_STATUSDATColumn = New ModelColumn(Of Date, Date)("TAXA_STATUSDAT", TAXA.STATUSDATColumn, Nothing, Date.MinValue, New ModelColumnFilter() {})
        Columns.Add(_TAXA_STATUSDATColumn)
        _TAXA_STATUSSACHColumn = New ModelColumn(Of String, String)("TAXA_STATUSSACH", TAXA.STATUSSACHColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_TAXA_STATUSSACHColumn)
        _TAXA_STATUSUIDColumn = New ModelColumn(Of String, String)("TAXA_STATUSUID", TAXA.STATUSUIDColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_TAXA_STATUSUIDColumn)
        ' SUCHMONAT is a Date column like the other date fields and receives the same
        ' Date.MinValue fourth argument. Nothing in this method restricts its value to the start
        ' of a month.
        _TAXA_SUCHMONATColumn = New ModelColumn(Of Date, Date)("TAXA_SUCHMONAT", TAXA.SUCHMONATColumn, Nothing, Date.MinValue, New ModelColumnFilter() {})
        Columns.Add(_TAXA_SUCHMONATColumn)
        ' TAXZHLÜBER and TAXZHLÜBERAP are separate TAXA columns. They are distinct from the
        ' TAXZHLÜBERPERS table fetched above, whose VALUE columns are added later under the prefix
        ' "TAXZHLÜBERPERS_".
        _TAXA_TAXZHLÜBERColumn = New ModelColumn(Of String, String)("TAXA_TAXZHLÜBER", TAXA.TAXZHLÜBERColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_TAXA_TAXZHLÜBERColumn)
        _TAXA_TAXZHLÜBERAPColumn = New ModelColumn(Of String, String)("TAXA_TAXZHLÜBERAP", TAXA.TAXZHLÜBERAPColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_TAXA_TAXZHLÜBERAPColumn)
        _TAXA_TIWORTColumn = New ModelColumn(Of String, String)("TAXA_TIWORT", TAXA.TIWORTColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_TAXA_TIWORTColumn)
        _TAXA_USERÄN1Column = New ModelColumn(Of String, String)("TAXA_USERÄN1", TAXA.USERÄN1Column, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_TAXA_USERÄN1Column)
        _TAXA_USERÄN2Column = New ModelColumn(Of String, String)("TAXA_USERÄN2", TAXA.USERÄN2Column, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_TAXA_USERÄN2Column)
        _TAXA_USERÄN3Column = New ModelColumn(Of String, String)("TAXA_USERÄN3", TAXA.USERÄN3Column, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_TAXA_USERÄN3Column)
        _TAXA_USERZUColumn = New ModelColumn(Of String, String)("TAXA_USERZU", TAXA.USERZUColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_TAXA_USERZUColumn)
        ' VGART is the last TAXA column. From here on, every added column comes from a related
        ' table and is of type (Of String, String) with Nothing as the fourth argument.
        _TAXA_VGARTColumn = New ModelColumn(Of String, String)("TAXA_VGART", TAXA.VGARTColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_TAXA_VGARTColumn)
        ' Each related table contributes the same group of five columns in this order: VALUE,
        ' VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE. AKTABRSTUFE is the first of these
        ' groups. Keeping this order when adding a new related table keeps its group laid out like
        ' the others in Columns.
        _AKTABRSTUFE_VALUEColumn = New ModelColumn(Of String, String)("AKTABRSTUFE_VALUE", AKTABRSTUFE.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_AKTABRSTUFE_VALUEColumn)
        _AKTABRSTUFE_VALUEDBColumn = New ModelColumn(Of String, String)("AKTABRSTUFE_VALUEDB", AKTABRSTUFE.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_AKTABRSTUFE_VALUEDBColumn)
        _AKTABRSTUFE_VALUEFICColumn = New ModelColumn(Of String, String)("AKTABRSTUFE_VALUEFIC", AKTABRSTUFE.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_AKTABRSTUFE_VALUEFICColumn)
        _AKTABRSTUFE_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("AKTABRSTUFE_VALUEINFOCONDPARAM", AKTABRSTUFE.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_AKTABRSTUFE_VALUEINFOCONDPARAMColumn)
        _AKTABRSTUFE_VALUEQMODEColumn = New ModelColumn(Of String, String)("AKTABRSTUFE_VALUEQMODE", AKTABRSTUFE.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_AKTABRSTUFE_VALUEQMODEColumn)
        ' The BEASTATUS group follows the same five-column pattern. Only the table key in the name
        ' and the source table change, for example "BEASTATUS_VALUEDB" from
        ' BEASTATUS.VALUEDBColumn.
        _BEASTATUS_VALUEColumn = New ModelColumn(Of String, String)("BEASTATUS_VALUE", BEASTATUS.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_BEASTATUS_VALUEColumn)
        _BEASTATUS_VALUEDBColumn = New ModelColumn(Of String, String)("BEASTATUS_VALUEDB", BEASTATUS.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_BEASTATUS_VALUEDBColumn)
        _BEASTATUS_VALUEFICColumn = New ModelColumn(Of String, String)("BEASTATUS_VALUEFIC", BEASTATUS.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_BEASTATUS_VALUEFICColumn)
        _BEASTATUS_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BEASTATUS_VALUEINFOCONDPARAM", BEASTATUS.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_BEASTATUS_VALUEINFOCONDPARAMColumn)
        _BEASTATUS_VALUEQMODEColumn = New ModelColumn(Of String, String)("BEASTATUS_VALUEQMODE", BEASTATUS.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_BEASTATUS_VALUEQMODEColumn)
        ' LZTAKTIONID contributes the standard five-column group. Its UID counterpart below adds
        ' one more column.
        _LZTAKTIONID_VALUEColumn = New ModelColumn(Of String, String)("LZTAKTIONID_VALUE", LZTAKTIONID.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_LZTAKTIONID_VALUEColumn)
        _LZTAKTIONID_VALUEDBColumn = New ModelColumn(Of String, String)("LZTAKTIONID_VALUEDB", LZTAKTIONID.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_LZTAKTIONID_VALUEDBColumn)
        _LZTAKTIONID_VALUEFICColumn = New ModelColumn(Of String, String)("LZTAKTIONID_VALUEFIC", LZTAKTIONID.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_LZTAKTIONID_VALUEFICColumn)
        _LZTAKTIONID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("LZTAKTIONID_VALUEINFOCONDPARAM", LZTAKTIONID.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_LZTAKTIONID_VALUEINFOCONDPARAMColumn)
        _LZTAKTIONID_VALUEQMODEColumn = New ModelColumn(Of String, String)("LZTAKTIONID_VALUEQMODE", LZTAKTIONID.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_LZTAKTIONID_VALUEQMODEColumn)
        _LZTAKTIONUID_VALUEColumn = New ModelColumn(Of String, String)("LZTAKTIONUID_VALUE", LZTAKTIONUID.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_LZTAKTIONUID_VALUEColumn)
        ' LZTAKTIONUID has an extra VALUE1 column, inserted directly after VALUE. As a result,
        ' this table's group has six entries instead of five.
        _LZTAKTIONUID_VALUE1Column = New ModelColumn(Of String, String)("LZTAKTIONUID_VALUE1", LZTAKTIONUID.VALUE1Column, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_LZTAKTIONUID_VALUE1Column)
        _LZTAKTIONUID_VALUEDBColumn = New ModelColumn(Of String, String)("LZTAKTIONUID_VALUEDB", LZTAKTIONUID.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_LZTAKTIONUID_VALUEDBColumn)
        _LZTAKTIONUID_VALUEFICColumn = New ModelColumn(Of String, String)("LZTAKTIONUID_VALUEFIC", LZTAKTIONUID.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_LZTAKTIONUID_VALUEFICColumn)
        _LZTAKTIONUID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("LZTAKTIONUID_VALUEINFOCONDPARAM", LZTAKTIONUID.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_LZTAKTIONUID_VALUEINFOCONDPARAMColumn)
        _LZTAKTIONUID_VALUEQMODEColumn = New ModelColumn(Of String, String)("LZTAKTIONUID_VALUEQMODE", LZTAKTIONUID.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_LZTAKTIONUID_VALUEQMODEColumn)
        ' LZTREAKTIONID repeats the five-column group. It is added before LZTREAKTIONUID because
        ' the related tables are ordered alphabetically by key.
        _LZTREAKTIONID_VALUEColumn = New ModelColumn(Of String, String)("LZTREAKTIONID_VALUE", LZTREAKTIONID.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_LZTREAKTIONID_VALUEColumn)
        _LZTREAKTIONID_VALUEDBColumn = New ModelColumn(Of String, String)("LZTREAKTIONID_VALUEDB", LZTREAKTIONID.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_LZTREAKTIONID_VALUEDBColumn)
        _LZTREAKTIONID_VALUEFICColumn = New ModelColumn(Of String, String)("LZTREAKTIONID_VALUEFIC", LZTREAKTIONID.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_LZTREAKTIONID_VALUEFICColumn)
        _LZTREAKTIONID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("LZTREAKTIONID_VALUEINFOCONDPARAM", LZTREAKTIONID.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_LZTREAKTIONID_VALUEINFOCONDPARAMColumn)
        _LZTREAKTIONID_VALUEQMODEColumn = New ModelColumn(Of String, String)("LZTREAKTIONID_VALUEQMODE", LZTREAKTIONID.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_LZTREAKTIONID_VALUEQMODEColumn)
        _LZTREAKTIONUID_VALUEColumn = New ModelColumn(Of String, String)("LZTREAKTIONUID_VALUE", LZTREAKTIONUID.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_LZTREAKTIONUID_VALUEColumn)
        ' Like LZTAKTIONUID, LZTREAKTIONUID has a VALUE1 column directly after VALUE. The two UID
        ' tables therefore have matching six-column layouts.
        _LZTREAKTIONUID_VALUE1Column = New ModelColumn(Of String, String)("LZTREAKTIONUID_VALUE1", LZTREAKTIONUID.VALUE1Column, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_LZTREAKTIONUID_VALUE1Column)
        _LZTREAKTIONUID_VALUEDBColumn = New ModelColumn(Of String, String)("LZTREAKTIONUID_VALUEDB", LZTREAKTIONUID.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_LZTREAKTIONUID_VALUEDBColumn)
        _LZTREAKTIONUID_VALUEFICColumn = New ModelColumn(Of String, String)("LZTREAKTIONUID_VALUEFIC", LZTREAKTIONUID.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_LZTREAKTIONUID_VALUEFICColumn)
        _LZTREAKTIONUID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("LZTREAKTIONUID_VALUEINFOCONDPARAM", LZTREAKTIONUID.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_LZTREAKTIONUID_VALUEINFOCONDPARAMColumn)
        _LZTREAKTIONUID_VALUEQMODEColumn = New ModelColumn(Of String, String)("LZTREAKTIONUID_VALUEQMODE", LZTREAKTIONUID.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_LZTREAKTIONUID_VALUEQMODEColumn)
        ' NAMEAGANID supplies the standard five columns. Their names use the "NAMEAGANID_" prefix,
        ' so they cannot be confused with the TAXA_NAMEAGAN data column added earlier.
        _NAMEAGANID_VALUEColumn = New ModelColumn(Of String, String)("NAMEAGANID_VALUE", NAMEAGANID.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_NAMEAGANID_VALUEColumn)
        _NAMEAGANID_VALUEDBColumn = New ModelColumn(Of String, String)("NAMEAGANID_VALUEDB", NAMEAGANID.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_NAMEAGANID_VALUEDBColumn)
        _NAMEAGANID_VALUEFICColumn = New ModelColumn(Of String, String)("NAMEAGANID_VALUEFIC", NAMEAGANID.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_NAMEAGANID_VALUEFICColumn)
        _NAMEAGANID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("NAMEAGANID_VALUEINFOCONDPARAM", NAMEAGANID.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_NAMEAGANID_VALUEINFOCONDPARAMColumn)
        _NAMEAGANID_VALUEQMODEColumn = New ModelColumn(Of String, String)("NAMEAGANID_VALUEQMODE", NAMEAGANID.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_NAMEAGANID_VALUEQMODEColumn)
        ' NEXTAKTIONID contributes its group under the "NEXTAKTIONID_" prefix. This keeps it
        ' separate from the TAXA_NEXTAKTIONDT Date column of the main table.
        _NEXTAKTIONID_VALUEColumn = New ModelColumn(Of String, String)("NEXTAKTIONID_VALUE", NEXTAKTIONID.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_NEXTAKTIONID_VALUEColumn)
        _NEXTAKTIONID_VALUEDBColumn = New ModelColumn(Of String, String)("NEXTAKTIONID_VALUEDB", NEXTAKTIONID.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_NEXTAKTIONID_VALUEDBColumn)
        _NEXTAKTIONID_VALUEFICColumn = New ModelColumn(Of String, String)("NEXTAKTIONID_VALUEFIC", NEXTAKTIONID.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_NEXTAKTIONID_VALUEFICColumn)
        _NEXTAKTIONID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("NEXTAKTIONID_VALUEINFOCONDPARAM", NEXTAKTIONID.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_NEXTAKTIONID_VALUEINFOCONDPARAMColumn)
        _NEXTAKTIONID_VALUEQMODEColumn = New ModelColumn(Of String, String)("NEXTAKTIONID_VALUEQMODE", NEXTAKTIONID.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_NEXTAKTIONID_VALUEQMODEColumn)
        ' The columns read here come from the nested TAXANLASSView.TAXANLASSTable obtained above.
        ' They still follow the usual five-column group and naming scheme.
        _TAXANLASS_VALUEColumn = New ModelColumn(Of String, String)("TAXANLASS_VALUE", TAXANLASS.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_TAXANLASS_VALUEColumn)
        _TAXANLASS_VALUEDBColumn = New ModelColumn(Of String, String)("TAXANLASS_VALUEDB", TAXANLASS.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_TAXANLASS_VALUEDBColumn)
        _TAXANLASS_VALUEFICColumn = New ModelColumn(Of String, String)("TAXANLASS_VALUEFIC", TAXANLASS.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_TAXANLASS_VALUEFICColumn)
        _TAXANLASS_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("TAXANLASS_VALUEINFOCONDPARAM", TAXANLASS.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_TAXANLASS_VALUEINFOCONDPARAMColumn)
        _TAXANLASS_VALUEQMODEColumn = New ModelColumn(Of String, String)("TAXANLASS_VALUEQMODE", TAXANLASS.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_TAXANLASS_VALUEQMODEColumn)
        ' TAXLDSL provides the standard five columns. It comes after TAXANLASS and before
        ' TAXZHLÜBERPERS in the alphabetical order of keys.
        _TAXLDSL_VALUEColumn = New ModelColumn(Of String, String)("TAXLDSL_VALUE", TAXLDSL.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_TAXLDSL_VALUEColumn)
        _TAXLDSL_VALUEDBColumn = New ModelColumn(Of String, String)("TAXLDSL_VALUEDB", TAXLDSL.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_TAXLDSL_VALUEDBColumn)
        _TAXLDSL_VALUEFICColumn = New ModelColumn(Of String, String)("TAXLDSL_VALUEFIC", TAXLDSL.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_TAXLDSL_VALUEFICColumn)
        _TAXLDSL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("TAXLDSL_VALUEINFOCONDPARAM", TAXLDSL.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_TAXLDSL_VALUEINFOCONDPARAMColumn)
        _TAXLDSL_VALUEQMODEColumn = New ModelColumn(Of String, String)("TAXLDSL_VALUEQMODE", TAXLDSL.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_TAXLDSL_VALUEQMODEColumn)
        ' These names carry the Ü from the table key, for example "TAXZHLÜBERPERS_VALUE". Any
        ' lookup by name must use the same spelling.
        _TAXZHLÜBERPERS_VALUEColumn = New ModelColumn(Of String, String)("TAXZHLÜBERPERS_VALUE", TAXZHLÜBERPERS.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_TAXZHLÜBERPERS_VALUEColumn)
        _TAXZHLÜBERPERS_VALUEDBColumn = New ModelColumn(Of String, String)("TAXZHLÜBERPERS_VALUEDB", TAXZHLÜBERPERS.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_TAXZHLÜBERPERS_VALUEDBColumn)
        _TAXZHLÜBERPERS_VALUEFICColumn = New ModelColumn(Of String, String)("TAXZHLÜBERPERS_VALUEFIC", TAXZHLÜBERPERS.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_TAXZHLÜBERPERS_VALUEFICColumn)
        _TAXZHLÜBERPERS_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("TAXZHLÜBERPERS_VALUEINFOCONDPARAM", TAXZHLÜBERPERS.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_TAXZHLÜBERPERS_VALUEINFOCONDPARAMColumn)
        _TAXZHLÜBERPERS_VALUEQMODEColumn = New ModelColumn(Of String, String)("TAXZHLÜBERPERS_VALUEQMODE", TAXZHLÜBERPERS.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_TAXZHLÜBERPERS_VALUEQMODEColumn)
        ' UZ has the widest group in the view: VALUE, then VALUE1 through VALUE7, then VALUEDB,
        ' VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE.
        _UZ_VALUEColumn = New ModelColumn(Of String, String)("UZ_VALUE", UZ.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_UZ_VALUEColumn)
        ' The numbered VALUE columns of UZ are added in ascending order from VALUE1 to VALUE7,
        ' directly after VALUE. Their positions in Columns therefore follow the numbers.
        _UZ_VALUE1Column = New ModelColumn(Of String, String)("UZ_VALUE1", UZ.VALUE1Column, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_UZ_VALUE1Column)
        _UZ_VALUE2Column = New ModelColumn(Of String, String)("UZ_VALUE2", UZ.VALUE2Column, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_UZ_VALUE2Column)
        _UZ_VALUE3Column = New ModelColumn(Of String, String)("UZ_VALUE3", UZ.VALUE3Column, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_UZ_VALUE3Column)
        _UZ_VALUE4Column = New ModelColumn(Of String, String)("UZ_VALUE4", UZ.VALUE4Column, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_UZ_VALUE4Column)
        _UZ_VALUE5Column = New ModelColumn(Of String, String)("UZ_VALUE5", UZ.VALUE5Column, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_UZ_VALUE5Column)
        _UZ_VALUE6Column = New ModelColumn(Of String, String)("UZ_VALUE6", UZ.VALUE6Column, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_UZ_VALUE6Column)
        _UZ_VALUE7Column = New ModelColumn(Of String, String)("UZ_VALUE7", UZ.VALUE7Column, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_UZ_VALUE7Column)
        ' After the numbered columns, UZ returns to the shared tail of VALUEDB, VALUEFIC,
        ' VALUEINFOCONDPARAM and VALUEQMODE, the same suffixes and order used for every other
        ' related table.
        _UZ_VALUEDBColumn = New ModelColumn(Of String, String)("UZ_VALUEDB", UZ.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_UZ_VALUEDBColumn)
        _UZ_VALUEFICColumn = New ModelColumn(Of String, String)("UZ_VALUEFIC", UZ.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_UZ_VALUEFICColumn)
        _UZ_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("UZ_VALUEINFOCONDPARAM", UZ.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_UZ_VALUEINFOCONDPARAMColumn)
        ' This is the last Add, so UZ_VALUEQMODE is the final entry in Columns. A column added
        ' after this line would come after it in that order.
        _UZ_VALUEQMODEColumn = New ModelColumn(Of String, String)("UZ_VALUEQMODE", UZ.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_UZ_VALUEQMODEColumn)
    End Sub

End Class
End Namespace
