' Builds the column set of a model view that joins a K046 table with thirteen lookup tables.
' CreateColumns fetches each table from the shared _tables store by its string key and casts it to
' its concrete table type. It then wraps the source columns one by one in ModelColumn objects,
' storing each in a field and appending it to Me.Columns. Thirty-one columns come from K046
' itself, with Integer, String or Date types. Each lookup table adds the same five String columns.
' Option Strict On forbids implicit narrowing, which is why every table lookup below carries an
' explicit DirectCast.
Option Explicit On
Option Strict On
Option Compare Binary

Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.K046
    Partial Public Class K046View
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Overrides the base ModelView hook so the base class decides when columns are created;
        ''' this body only reads _tables and writes the column fields and Me.Columns. All fourteen
        ''' tables must already be registered in _tables under the exact keys used below before this
        ''' runs, since every later line dereferences them. The method adds rather than clears, so
        ''' calling it a second time on the same instance appends every column again after the first
        ''' set.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' DirectCast does no conversion: if the stored object is not a K046Table it throws
            ' InvalidCastException, while a stored Nothing passes the cast and only fails later
            ' with NullReferenceException when its column property is read.
            Dim workK046 As K046Table = DirectCast(_tables.Value("K046"), K046Table)
            Dim workAMTAZID As AMTAZIDTable = DirectCast(_tables.Value("AMTAZID"), AMTAZIDTable)
            Dim workBEAZUOEL01 As BEAZUOEL01Table = DirectCast(_tables.Value("BEAZUOEL01"), BEAZUOEL01Table)
            Dim workBEAZUOEL02 As BEAZUOEL02Table = DirectCast(_tables.Value("BEAZUOEL02"), BEAZUOEL02Table)
            Dim workBEAZUOEL03 As BEAZUOEL03Table = DirectCast(_tables.Value("BEAZUOEL03"), BEAZUOEL03Table)
            Dim workBEAZUOEL04 As BEAZUOEL04Table = DirectCast(_tables.Value("BEAZUOEL04"), BEAZUOEL04Table)
            Dim workFRINST As FRINSTTable = DirectCast(_tables.Value("FRINST"), FRINSTTable)
            Dim workKATEG As KATEGTable = DirectCast(_tables.Value("KATEG"), KATEGTable)
            Dim workNAMIZID1 As NAMIZID1Table = DirectCast(_tables.Value("NAMIZID1"), NAMIZID1Table)
            Dim workNAMIZID2 As NAMIZID2Table = DirectCast(_tables.Value("NAMIZID2"), NAMIZID2Table)
            Dim workNAMIZID3 As NAMIZID3Table = DirectCast(_tables.Value("NAMIZID3"), NAMIZID3Table)
            Dim workTXID As TXIDTable = DirectCast(_tables.Value("TXID"), TXIDTable)
            Dim workWOFLID As WOFLIDTable = DirectCast(_tables.Value("WOFLID"), WOFLIDTable)
            ' This is the last table fetch, so every cast has succeeded before the first column is
            ' built, and a failing table leaves Me.Columns untouched by this call.
            Dim workZTDIFFEINH As ZTDIFFEINHTable = DirectCast(_tables.Value("ZTDIFFEINH"), ZTDIFFEINHTable)
            ' Every column follows one two-step pattern: build a ModelColumn from a name and a
            ' source column, keep it in its field, then add that same instance to Me.Columns. The
            ' name is the table key, an underscore and the source property name without "Column",
            ' so workK046.ALERTDATEColumn becomes "K046_ALERTDATE". Both type arguments are the
            ' same type in every column here.
            _K046_ALERTDATEColumn = New ModelColumn(Of Integer, Integer)("K046_ALERTDATE", workK046.ALERTDATEColumn)
            ' Adding the same instance that the field holds means code reading
            ' _K046_ALERTDATEColumn and code walking Me.Columns see one object, not two copies.
            Me.Columns.Add(_K046_ALERTDATEColumn)
            _K046_AMTAZColumn = New ModelColumn(Of Integer, Integer)("K046_AMTAZ", workK046.AMTAZColumn)
            Me.Columns.Add(_K046_AMTAZColumn)
            _K046_ANLASSColumn = New ModelColumn(Of Integer, Integer)("K046_ANLASS", workK046.ANLASSColumn)
            Me.Columns.Add(_K046_ANLASSColumn)
            _K046_AUTOWNOTColumn = New ModelColumn(Of Integer, Integer)("K046_AUTOWNOT", workK046.AUTOWNOTColumn)
            Me.Columns.Add(_K046_AUTOWNOTColumn)
            _K046_AUTOWNOT2Column = New ModelColumn(Of Integer, Integer)("K046_AUTOWNOT2", workK046.AUTOWNOT2Column)
            Me.Columns.Add(_K046_AUTOWNOT2Column)
            ' The first String-typed K046 column; the K046 block mixes Integer, String and Date
            ' type arguments, so each line's type must be read individually rather than assumed
            ' from its neighbours.
            _K046_BEZAUSLColumn = New ModelColumn(Of String, String)("K046_BEZAUSL", workK046.BEZAUSLColumn)
            Me.Columns.Add(_K046_BEZAUSLColumn)
            _K046_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("K046_BEZEICHNUNG", workK046.BEZEICHNUNGColumn)
            Me.Columns.Add(_K046_BEZEICHNUNGColumn)
            ' The names carry the non-ASCII letter Ä in both the string and the member, so any
            ' code that looks columns up by name must use this exact spelling; the three DATUMÄN
            ' columns and DATUMZU are the only Date columns.
            _K046_DATUMÄN1Column = New ModelColumn(Of Date, Date)("K046_DATUMÄN1", workK046.DATUMÄN1Column)
            Me.Columns.Add(_K046_DATUMÄN1Column)
            _K046_DATUMÄN2Column = New ModelColumn(Of Date, Date)("K046_DATUMÄN2", workK046.DATUMÄN2Column)
            Me.Columns.Add(_K046_DATUMÄN2Column)
            _K046_DATUMÄN3Column = New ModelColumn(Of Date, Date)("K046_DATUMÄN3", workK046.DATUMÄN3Column)
            Me.Columns.Add(_K046_DATUMÄN3Column)
            _K046_DATUMZUColumn = New ModelColumn(Of Date, Date)("K046_DATUMZU", workK046.DATUMZUColumn)
            Me.Columns.Add(_K046_DATUMZUColumn)
            _K046_GEBZHLColumn = New ModelColumn(Of Integer, Integer)("K046_GEBZHL", workK046.GEBZHLColumn)
            Me.Columns.Add(_K046_GEBZHLColumn)
            _K046_GERAZColumn = New ModelColumn(Of Integer, Integer)("K046_GERAZ", workK046.GERAZColumn)
            Me.Columns.Add(_K046_GERAZColumn)
            _K046_KENNMASKColumn = New ModelColumn(Of String, String)("K046_KENNMASK", workK046.KENNMASKColumn)
            Me.Columns.Add(_K046_KENNMASKColumn)
            _K046_MANTEXTColumn = New ModelColumn(Of Integer, Integer)("K046_MANTEXT", workK046.MANTEXTColumn)
            Me.Columns.Add(_K046_MANTEXTColumn)
            _K046_MANUELLTEXTColumn = New ModelColumn(Of String, String)("K046_MANUELLTEXT", workK046.MANUELLTEXTColumn)
            Me.Columns.Add(_K046_MANUELLTEXTColumn)
            _K046_NAMIZColumn = New ModelColumn(Of Integer, Integer)("K046_NAMIZ", workK046.NAMIZColumn)
            Me.Columns.Add(_K046_NAMIZColumn)
            ' PKEY is typed String like the text columns; nothing in this method gives it any
            ' treatment that differs from the surrounding K046 columns.
            _K046_PKEYColumn = New ModelColumn(Of String, String)("K046_PKEY", workK046.PKEYColumn)
            Me.Columns.Add(_K046_PKEYColumn)
            _K046_TXBLOVISColumn = New ModelColumn(Of Integer, Integer)("K046_TXBLOVIS", workK046.TXBLOVISColumn)
            Me.Columns.Add(_K046_TXBLOVISColumn)
            _K046_TXID2Column = New ModelColumn(Of String, String)("K046_TXID2", workK046.TXID2Column)
            Me.Columns.Add(_K046_TXID2Column)
            _K046_TXID3Column = New ModelColumn(Of String, String)("K046_TXID3", workK046.TXID3Column)
            Me.Columns.Add(_K046_TXID3Column)
            _K046_UEBDATColumn = New ModelColumn(Of Integer, Integer)("K046_UEBDAT", workK046.UEBDATColumn)
            Me.Columns.Add(_K046_UEBDATColumn)
            ' The USERÄN1 to USERÄN3 columns share the Ä spelling used by the DATUMÄN columns
            ' above and are String-typed.
            _K046_USERÄN1Column = New ModelColumn(Of String, String)("K046_USERÄN1", workK046.USERÄN1Column)
            Me.Columns.Add(_K046_USERÄN1Column)
            _K046_USERÄN2Column = New ModelColumn(Of String, String)("K046_USERÄN2", workK046.USERÄN2Column)
            Me.Columns.Add(_K046_USERÄN2Column)
            _K046_USERÄN3Column = New ModelColumn(Of String, String)("K046_USERÄN3", workK046.USERÄN3Column)
            Me.Columns.Add(_K046_USERÄN3Column)
            _K046_USERZUColumn = New ModelColumn(Of String, String)("K046_USERZU", workK046.USERZUColumn)
            Me.Columns.Add(_K046_USERZUColumn)
            _K046_WEITERTEXTColumn = New ModelColumn(Of String, String)("K046_WEITERTEXT", workK046.WEITERTEXTColumn)
            Me.Columns.Add(_K046_WEITERTEXTColumn)
            _K046_WKEINDIALOGColumn = New ModelColumn(Of Integer, Integer)("K046_WKEINDIALOG", workK046.WKEINDIALOGColumn)
            Me.Columns.Add(_K046_WKEINDIALOGColumn)
            _K046_WOFLABSColumn = New ModelColumn(Of String, String)("K046_WOFLABS", workK046.WOFLABSColumn)
            Me.Columns.Add(_K046_WOFLABSColumn)
            _K046_ZTAUFWColumn = New ModelColumn(Of String, String)("K046_ZTAUFW", workK046.ZTAUFWColumn)
            Me.Columns.Add(_K046_ZTAUFWColumn)
            ' ZTDIFF closes the K046 block, which adds thirty-one columns in alphabetical order of
            ' their source property names; the lookup-table columns all come after them.
            _K046_ZTDIFFColumn = New ModelColumn(Of Integer, Integer)("K046_ZTDIFF", workK046.ZTDIFFColumn)
            Me.Columns.Add(_K046_ZTDIFFColumn)
            ' From here each lookup table contributes exactly five String columns in the fixed
            ' order VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM, VALUEQMODE. Because every lookup
            ' table has a VALUE column, the table prefix is what keeps the names distinct, for
            ' example "AMTAZID_VALUE" versus "KATEG_VALUE".
            _AMTAZID_VALUEColumn = New ModelColumn(Of String, String)("AMTAZID_VALUE", workAMTAZID.VALUEColumn)
            Me.Columns.Add(_AMTAZID_VALUEColumn)
            _AMTAZID_VALUEDBColumn = New ModelColumn(Of String, String)("AMTAZID_VALUEDB", workAMTAZID.VALUEDBColumn)
            Me.Columns.Add(_AMTAZID_VALUEDBColumn)
            _AMTAZID_VALUEFICColumn = New ModelColumn(Of String, String)("AMTAZID_VALUEFIC", workAMTAZID.VALUEFICColumn)
            Me.Columns.Add(_AMTAZID_VALUEFICColumn)
            _AMTAZID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("AMTAZID_VALUEINFOCONDPARAM", workAMTAZID.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_AMTAZID_VALUEINFOCONDPARAMColumn)
            _AMTAZID_VALUEQMODEColumn = New ModelColumn(Of String, String)("AMTAZID_VALUEQMODE", workAMTAZID.VALUEQMODEColumn)
            Me.Columns.Add(_AMTAZID_VALUEQMODEColumn)
            ' The four BEAZUOEL tables are numbered 01 to 04 and each adds its own five columns;
            ' their names differ only in the two-digit part of the prefix.
            _BEAZUOEL01_VALUEColumn = New ModelColumn(Of String, String)("BEAZUOEL01_VALUE", workBEAZUOEL01.VALUEColumn)
            Me.Columns.Add(_BEAZUOEL01_VALUEColumn)
            _BEAZUOEL01_VALUEDBColumn = New ModelColumn(Of String, String)("BEAZUOEL01_VALUEDB", workBEAZUOEL01.VALUEDBColumn)
            Me.Columns.Add(_BEAZUOEL01_VALUEDBColumn)
            _BEAZUOEL01_VALUEFICColumn = New ModelColumn(Of String, String)("BEAZUOEL01_VALUEFIC", workBEAZUOEL01.VALUEFICColumn)
            Me.Columns.Add(_BEAZUOEL01_VALUEFICColumn)
            _BEAZUOEL01_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BEAZUOEL01_VALUEINFOCONDPARAM", workBEAZUOEL01.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_BEAZUOEL01_VALUEINFOCONDPARAMColumn)
            _BEAZUOEL01_VALUEQMODEColumn = New ModelColumn(Of String, String)("BEAZUOEL01_VALUEQMODE", workBEAZUOEL01.VALUEQMODEColumn)
            Me.Columns.Add(_BEAZUOEL01_VALUEQMODEColumn)
            ' The BEAZUOEL02 columns read from workBEAZUOEL02, not from the 01 table; copying a
            ' block without updating both the prefix string and the source table would give a
            ' column whose name and data disagree.
            _BEAZUOEL02_VALUEColumn = New ModelColumn(Of String, String)("BEAZUOEL02_VALUE", workBEAZUOEL02.VALUEColumn)
            Me.Columns.Add(_BEAZUOEL02_VALUEColumn)
            _BEAZUOEL02_VALUEDBColumn = New ModelColumn(Of String, String)("BEAZUOEL02_VALUEDB", workBEAZUOEL02.VALUEDBColumn)
            Me.Columns.Add(_BEAZUOEL02_VALUEDBColumn)
            _BEAZUOEL02_VALUEFICColumn = New ModelColumn(Of String, String)("BEAZUOEL02_VALUEFIC", workBEAZUOEL02.VALUEFICColumn)
            Me.Columns.Add(_BEAZUOEL02_VALUEFICColumn)
            _BEAZUOEL02_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BEAZUOEL02_VALUEINFOCONDPARAM", workBEAZUOEL02.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_BEAZUOEL02_VALUEINFOCONDPARAMColumn)
            _BEAZUOEL02_VALUEQMODEColumn = New ModelColumn(Of String, String)("BEAZUOEL02_VALUEQMODE", workBEAZUOEL02.VALUEQMODEColumn)
            Me.Columns.Add(_BEAZUOEL02_VALUEQMODEColumn)
            _BEAZUOEL03_VALUEColumn = New ModelColumn(Of String, String)("BEAZUOEL03_VALUE", workBEAZUOEL03.VALUEColumn)
            Me.Columns.Add(_BEAZUOEL03_VALUEColumn)
            _BEAZUOEL03_VALUEDBColumn = New ModelColumn(Of String, String)("BEAZUOEL03_VALUEDB", workBEAZUOEL03.VALUEDBColumn)
            Me.Columns.Add(_BEAZUOEL03_VALUEDBColumn)
            _BEAZUOEL03_VALUEFICColumn = New ModelColumn(Of String, String)("BEAZUOEL03_VALUEFIC", workBEAZUOEL03.VALUEFICColumn)
            Me.Columns.Add(_BEAZUOEL03_VALUEFICColumn)
            _BEAZUOEL03_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BEAZUOEL03_VALUEINFOCONDPARAM", workBEAZUOEL03.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_BEAZUOEL03_VALUEINFOCONDPARAMColumn)
            _BEAZUOEL03_VALUEQMODEColumn = New ModelColumn(Of String, String)("BEAZUOEL03_VALUEQMODE", workBEAZUOEL03.VALUEQMODEColumn)
            Me.Columns.Add(_BEAZUOEL03_VALUEQMODEColumn)
            _BEAZUOEL04_VALUEColumn = New ModelColumn(Of String, String)("BEAZUOEL04_VALUE", workBEAZUOEL04.VALUEColumn)
            Me.Columns.Add(_BEAZUOEL04_VALUEColumn)
            _BEAZUOEL04_VALUEDBColumn = New ModelColumn(Of String, String)("BEAZUOEL04_VALUEDB", workBEAZUOEL04.VALUEDBColumn)
            Me.Columns.Add(_BEAZUOEL04_VALUEDBColumn)
            _BEAZUOEL04_VALUEFICColumn = New ModelColumn(Of String, String)("BEAZUOEL04_VALUEFIC", workBEAZUOEL04.VALUEFICColumn)
            Me.Columns.Add(_BEAZUOEL04_VALUEFICColumn)
            _BEAZUOEL04_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BEAZUOEL04_VALUEINFOCONDPARAM", workBEAZUOEL04.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_BEAZUOEL04_VALUEINFOCONDPARAMColumn)
            _BEAZUOEL04_VALUEQMODEColumn = New ModelColumn(Of String, String)("BEAZUOEL04_VALUEQMODE", workBEAZUOEL04.VALUEQMODEColumn)
            Me.Columns.Add(_BEAZUOEL04_VALUEQMODEColumn)
            ' FRINST follows the same five-column order; keeping that order across tables means
            ' the fifth column of every block is always the VALUEQMODE column.
            _FRINST_VALUEColumn = New ModelColumn(Of String, String)("FRINST_VALUE", workFRINST.VALUEColumn)
            Me.Columns.Add(_FRINST_VALUEColumn)
            _FRINST_VALUEDBColumn = New ModelColumn(Of String, String)("FRINST_VALUEDB", workFRINST.VALUEDBColumn)
            Me.Columns.Add(_FRINST_VALUEDBColumn)
            _FRINST_VALUEFICColumn = New ModelColumn(Of String, String)("FRINST_VALUEFIC", workFRINST.VALUEFICColumn)
            Me.Columns.Add(_FRINST_VALUEFICColumn)
            _FRINST_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FRINST_VALUEINFOCONDPARAM", workFRINST.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_FRINST_VALUEINFOCONDPARAMColumn)
            _FRINST_VALUEQMODEColumn = New ModelColumn(Of String, String)("FRINST_VALUEQMODE", workFRINST.VALUEQMODEColumn)
            Me.Columns.Add(_FRINST_VALUEQMODEColumn)
            ' KATEG adds its five columns right after FRINST, keeping the lookup blocks in
            ' alphabetical order of their table keys.
            _KATEG_VALUEColumn = New ModelColumn(Of String, String)("KATEG_VALUE", workKATEG.VALUEColumn)
            Me.Columns.Add(_KATEG_VALUEColumn)
            _KATEG_VALUEDBColumn = New ModelColumn(Of String, String)("KATEG_VALUEDB", workKATEG.VALUEDBColumn)
            Me.Columns.Add(_KATEG_VALUEDBColumn)
            _KATEG_VALUEFICColumn = New ModelColumn(Of String, String)("KATEG_VALUEFIC", workKATEG.VALUEFICColumn)
            Me.Columns.Add(_KATEG_VALUEFICColumn)
            _KATEG_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("KATEG_VALUEINFOCONDPARAM", workKATEG.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_KATEG_VALUEINFOCONDPARAMColumn)
            _KATEG_VALUEQMODEColumn = New ModelColumn(Of String, String)("KATEG_VALUEQMODE", workKATEG.VALUEQMODEColumn)
            Me.Columns.Add(_KATEG_VALUEQMODEColumn)
            ' NAMIZID1 to NAMIZID3 are three separate tables with their own keys in _tables, each
            ' mapped into its own five prefixed columns.
            _NAMIZID1_VALUEColumn = New ModelColumn(Of String, String)("NAMIZID1_VALUE", workNAMIZID1.VALUEColumn)
            Me.Columns.Add(_NAMIZID1_VALUEColumn)
            _NAMIZID1_VALUEDBColumn = New ModelColumn(Of String, String)("NAMIZID1_VALUEDB", workNAMIZID1.VALUEDBColumn)
            Me.Columns.Add(_NAMIZID1_VALUEDBColumn)
            _NAMIZID1_VALUEFICColumn = New ModelColumn(Of String, String)("NAMIZID1_VALUEFIC", workNAMIZID1.VALUEFICColumn)
            Me.Columns.Add(_NAMIZID1_VALUEFICColumn)
            _NAMIZID1_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("NAMIZID1_VALUEINFOCONDPARAM", workNAMIZID1.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_NAMIZID1_VALUEINFOCONDPARAMColumn)
            _NAMIZID1_VALUEQMODEColumn = New ModelColumn(Of String, String)("NAMIZID1_VALUEQMODE", workNAMIZID1.VALUEQMODEColumn)
            Me.Columns.Add(_NAMIZID1_VALUEQMODEColumn)
            _NAMIZID2_VALUEColumn = New ModelColumn(Of String, String)("NAMIZID2_VALUE", workNAMIZID2.VALUEColumn)
            Me.Columns.Add(_NAMIZID2_VALUEColumn)
            _NAMIZID2_VALUEDBColumn = New ModelColumn(Of String, String)("NAMIZID2_VALUEDB", workNAMIZID2.VALUEDBColumn)
            Me.Columns.Add(_NAMIZID2_VALUEDBColumn)
            _NAMIZID2_VALUEFICColumn = New ModelColumn(Of String, String)("NAMIZID2_VALUEFIC", workNAMIZID2.VALUEFICColumn)
            Me.Columns.Add(_NAMIZID2_VALUEFICColumn)
            _NAMIZID2_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("NAMIZID2_VALUEINFOCONDPARAM", workNAMIZID2.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_NAMIZID2_VALUEINFOCONDPARAMColumn)
            _NAMIZID2_VALUEQMODEColumn = New ModelColumn(Of String, String)("NAMIZID2_VALUEQMODE", workNAMIZID2.VALUEQMODEColumn)
            Me.Columns.Add(_NAMIZID2_VALUEQMODEColumn)
            ' NAMIZID3 is the last of the numbered NAMIZID tables; its block reads only from
            ' workNAMIZID3.
            _NAMIZID3_VALUEColumn = New ModelColumn(Of String, String)("NAMIZID3_VALUE", workNAMIZID3.VALUEColumn)
            Me.Columns.Add(_NAMIZID3_VALUEColumn)
            _NAMIZID3_VALUEDBColumn = New ModelColumn(Of String, String)("NAMIZID3_VALUEDB", workNAMIZID3.VALUEDBColumn)
            Me.Columns.Add(_NAMIZID3_VALUEDBColumn)
            _NAMIZID3_VALUEFICColumn = New ModelColumn(Of String, String)("NAMIZID3_VALUEFIC", workNAMIZID3.VALUEFICColumn)
            Me.Columns.Add(_NAMIZID3_VALUEFICColumn)
            _NAMIZID3_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("NAMIZID3_VALUEINFOCONDPARAM", workNAMIZID3.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_NAMIZID3_VALUEINFOCONDPARAMColumn)
            _NAMIZID3_VALUEQMODEColumn = New ModelColumn(Of String, String)("NAMIZID3_VALUEQMODE", workNAMIZID3.VALUEQMODEColumn)
            Me.Columns.Add(_NAMIZID3_VALUEQMODEColumn)
            ' TXID's columns are separate from the K046 fields TXID2 and TXID3 added earlier;
            ' those two are plain String columns of K046, not of this lookup table.
            _TXID_VALUEColumn = New ModelColumn(Of String, String)("TXID_VALUE", workTXID.VALUEColumn)
            Me.Columns.Add(_TXID_VALUEColumn)
            _TXID_VALUEDBColumn = New ModelColumn(Of String, String)("TXID_VALUEDB", workTXID.VALUEDBColumn)
            Me.Columns.Add(_TXID_VALUEDBColumn)
            _TXID_VALUEFICColumn = New ModelColumn(Of String, String)("TXID_VALUEFIC", workTXID.VALUEFICColumn)
            Me.Columns.Add(_TXID_VALUEFICColumn)
            _TXID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("TXID_VALUEINFOCONDPARAM", workTXID.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_TXID_VALUEINFOCONDPARAMColumn)
            _TXID_VALUEQMODEColumn = New ModelColumn(Of String, String)("TXID_VALUEQMODE", workTXID.VALUEQMODEColumn)
            Me.Columns.Add(_TXID_VALUEQMODEColumn)
            ' WOFLID's block follows the same pattern; the K046 column WOFLABS added earlier
            ' belongs to K046, not to this table.
            _WOFLID_VALUEColumn = New ModelColumn(Of String, String)("WOFLID_VALUE", workWOFLID.VALUEColumn)
            Me.Columns.Add(_WOFLID_VALUEColumn)
            _WOFLID_VALUEDBColumn = New ModelColumn(Of String, String)("WOFLID_VALUEDB", workWOFLID.VALUEDBColumn)
            Me.Columns.Add(_WOFLID_VALUEDBColumn)
            _WOFLID_VALUEFICColumn = New ModelColumn(Of String, String)("WOFLID_VALUEFIC", workWOFLID.VALUEFICColumn)
            Me.Columns.Add(_WOFLID_VALUEFICColumn)
            _WOFLID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("WOFLID_VALUEINFOCONDPARAM", workWOFLID.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_WOFLID_VALUEINFOCONDPARAMColumn)
            _WOFLID_VALUEQMODEColumn = New ModelColumn(Of String, String)("WOFLID_VALUEQMODE", workWOFLID.VALUEQMODEColumn)
            Me.Columns.Add(_WOFLID_VALUEQMODEColumn)
            ' ZTDIFFEINH is the last lookup table, which brings the lookup blocks to thirteen
            ' tables times five columns, sixty-five columns.
            _ZTDIFFEINH_VALUEColumn = New ModelColumn(Of String, String)("ZTDIFFEINH_VALUE", workZTDIFFEINH.VALUEColumn)
            Me.Columns.Add(_ZTDIFFEINH_VALUEColumn)
            _ZTDIFFEINH_VALUEDBColumn = New ModelColumn(Of String, String)("ZTDIFFEINH_VALUEDB", workZTDIFFEINH.VALUEDBColumn)
            Me.Columns.Add(_ZTDIFFEINH_VALUEDBColumn)
            _ZTDIFFEINH_VALUEFICColumn = New ModelColumn(Of String, String)("ZTDIFFEINH_VALUEFIC", workZTDIFFEINH.VALUEFICColumn)
            Me.Columns.Add(_ZTDIFFEINH_VALUEFICColumn)
            _ZTDIFFEINH_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ZTDIFFEINH_VALUEINFOCONDPARAM", workZTDIFFEINH.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_ZTDIFFEINH_VALUEINFOCONDPARAMColumn)
            ' The final Add leaves ninety-six columns from this call in Me.Columns: thirty-one
            ' from K046 and sixty-five from the lookup tables. A new column has to be both
            ' assigned to its field and added here, or the field and the collection will disagree.
            _ZTDIFFEINH_VALUEQMODEColumn = New ModelColumn(Of String, String)("ZTDIFFEINH_VALUEQMODE", workZTDIFFEINH.VALUEQMODEColumn)
            Me.Columns.Add(_ZTDIFFEINH_VALUEQMODEColumn)
        End Sub

    End Class
End Namespace
