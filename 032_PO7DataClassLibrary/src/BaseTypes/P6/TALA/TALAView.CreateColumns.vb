Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.TALA

    Partial Public Class TALAView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Data Columns"

        ''' <summary>
        ''' Builds every column of the combined view, first those of the main table TALA, then those
        ''' of each lookup table in a fixed order. Each column follows one pattern: view name,
        ''' source column, Nothing, a default value and a new empty filter array, then an add to
        ''' Columns. No column here gets a filter.
        ''' </summary>
        Protected Overrides Sub CreateColumns()

            ' All table references are fetched before any column is built, because each
            ' ModelColumn takes its source column from one of them. Each key string has to match
            ' the name the table was stored under in _tables, and the stored object has to be of
            ' the declared table type.
            Dim m_TALA As TALAView.TALATable = _tables.Value("TALA")
            ' The keys here follow one rule: the key is the table type's name without the "Table"
            ' suffix, e.g. "ALLGDATID" for ALLGDATIDTable. A renamed table type needs its key
            ' changed to match.
            Dim m_ALLGDATID As TALAView.ALLGDATIDTable = _tables.Value("ALLGDATID")
            ' The fetches run in the same order as the column blocks below: TALA first, then the
            ' lookup tables alphabetically, with TAXZHLÜBER last. Fetch order itself has no effect
            ' on the view; only the order of the Columns.Add calls decides where a column lands.
            ' Keeping both orders the same makes it easy to check that every fetched table has a
            ' block and every block has a fetch.
            Dim m_AUFGBLM02 As TALAView.AUFGBLM02Table = _tables.Value("AUFGBLM02")
            ' AUFGBLM02, AUFGBLM06, AUFGBLM07 and AUFGBLM14 are four separate tables, each with
            ' its own key, its own nested type and its own block of five columns below. The digits
            ' are part of the key, so adding another numbered table needs a new fetch line, a new
            ' block and new fields rather than a change to an existing one.
            Dim m_AUFGBLM06 As TALAView.AUFGBLM06Table = _tables.Value("AUFGBLM06")
            Dim m_AUFGBLM07 As TALAView.AUFGBLM07Table = _tables.Value("AUFGBLM07")
            Dim m_AUFGBLM14 As TALAView.AUFGBLM14Table = _tables.Value("AUFGBLM14")
            ' The BNLNDSL block reads VALUE1Column and VALUE2Column from this variable, so
            ' BNLNDSLTable must expose those two properties or this method will not compile.
            Dim m_BNLNDSL As TALAView.BNLNDSLTable = _tables.Value("BNLNDSL")
            Dim m_BNLNDSTATUS As TALAView.BNLNDSTATUSTable = _tables.Value("BNLNDSTATUS")
            Dim m_ENDELZY As TALAView.ENDELZYTable = _tables.Value("ENDELZY")
            ' ENTFSTGSL1 and ENTFSTGSL2 differ only in the trailing digit. That digit is kept in
            ' the key, the variable name, the field names and every view name of their blocks.
            Dim m_ENTFSTGSL1 As TALAView.ENTFSTGSL1Table = _tables.Value("ENTFSTGSL1")
            Dim m_ENTFSTGSL2 As TALAView.ENTFSTGSL2Table = _tables.Value("ENTFSTGSL2")
            Dim m_ERSTALGO As TALAView.ERSTALGOTable = _tables.Value("ERSTALGO")
            Dim m_ERSTLZY As TALAView.ERSTLZYTable = _tables.Value("ERSTLZY")
            ' GLTLANDSL is the second table whose block reads VALUE1Column and VALUE2Column, so
            ' GLTLANDSLTable must expose both properties, just as BNLNDSLTable must.
            Dim m_GLTLANDSL As TALAView.GLTLANDSLTable = _tables.Value("GLTLANDSL")
            Dim m_STATUSAKT As TALAView.STATUSAKTTable = _tables.Value("STATUSAKT")
            ' A fetch that yields Nothing does not fail here, since a typed local may hold
            ' Nothing. The NullReferenceException comes only at the first member access in that
            ' table's block below. By then every earlier block has already been added to Columns,
            ' so a failure partway through leaves Columns partly filled.
            Dim m_STATUSSACH As TALAView.STATUSSACHTable = _tables.Value("STATUSSACH")
            ' Unlike the other sixteen tables, this one's type is nested in TAXZHLÜBERView, not in
            ' TALAView. A change to that class's table type therefore also changes what this view
            ' reads. The key "TAXZHLÜBER" must match, umlaut included, the name under which the
            ' table was put into _tables.
            Dim m_TAXZHLÜBER As TAXZHLÜBERView.TAXZHLÜBERTable = _tables.Value("TAXZHLÜBER")

            'Tabelle TALA
            _TALA_AKTSTAOPColumn = New ModelColumn(Of String, String)("TALA_AKTSTAOP", m_TALA.AKTSTAOPColumn, Nothing, Nothing, New ModelColumnFilter() {})
            ' Each field is assigned before it is added, so the field and the Columns entry refer
            ' to the same object. Adding a column without setting its field, or setting a field
            ' without adding it, leaves the two out of step.
            Columns.Add(_TALA_AKTSTAOPColumn)
            ' TALA view names follow the same prefix rule as the lookup tables: "TALA_" plus the
            ' source property name without its "Column" suffix, so ALLGDATOPColumn gives
            ' "TALA_ALLGDATOP". The field name is the view name with a leading underscore and
            ' "Column" appended.
            _TALA_ALLGDATOPColumn = New ModelColumn(Of String, String)("TALA_ALLGDATOP", m_TALA.ALLGDATOPColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_TALA_ALLGDATOPColumn)
            ' Each call builds its own empty ModelColumnFilter array with New, so no two columns
            ' share a filter array instance. Giving one column a filter means changing only that
            ' column's last argument.
            _TALA_ALLGDATWRTColumn = New ModelColumn(Of String, String)("TALA_ALLGDATWRT", m_TALA.ALLGDATWRTColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_TALA_ALLGDATWRTColumn)
            ' String columns pass Nothing as the default, so an unset string reads as Nothing
            ' rather than as any text value. This holds for every String column in this method, in
            ' TALA and in the lookup tables alike.
            _TALA_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("TALA_BEZEICHNUNG", m_TALA.BEZEICHNUNGColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_TALA_BEZEICHNUNGColumn)
            ' BNLNDOP is a TALA column, distinct from the BNLNDSL and BNLNDSTATUS lookup columns
            ' further down. Its view name starts with "TALA_" and so never matches theirs.
            _TALA_BNLNDOPColumn = New ModelColumn(Of String, String)("TALA_BNLNDOP", m_TALA.BNLNDOPColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_TALA_BNLNDOPColumn)
            ' DateTime is a value type and cannot hold Nothing, so date columns default to
            ' DateTime.MinValue. Code that checks for an unset date has to compare against
            ' MinValue. DATUMÄN2, DATUMÄN3 and DATUMZU follow the same rule.
            _TALA_DATUMÄN1Column = New ModelColumn(Of DateTime, DateTime)("TALA_DATUMÄN1", m_TALA.DATUMÄN1Column, Nothing, DateTime.MinValue, New ModelColumnFilter() {})
            Columns.Add(_TALA_DATUMÄN1Column)
            _TALA_DATUMÄN2Column = New ModelColumn(Of DateTime, DateTime)("TALA_DATUMÄN2", m_TALA.DATUMÄN2Column, Nothing, DateTime.MinValue, New ModelColumnFilter() {})
            Columns.Add(_TALA_DATUMÄN2Column)
            _TALA_DATUMÄN3Column = New ModelColumn(Of DateTime, DateTime)("TALA_DATUMÄN3", m_TALA.DATUMÄN3Column, Nothing, DateTime.MinValue, New ModelColumnFilter() {})
            Columns.Add(_TALA_DATUMÄN3Column)
            ' The TALA columns are listed alphabetically, with Ä sorted before Z: DATUMÄN1 to
            ' DATUMÄN3 precede DATUMZU, and USERÄN1 to USERÄN3 precede USERZU. A plain
            ' character-code sort would put Ä after Z, so a new column should be placed by this
            ' same rule to keep the block in order.
            _TALA_DATUMZUColumn = New ModelColumn(Of DateTime, DateTime)("TALA_DATUMZU", m_TALA.DATUMZUColumn, Nothing, DateTime.MinValue, New ModelColumnFilter() {})
            Columns.Add(_TALA_DATUMZUColumn)
            _TALA_ENTFVGLOPColumn = New ModelColumn(Of String, String)("TALA_ENTFVGLOP", m_TALA.ENTFVGLOPColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_TALA_ENTFVGLOPColumn)
            ' GLTLANDOP likewise belongs to TALA and is kept apart from the GLTLANDSL lookup
            ' columns by its "TALA_" prefix.
            _TALA_GLTLANDOPColumn = New ModelColumn(Of String, String)("TALA_GLTLANDOP", m_TALA.GLTLANDOPColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_TALA_GLTLANDOPColumn)
            ' HERKUNFT, HERKUNFT2 and HERKUNFTOP are three distinct source columns whose view
            ' names differ only in their suffix. A rename that made two of these names equal would
            ' leave two entries with one name in the same Columns collection.
            _TALA_HERKUNFTColumn = New ModelColumn(Of String, String)("TALA_HERKUNFT", m_TALA.HERKUNFTColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_TALA_HERKUNFTColumn)
            _TALA_HERKUNFT2Column = New ModelColumn(Of String, String)("TALA_HERKUNFT2", m_TALA.HERKUNFT2Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_TALA_HERKUNFT2Column)
            _TALA_HERKUNFTOPColumn = New ModelColumn(Of String, String)("TALA_HERKUNFTOP", m_TALA.HERKUNFTOPColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_TALA_HERKUNFTOPColumn)
            ' The default 0.0 is also a valid stored value, so through this default an unset
            ' LFOPTDIFF and a stored zero cannot be told apart.
            _TALA_LFOPTDIFFColumn = New ModelColumn(Of Double, Double)("TALA_LFOPTDIFF", m_TALA.LFOPTDIFFColumn, Nothing, 0.0, New ModelColumnFilter() {})
            Columns.Add(_TALA_LFOPTDIFFColumn)
            ' LFOPTLZ is a String column although its neighbour LFOPTDIFF is Double, because the
            ' type arguments and the default are set per column, not by name. Changing a column's
            ' type means changing both type arguments and the default together, e.g. from (Of
            ' String, String) with Nothing to (Of Integer, Integer) with 0.
            _TALA_LFOPTLZColumn = New ModelColumn(Of String, String)("TALA_LFOPTLZ", m_TALA.LFOPTLZColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_TALA_LFOPTLZColumn)
            ' Integer columns default to 0 rather than Nothing, so, as with LFOPTDIFF, a stored 0
            ' and an unset value look the same. The same holds for OPTPRUEFSDT, OPTTAXALL and the
            ' three SZAOPT columns.
            _TALA_OPTLDUNABHColumn = New ModelColumn(Of Integer, Integer)("TALA_OPTLDUNABH", m_TALA.OPTLDUNABHColumn, Nothing, 0, New ModelColumnFilter() {})
            Columns.Add(_TALA_OPTLDUNABHColumn)
            _TALA_OPTPRUEFSDTColumn = New ModelColumn(Of Integer, Integer)("TALA_OPTPRUEFSDT", m_TALA.OPTPRUEFSDTColumn, Nothing, 0, New ModelColumnFilter() {})
            Columns.Add(_TALA_OPTPRUEFSDTColumn)
            _TALA_OPTTAXALLColumn = New ModelColumn(Of Integer, Integer)("TALA_OPTTAXALL", m_TALA.OPTTAXALLColumn, Nothing, 0, New ModelColumnFilter() {})
            Columns.Add(_TALA_OPTTAXALLColumn)
            ' PKEY is built exactly like the other String columns, with a Nothing default and no
            ' filter. Nothing in this method marks it apart from them.
            _TALA_PKEYColumn = New ModelColumn(Of String, String)("TALA_PKEY", m_TALA.PKEYColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_TALA_PKEYColumn)
            _TALA_SACHSTAOPColumn = New ModelColumn(Of String, String)("TALA_SACHSTAOP", m_TALA.SACHSTAOPColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_TALA_SACHSTAOPColumn)
            ' The three SZAOPT columns sort as SZAOPTENTF, SZAOPTENTFN, SZAOPTGRENZ, with a
            ' shorter name placed before a longer one that extends it. The same rule puts HERKUNFT
            ' before HERKUNFT2.
            _TALA_SZAOPTENTFColumn = New ModelColumn(Of Integer, Integer)("TALA_SZAOPTENTF", m_TALA.SZAOPTENTFColumn, Nothing, 0, New ModelColumnFilter() {})
            Columns.Add(_TALA_SZAOPTENTFColumn)
            _TALA_SZAOPTENTFNColumn = New ModelColumn(Of Integer, Integer)("TALA_SZAOPTENTFN", m_TALA.SZAOPTENTFNColumn, Nothing, 0, New ModelColumnFilter() {})
            Columns.Add(_TALA_SZAOPTENTFNColumn)
            _TALA_SZAOPTGRENZColumn = New ModelColumn(Of Integer, Integer)("TALA_SZAOPTGRENZ", m_TALA.SZAOPTGRENZColumn, Nothing, 0, New ModelColumnFilter() {})
            Columns.Add(_TALA_SZAOPTGRENZColumn)
            ' The view name repeats the source identifier character for character, Ä included. A
            ' name spelled with a plain A or with "AE" would be a different key, and so would the
            ' field and column property names.
            _TALA_USERÄN1Column = New ModelColumn(Of String, String)("TALA_USERÄN1", m_TALA.USERÄN1Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_TALA_USERÄN1Column)
            _TALA_USERÄN2Column = New ModelColumn(Of String, String)("TALA_USERÄN2", m_TALA.USERÄN2Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_TALA_USERÄN2Column)
            _TALA_USERÄN3Column = New ModelColumn(Of String, String)("TALA_USERÄN3", m_TALA.USERÄN3Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_TALA_USERÄN3Column)
            ' USERZU is a String column while DATUMZU is DateTime, and USERÄN1 to USERÄN3 are
            ' likewise strings beside the DateTime DATUMÄN columns. Similar suffixes do not mean
            ' similar types here.
            _TALA_USERZUColumn = New ModelColumn(Of String, String)("TALA_USERZU", m_TALA.USERZUColumn, Nothing, Nothing, New ModelColumnFilter() {})
            ' This add ends the TALA block, which holds 28 columns: 17 String, 4 DateTime, 1
            ' Double and 6 Integer. Only these TALA columns use a type other than String in this
            ' method.
            Columns.Add(_TALA_USERZUColumn)

            'Tabelle ALLGDATID
            _ALLGDATID_VALUEColumn = New ModelColumn(Of String, String)("ALLGDATID_VALUE", m_ALLGDATID.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            ' Every lookup table has the same column names, so each view name is the table key, an
            ' underscore and the source column name. For example, "ALLGDATID" + "_" + "VALUE"
            ' gives "ALLGDATID_VALUE". All tables feed one Columns collection, and this prefix is
            ' what keeps the same-named VALUE columns of the different tables apart.
            Columns.Add(_ALLGDATID_VALUEColumn)
            ' Each lookup block lists its columns in the same order: VALUE, then VALUE1 and VALUE2
            ' where present, then VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE. All of
            ' them are String columns with a Nothing default.
            _ALLGDATID_VALUEDBColumn = New ModelColumn(Of String, String)("ALLGDATID_VALUEDB", m_ALLGDATID.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ALLGDATID_VALUEDBColumn)
            _ALLGDATID_VALUEFICColumn = New ModelColumn(Of String, String)("ALLGDATID_VALUEFIC", m_ALLGDATID.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ALLGDATID_VALUEFICColumn)
            _ALLGDATID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ALLGDATID_VALUEINFOCONDPARAM", m_ALLGDATID.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ALLGDATID_VALUEINFOCONDPARAMColumn)
            _ALLGDATID_VALUEQMODEColumn = New ModelColumn(Of String, String)("ALLGDATID_VALUEQMODE", m_ALLGDATID.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ALLGDATID_VALUEQMODEColumn)

            'Tabelle AUFGBLM02
            _AUFGBLM02_VALUEColumn = New ModelColumn(Of String, String)("AUFGBLM02_VALUE", m_AUFGBLM02.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            ' The AUFGBLM blocks differ only in the digits of their prefix, so AUFGBLM02_VALUE and
            ' AUFGBLM06_VALUE are separate entries. Copying a block for a new table means changing
            ' the digits in the view name, the field and the variable, all three.
            Columns.Add(_AUFGBLM02_VALUEColumn)
            _AUFGBLM02_VALUEDBColumn = New ModelColumn(Of String, String)("AUFGBLM02_VALUEDB", m_AUFGBLM02.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_AUFGBLM02_VALUEDBColumn)
            _AUFGBLM02_VALUEFICColumn = New ModelColumn(Of String, String)("AUFGBLM02_VALUEFIC", m_AUFGBLM02.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_AUFGBLM02_VALUEFICColumn)
            _AUFGBLM02_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("AUFGBLM02_VALUEINFOCONDPARAM", m_AUFGBLM02.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_AUFGBLM02_VALUEINFOCONDPARAMColumn)
            _AUFGBLM02_VALUEQMODEColumn = New ModelColumn(Of String, String)("AUFGBLM02_VALUEQMODE", m_AUFGBLM02.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_AUFGBLM02_VALUEQMODEColumn)

            'Tabelle AUFGBLM06
            _AUFGBLM06_VALUEColumn = New ModelColumn(Of String, String)("AUFGBLM06_VALUE", m_AUFGBLM06.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            ' This block reads from m_AUFGBLM06. The constructor accepts the same-named property
            ' from either AUFGBLM type, so pointing this block at m_AUFGBLM02 by mistake would
            ' still compile and would quietly read the other table's columns.
            Columns.Add(_AUFGBLM06_VALUEColumn)
            _AUFGBLM06_VALUEDBColumn = New ModelColumn(Of String, String)("AUFGBLM06_VALUEDB", m_AUFGBLM06.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_AUFGBLM06_VALUEDBColumn)
            _AUFGBLM06_VALUEFICColumn = New ModelColumn(Of String, String)("AUFGBLM06_VALUEFIC", m_AUFGBLM06.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_AUFGBLM06_VALUEFICColumn)
            _AUFGBLM06_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("AUFGBLM06_VALUEINFOCONDPARAM", m_AUFGBLM06.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_AUFGBLM06_VALUEINFOCONDPARAMColumn)
            _AUFGBLM06_VALUEQMODEColumn = New ModelColumn(Of String, String)("AUFGBLM06_VALUEQMODE", m_AUFGBLM06.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_AUFGBLM06_VALUEQMODEColumn)

            'Tabelle AUFGBLM07
            _AUFGBLM07_VALUEColumn = New ModelColumn(Of String, String)("AUFGBLM07_VALUE", m_AUFGBLM07.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_AUFGBLM07_VALUEColumn)
            _AUFGBLM07_VALUEDBColumn = New ModelColumn(Of String, String)("AUFGBLM07_VALUEDB", m_AUFGBLM07.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_AUFGBLM07_VALUEDBColumn)
            _AUFGBLM07_VALUEFICColumn = New ModelColumn(Of String, String)("AUFGBLM07_VALUEFIC", m_AUFGBLM07.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_AUFGBLM07_VALUEFICColumn)
            _AUFGBLM07_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("AUFGBLM07_VALUEINFOCONDPARAM", m_AUFGBLM07.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_AUFGBLM07_VALUEINFOCONDPARAMColumn)
            _AUFGBLM07_VALUEQMODEColumn = New ModelColumn(Of String, String)("AUFGBLM07_VALUEQMODE", m_AUFGBLM07.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_AUFGBLM07_VALUEQMODEColumn)

            'Tabelle AUFGBLM14
            _AUFGBLM14_VALUEColumn = New ModelColumn(Of String, String)("AUFGBLM14_VALUE", m_AUFGBLM14.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            ' AUFGBLM14 is the last of the four numbered AUFGBLM blocks. Every suffix has two
            ' digits, so the numeric order of the suffixes is also their alphabetical order.
            Columns.Add(_AUFGBLM14_VALUEColumn)
            _AUFGBLM14_VALUEDBColumn = New ModelColumn(Of String, String)("AUFGBLM14_VALUEDB", m_AUFGBLM14.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_AUFGBLM14_VALUEDBColumn)
            _AUFGBLM14_VALUEFICColumn = New ModelColumn(Of String, String)("AUFGBLM14_VALUEFIC", m_AUFGBLM14.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_AUFGBLM14_VALUEFICColumn)
            _AUFGBLM14_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("AUFGBLM14_VALUEINFOCONDPARAM", m_AUFGBLM14.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_AUFGBLM14_VALUEINFOCONDPARAMColumn)
            _AUFGBLM14_VALUEQMODEColumn = New ModelColumn(Of String, String)("AUFGBLM14_VALUEQMODE", m_AUFGBLM14.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_AUFGBLM14_VALUEQMODEColumn)

            'Tabelle BNLNDSL
            _BNLNDSL_VALUEColumn = New ModelColumn(Of String, String)("BNLNDSL_VALUE", m_BNLNDSL.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            ' BNLNDSL has two columns more than most lookup tables, VALUE1 and VALUE2, so its
            ' block has seven columns instead of five. GLTLANDSL is the only other table with
            ' them.
            Columns.Add(_BNLNDSL_VALUEColumn)
            ' VALUE1 and VALUE2 sit between VALUE and VALUEDB, matching the alphabetical order
            ' used in every block.
            _BNLNDSL_VALUE1Column = New ModelColumn(Of String, String)("BNLNDSL_VALUE1", m_BNLNDSL.VALUE1Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_BNLNDSL_VALUE1Column)
            _BNLNDSL_VALUE2Column = New ModelColumn(Of String, String)("BNLNDSL_VALUE2", m_BNLNDSL.VALUE2Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_BNLNDSL_VALUE2Column)
            _BNLNDSL_VALUEDBColumn = New ModelColumn(Of String, String)("BNLNDSL_VALUEDB", m_BNLNDSL.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_BNLNDSL_VALUEDBColumn)
            _BNLNDSL_VALUEFICColumn = New ModelColumn(Of String, String)("BNLNDSL_VALUEFIC", m_BNLNDSL.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_BNLNDSL_VALUEFICColumn)
            _BNLNDSL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BNLNDSL_VALUEINFOCONDPARAM", m_BNLNDSL.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_BNLNDSL_VALUEINFOCONDPARAMColumn)
            _BNLNDSL_VALUEQMODEColumn = New ModelColumn(Of String, String)("BNLNDSL_VALUEQMODE", m_BNLNDSL.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            ' This add ends the BNLNDSL block at seven columns. The same seven names, with the
            ' GLTLANDSL prefix, appear in that table's block.
            Columns.Add(_BNLNDSL_VALUEQMODEColumn)

            'Tabelle BNLNDSTATUS
            _BNLNDSTATUS_VALUEColumn = New ModelColumn(Of String, String)("BNLNDSTATUS_VALUE", m_BNLNDSTATUS.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            ' BNLNDSTATUS shares its leading letters with BNLNDSL, but the full key comes before
            ' the underscore in each view name, so BNLNDSL_VALUE and BNLNDSTATUS_VALUE never
            ' match.
            Columns.Add(_BNLNDSTATUS_VALUEColumn)
            _BNLNDSTATUS_VALUEDBColumn = New ModelColumn(Of String, String)("BNLNDSTATUS_VALUEDB", m_BNLNDSTATUS.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_BNLNDSTATUS_VALUEDBColumn)
            _BNLNDSTATUS_VALUEFICColumn = New ModelColumn(Of String, String)("BNLNDSTATUS_VALUEFIC", m_BNLNDSTATUS.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_BNLNDSTATUS_VALUEFICColumn)
            _BNLNDSTATUS_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BNLNDSTATUS_VALUEINFOCONDPARAM", m_BNLNDSTATUS.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_BNLNDSTATUS_VALUEINFOCONDPARAMColumn)
            _BNLNDSTATUS_VALUEQMODEColumn = New ModelColumn(Of String, String)("BNLNDSTATUS_VALUEQMODE", m_BNLNDSTATUS.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_BNLNDSTATUS_VALUEQMODEColumn)

            'Tabelle ENDELZY
            _ENDELZY_VALUEColumn = New ModelColumn(Of String, String)("ENDELZY_VALUE", m_ENDELZY.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            ' ENDELZY and ERSTLZY end in the same letters but are separate keys and blocks, and
            ' each block reads only from its own variable.
            Columns.Add(_ENDELZY_VALUEColumn)
            _ENDELZY_VALUEDBColumn = New ModelColumn(Of String, String)("ENDELZY_VALUEDB", m_ENDELZY.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ENDELZY_VALUEDBColumn)
            _ENDELZY_VALUEFICColumn = New ModelColumn(Of String, String)("ENDELZY_VALUEFIC", m_ENDELZY.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ENDELZY_VALUEFICColumn)
            _ENDELZY_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ENDELZY_VALUEINFOCONDPARAM", m_ENDELZY.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ENDELZY_VALUEINFOCONDPARAMColumn)
            _ENDELZY_VALUEQMODEColumn = New ModelColumn(Of String, String)("ENDELZY_VALUEQMODE", m_ENDELZY.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ENDELZY_VALUEQMODEColumn)

            'Tabelle ENTFSTGSL1
            _ENTFSTGSL1_VALUEColumn = New ModelColumn(Of String, String)("ENTFSTGSL1_VALUE", m_ENTFSTGSL1.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            ' ENTFSTGSL1 and ENTFSTGSL2 keep their digit right before the underscore, e.g.
            ' "ENTFSTGSL1_VALUEDB" and "ENTFSTGSL2_VALUEDB", so the names of the two blocks never
            ' match.
            Columns.Add(_ENTFSTGSL1_VALUEColumn)
            _ENTFSTGSL1_VALUEDBColumn = New ModelColumn(Of String, String)("ENTFSTGSL1_VALUEDB", m_ENTFSTGSL1.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ENTFSTGSL1_VALUEDBColumn)
            _ENTFSTGSL1_VALUEFICColumn = New ModelColumn(Of String, String)("ENTFSTGSL1_VALUEFIC", m_ENTFSTGSL1.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ENTFSTGSL1_VALUEFICColumn)
            _ENTFSTGSL1_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ENTFSTGSL1_VALUEINFOCONDPARAM", m_ENTFSTGSL1.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ENTFSTGSL1_VALUEINFOCONDPARAMColumn)
            _ENTFSTGSL1_VALUEQMODEColumn = New ModelColumn(Of String, String)("ENTFSTGSL1_VALUEQMODE", m_ENTFSTGSL1.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ENTFSTGSL1_VALUEQMODEColumn)

            'Tabelle ENTFSTGSL2
            _ENTFSTGSL2_VALUEColumn = New ModelColumn(Of String, String)("ENTFSTGSL2_VALUE", m_ENTFSTGSL2.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ENTFSTGSL2_VALUEColumn)
            _ENTFSTGSL2_VALUEDBColumn = New ModelColumn(Of String, String)("ENTFSTGSL2_VALUEDB", m_ENTFSTGSL2.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ENTFSTGSL2_VALUEDBColumn)
            _ENTFSTGSL2_VALUEFICColumn = New ModelColumn(Of String, String)("ENTFSTGSL2_VALUEFIC", m_ENTFSTGSL2.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ENTFSTGSL2_VALUEFICColumn)
            _ENTFSTGSL2_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ENTFSTGSL2_VALUEINFOCONDPARAM", m_ENTFSTGSL2.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ENTFSTGSL2_VALUEINFOCONDPARAMColumn)
            _ENTFSTGSL2_VALUEQMODEColumn = New ModelColumn(Of String, String)("ENTFSTGSL2_VALUEQMODE", m_ENTFSTGSL2.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ENTFSTGSL2_VALUEQMODEColumn)

            'Tabelle ERSTALGO
            _ERSTALGO_VALUEColumn = New ModelColumn(Of String, String)("ERSTALGO_VALUE", m_ERSTALGO.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            ' ERSTALGO comes before ERSTLZY because A sorts before L, which keeps the blocks in
            ' alphabetical key order.
            Columns.Add(_ERSTALGO_VALUEColumn)
            _ERSTALGO_VALUEDBColumn = New ModelColumn(Of String, String)("ERSTALGO_VALUEDB", m_ERSTALGO.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ERSTALGO_VALUEDBColumn)
            _ERSTALGO_VALUEFICColumn = New ModelColumn(Of String, String)("ERSTALGO_VALUEFIC", m_ERSTALGO.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ERSTALGO_VALUEFICColumn)
            _ERSTALGO_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ERSTALGO_VALUEINFOCONDPARAM", m_ERSTALGO.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ERSTALGO_VALUEINFOCONDPARAMColumn)
            _ERSTALGO_VALUEQMODEColumn = New ModelColumn(Of String, String)("ERSTALGO_VALUEQMODE", m_ERSTALGO.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ERSTALGO_VALUEQMODEColumn)

            'Tabelle ERSTLZY
            _ERSTLZY_VALUEColumn = New ModelColumn(Of String, String)("ERSTLZY_VALUE", m_ERSTLZY.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            ' The ERSTLZY source columns come from m_ERSTLZY, not m_ERSTALGO, even though both
            ' types expose the same property names.
            Columns.Add(_ERSTLZY_VALUEColumn)
            _ERSTLZY_VALUEDBColumn = New ModelColumn(Of String, String)("ERSTLZY_VALUEDB", m_ERSTLZY.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ERSTLZY_VALUEDBColumn)
            _ERSTLZY_VALUEFICColumn = New ModelColumn(Of String, String)("ERSTLZY_VALUEFIC", m_ERSTLZY.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ERSTLZY_VALUEFICColumn)
            _ERSTLZY_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ERSTLZY_VALUEINFOCONDPARAM", m_ERSTLZY.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ERSTLZY_VALUEINFOCONDPARAMColumn)
            _ERSTLZY_VALUEQMODEColumn = New ModelColumn(Of String, String)("ERSTLZY_VALUEQMODE", m_ERSTLZY.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ERSTLZY_VALUEQMODEColumn)

            'Tabelle GLTLANDSL
            _GLTLANDSL_VALUEColumn = New ModelColumn(Of String, String)("GLTLANDSL_VALUE", m_GLTLANDSL.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            ' Like BNLNDSL, this table adds VALUE1 and VALUE2 to the five columns shared by all
            ' lookup tables.
            Columns.Add(_GLTLANDSL_VALUEColumn)
            ' GLTLANDSL puts VALUE1 and VALUE2 in the same place as BNLNDSL, right after VALUE.
            _GLTLANDSL_VALUE1Column = New ModelColumn(Of String, String)("GLTLANDSL_VALUE1", m_GLTLANDSL.VALUE1Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_GLTLANDSL_VALUE1Column)
            _GLTLANDSL_VALUE2Column = New ModelColumn(Of String, String)("GLTLANDSL_VALUE2", m_GLTLANDSL.VALUE2Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_GLTLANDSL_VALUE2Column)
            _GLTLANDSL_VALUEDBColumn = New ModelColumn(Of String, String)("GLTLANDSL_VALUEDB", m_GLTLANDSL.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_GLTLANDSL_VALUEDBColumn)
            _GLTLANDSL_VALUEFICColumn = New ModelColumn(Of String, String)("GLTLANDSL_VALUEFIC", m_GLTLANDSL.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_GLTLANDSL_VALUEFICColumn)
            _GLTLANDSL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("GLTLANDSL_VALUEINFOCONDPARAM", m_GLTLANDSL.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_GLTLANDSL_VALUEINFOCONDPARAMColumn)
            _GLTLANDSL_VALUEQMODEColumn = New ModelColumn(Of String, String)("GLTLANDSL_VALUEQMODE", m_GLTLANDSL.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_GLTLANDSL_VALUEQMODEColumn)

            'Tabelle STATUSAKT
            _STATUSAKT_VALUEColumn = New ModelColumn(Of String, String)("STATUSAKT_VALUE", m_STATUSAKT.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            ' STATUSAKT and STATUSSACH both begin with STATUS. AKT sorts before SACH, which sets
            ' the order of these two blocks.
            Columns.Add(_STATUSAKT_VALUEColumn)
            _STATUSAKT_VALUEDBColumn = New ModelColumn(Of String, String)("STATUSAKT_VALUEDB", m_STATUSAKT.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_STATUSAKT_VALUEDBColumn)
            _STATUSAKT_VALUEFICColumn = New ModelColumn(Of String, String)("STATUSAKT_VALUEFIC", m_STATUSAKT.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_STATUSAKT_VALUEFICColumn)
            _STATUSAKT_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("STATUSAKT_VALUEINFOCONDPARAM", m_STATUSAKT.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_STATUSAKT_VALUEINFOCONDPARAMColumn)
            _STATUSAKT_VALUEQMODEColumn = New ModelColumn(Of String, String)("STATUSAKT_VALUEQMODE", m_STATUSAKT.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_STATUSAKT_VALUEQMODEColumn)

            'Tabelle STATUSSACH
            _STATUSSACH_VALUEColumn = New ModelColumn(Of String, String)("STATUSSACH_VALUE", m_STATUSSACH.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            ' STATUSSACH is the last block whose table type is nested in TALAView. Only TAXZHLÜBER
            ' follows it.
            Columns.Add(_STATUSSACH_VALUEColumn)
            _STATUSSACH_VALUEDBColumn = New ModelColumn(Of String, String)("STATUSSACH_VALUEDB", m_STATUSSACH.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_STATUSSACH_VALUEDBColumn)
            _STATUSSACH_VALUEFICColumn = New ModelColumn(Of String, String)("STATUSSACH_VALUEFIC", m_STATUSSACH.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_STATUSSACH_VALUEFICColumn)
            _STATUSSACH_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("STATUSSACH_VALUEINFOCONDPARAM", m_STATUSSACH.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_STATUSSACH_VALUEINFOCONDPARAMColumn)
            _STATUSSACH_VALUEQMODEColumn = New ModelColumn(Of String, String)("STATUSSACH_VALUEQMODE", m_STATUSSACH.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_STATUSSACH_VALUEQMODEColumn)

            'Tabelle TAXZHLÜBER
            _TAXZHLÜBER_VALUEColumn = New ModelColumn(Of String, String)("TAXZHLÜBER_VALUE", m_TAXZHLÜBER.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            ' These source columns come from the TAXZHLÜBERView table type fetched at the top. The
            ' view names still use the same table-key prefix as the other lookup tables, so they
            ' stay unique within Columns.
            Columns.Add(_TAXZHLÜBER_VALUEColumn)
            ' TAXZHLÜBERView.TAXZHLÜBERTable must expose these five column properties for this
            ' method to compile. This block reads no VALUE1 or VALUE2.
            _TAXZHLÜBER_VALUEDBColumn = New ModelColumn(Of String, String)("TAXZHLÜBER_VALUEDB", m_TAXZHLÜBER.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_TAXZHLÜBER_VALUEDBColumn)
            _TAXZHLÜBER_VALUEFICColumn = New ModelColumn(Of String, String)("TAXZHLÜBER_VALUEFIC", m_TAXZHLÜBER.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_TAXZHLÜBER_VALUEFICColumn)
            _TAXZHLÜBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("TAXZHLÜBER_VALUEINFOCONDPARAM", m_TAXZHLÜBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_TAXZHLÜBER_VALUEINFOCONDPARAMColumn)
            _TAXZHLÜBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("TAXZHLÜBER_VALUEQMODE", m_TAXZHLÜBER.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            ' This last add brings the method's total to 112 columns: 28 from TALA, 70 from the
            ' fourteen five-column lookup blocks and 14 from the two seven-column blocks of
            ' BNLNDSL and GLTLANDSL.
            Columns.Add(_TAXZHLÜBER_VALUEQMODEColumn)

        End Sub

#End Region

    End Class

End Namespace
