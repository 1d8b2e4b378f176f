' Builds the column set of the MAGE view through the CreateColumns override of ModelView. The
' method looks up eight tables by key in the inherited _tables collection, wraps columns of those
' tables in typed ModelColumn objects, keeps each wrapper in its own backing field and appends it
' to Columns. The 33 columns of the "MAGE" table come first, followed by string columns from seven
' lookup tables, so the order of the Add calls fixes every column's position in Columns. Each
' wrapper pairs a view name with a source column, a type pair and that type's zero value. The view
' name is the table prefix, an underscore and the source column name.
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.MAGE
        Partial Public Class MAGEView
            Inherits ObroFen.Data.Specialized.ModelView


#Disable Warning BC42505 ' Übereinstimmende explizite Konvertierung von "ModelColumn(Of String, String)" in "ModelColumn".
            Protected Overrides Sub CreateColumns()
                ' The "MAGE" key yields the main table, whose 33 columns feed the first block of
                ' wrappers. The result is assigned to a variable declared as MAGETable, so the
                ' stored object has to convert to that type or the assignment fails at run time.
                Dim Tbl As MAGETable = Me._tables.Value("MAGE")
                ' The seven lookup tables are keyed by the same text as their type names without
                ' the Table suffix, for example "AMTID" for AMTIDTable. The same text reappears as
                ' the prefix of their view column names below, so a changed key has to be changed
                ' in three places: here, in the view names and wherever _tables is filled.
                Dim Tbl_mAMTID As AMTIDTable = Me._tables.Value("AMTID")
                Dim Tbl_mAMTQUIUID As AMTQUIUIDTable = Me._tables.Value("AMTQUIUID")
                Dim Tbl_mAMTZHLART As AMTZHLARTTable = Me._tables.Value("AMTZHLART")
                Dim Tbl_mAMTZHLFREIGABE As AMTZHLFREIGABETable = Me._tables.Value("AMTZHLFREIGABE")
                Dim Tbl_mAMTZHLUID As AMTZHLUIDTable = Me._tables.Value("AMTZHLUID")
                Dim Tbl_mGEPABRSTUFE As GEPABRSTUFETable = Me._tables.Value("GEPABRSTUFE")
                Dim Tbl_mREGABRSTUFE As REGABRSTUFETable = Me._tables.Value("REGABRSTUFE")

                ' Every constructor call in this method follows one pattern: the view name, the
                ' source column, Nothing, the zero value of the column's type and an empty
                ' ModelColumnFilter array. As a result, no wrapper built here carries a filter.
                ' For String columns the zero value is Nothing, as in this call.
                Me._MAGE_AMTAZColumn = New ModelColumn(Of String, String)("MAGE_AMTAZ", Tbl.AMTAZColumn, Nothing, Nothing, New ModelColumnFilter() {})
                ' The field is assigned before Add, so the field and the Columns entry refer to
                ' the same wrapper object. Swapping the two lines would add whatever the field
                ' held before, which is Nothing on a first build.
                Me.Columns.Add(Me._MAGE_AMTAZColumn)
                ' AMTBETRAGGES is the only Decimal column, and its fourth argument is
                ' Decimal.Zero. As in every wrapper here, both generic type arguments are the same
                ' type, and the fourth argument is a value of that type.
                Me._MAGE_AMTBETRAGGESColumn = New ModelColumn(Of Decimal, Decimal)("MAGE_AMTBETRAGGES", Tbl.AMTBETRAGGESColumn, Nothing, Decimal.Zero, New ModelColumnFilter() {})
                Me.Columns.Add(Me._MAGE_AMTBETRAGGESColumn)
                ' Date columns, ten in the MAGE block, pass Date.MinValue. In Visual Basic,
                ' Nothing converted to Date gives the same value, so writing Date.MinValue only
                ' makes the zero value explicit rather than choosing a different one.
                Me._MAGE_AMTQUIDATColumn = New ModelColumn(Of Date, Date)("MAGE_AMTQUIDAT", Tbl.AMTQUIDATColumn, Nothing, Date.MinValue, New ModelColumnFilter() {})
                Me.Columns.Add(Me._MAGE_AMTQUIDATColumn)
                Me._MAGE_AMTZHLDATColumn = New ModelColumn(Of Date, Date)("MAGE_AMTZHLDAT", Tbl.AMTZHLDATColumn, Nothing, Date.MinValue, New ModelColumnFilter() {})
                Me.Columns.Add(Me._MAGE_AMTZHLDATColumn)
                ' Integer columns, eight in the MAGE block, pass 0 as the fourth argument. Of the
                ' 33 MAGE columns, 14 are strings, 10 dates, 8 integers and 1 decimal.
                Me._MAGE_AUSDIREKTColumn = New ModelColumn(Of Integer, Integer)("MAGE_AUSDIREKT", Tbl.AUSDIREKTColumn, Nothing, 0, New ModelColumnFilter() {})
                Me.Columns.Add(Me._MAGE_AUSDIREKTColumn)
                Me._MAGE_AUSRECHColumn = New ModelColumn(Of Integer, Integer)("MAGE_AUSRECH", Tbl.AUSRECHColumn, Nothing, 0, New ModelColumnFilter() {})
                Me.Columns.Add(Me._MAGE_AUSRECHColumn)
                Me._MAGE_AUSTAXColumn = New ModelColumn(Of Integer, Integer)("MAGE_AUSTAX", Tbl.AUSTAXColumn, Nothing, 0, New ModelColumnFilter() {})
                Me.Columns.Add(Me._MAGE_AUSTAXColumn)
                Me._MAGE_BEMERKUNGColumn = New ModelColumn(Of String, String)("MAGE_BEMERKUNG", Tbl.BEMERKUNGColumn, Nothing, Nothing, New ModelColumnFilter() {})
                Me.Columns.Add(Me._MAGE_BEMERKUNGColumn)
                ' The view name string repeats the identifier's spelling, including Ä. The string
                ' is not derived from the property, so renaming the source column property needs a
                ' matching change in the literal, and the compiler checks only the property.
                Me._MAGE_DATUMÄN1Column = New ModelColumn(Of Date, Date)("MAGE_DATUMÄN1", Tbl.DATUMÄN1Column, Nothing, Date.MinValue, New ModelColumnFilter() {})
                Me.Columns.Add(Me._MAGE_DATUMÄN1Column)
                Me._MAGE_DATUMÄN2Column = New ModelColumn(Of Date, Date)("MAGE_DATUMÄN2", Tbl.DATUMÄN2Column, Nothing, Date.MinValue, New ModelColumnFilter() {})
                Me.Columns.Add(Me._MAGE_DATUMÄN2Column)
                Me._MAGE_DATUMÄN3Column = New ModelColumn(Of Date, Date)("MAGE_DATUMÄN3", Tbl.DATUMÄN3Column, Nothing, Date.MinValue, New ModelColumnFilter() {})
                Me.Columns.Add(Me._MAGE_DATUMÄN3Column)
                Me._MAGE_DATUMZUColumn = New ModelColumn(Of Date, Date)("MAGE_DATUMZU", Tbl.DATUMZUColumn, Nothing, Date.MinValue, New ModelColumnFilter() {})
                Me.Columns.Add(Me._MAGE_DATUMZUColumn)
                Me._MAGE_FREIGABEDATColumn = New ModelColumn(Of Date, Date)("MAGE_FREIGABEDAT", Tbl.FREIGABEDATColumn, Nothing, Date.MinValue, New ModelColumnFilter() {})
                Me.Columns.Add(Me._MAGE_FREIGABEDATColumn)
                Me._MAGE_FREIGABEUIDColumn = New ModelColumn(Of String, String)("MAGE_FREIGABEUID", Tbl.FREIGABEUIDColumn, Nothing, Nothing, New ModelColumnFilter() {})
                Me.Columns.Add(Me._MAGE_FREIGABEUIDColumn)
                Me._MAGE_GEPFLLDATColumn = New ModelColumn(Of Date, Date)("MAGE_GEPFLLDAT", Tbl.GEPFLLDATColumn, Nothing, Date.MinValue, New ModelColumnFilter() {})
                Me.Columns.Add(Me._MAGE_GEPFLLDATColumn)
                Me._MAGE_ISMUSTERMASKEColumn = New ModelColumn(Of Integer, Integer)("MAGE_ISMUSTERMASKE", Tbl.ISMUSTERMASKEColumn, Nothing, 0, New ModelColumnFilter() {})
                Me.Columns.Add(Me._MAGE_ISMUSTERMASKEColumn)
                Me._MAGE_MUSTERBEZEICHNUNGColumn = New ModelColumn(Of String, String)("MAGE_MUSTERBEZEICHNUNG", Tbl.MUSTERBEZEICHNUNGColumn, Nothing, Nothing, New ModelColumnFilter() {})
                Me.Columns.Add(Me._MAGE_MUSTERBEZEICHNUNGColumn)
                Me._MAGE_OPKOKYColumn = New ModelColumn(Of String, String)("MAGE_OPKOKY", Tbl.OPKOKYColumn, Nothing, Nothing, New ModelColumnFilter() {})
                Me.Columns.Add(Me._MAGE_OPKOKYColumn)
                ' PKEY is wrapped exactly like the other string columns; nothing in this method
                ' gives it a different role, type pair, zero value or filter.
                Me._MAGE_PKEYColumn = New ModelColumn(Of String, String)("MAGE_PKEY", Tbl.PKEYColumn, Nothing, Nothing, New ModelColumnFilter() {})
                Me.Columns.Add(Me._MAGE_PKEYColumn)
                Me._MAGE_QUIERSTELLENColumn = New ModelColumn(Of Integer, Integer)("MAGE_QUIERSTELLEN", Tbl.QUIERSTELLENColumn, Nothing, 0, New ModelColumnFilter() {})
                Me.Columns.Add(Me._MAGE_QUIERSTELLENColumn)
                Me._MAGE_RECHKYColumn = New ModelColumn(Of String, String)("MAGE_RECHKY", Tbl.RECHKYColumn, Nothing, Nothing, New ModelColumnFilter() {})
                Me.Columns.Add(Me._MAGE_RECHKYColumn)
                Me._MAGE_REGFLLDATColumn = New ModelColumn(Of Date, Date)("MAGE_REGFLLDAT", Tbl.REGFLLDATColumn, Nothing, Date.MinValue, New ModelColumnFilter() {})
                Me.Columns.Add(Me._MAGE_REGFLLDATColumn)
                Me._MAGE_RGGUTGESCHRIEBENColumn = New ModelColumn(Of Integer, Integer)("MAGE_RGGUTGESCHRIEBEN", Tbl.RGGUTGESCHRIEBENColumn, Nothing, 0, New ModelColumnFilter() {})
                Me.Columns.Add(Me._MAGE_RGGUTGESCHRIEBENColumn)
                Me._MAGE_RGSTORNIERTColumn = New ModelColumn(Of Integer, Integer)("MAGE_RGSTORNIERT", Tbl.RGSTORNIERTColumn, Nothing, 0, New ModelColumnFilter() {})
                Me.Columns.Add(Me._MAGE_RGSTORNIERTColumn)
                Me._MAGE_SAMMELZHLColumn = New ModelColumn(Of Integer, Integer)("MAGE_SAMMELZHL", Tbl.SAMMELZHLColumn, Nothing, 0, New ModelColumnFilter() {})
                Me.Columns.Add(Me._MAGE_SAMMELZHLColumn)
                Me._MAGE_SQLFLLDATColumn = New ModelColumn(Of Date, Date)("MAGE_SQLFLLDAT", Tbl.SQLFLLDATColumn, Nothing, Date.MinValue, New ModelColumnFilter() {})
                Me.Columns.Add(Me._MAGE_SQLFLLDATColumn)
                Me._MAGE_TAXKYColumn = New ModelColumn(Of String, String)("MAGE_TAXKY", Tbl.TAXKYColumn, Nothing, Nothing, New ModelColumnFilter() {})
                Me.Columns.Add(Me._MAGE_TAXKYColumn)
                Me._MAGE_USERÄN1Column = New ModelColumn(Of String, String)("MAGE_USERÄN1", Tbl.USERÄN1Column, Nothing, Nothing, New ModelColumnFilter() {})
                Me.Columns.Add(Me._MAGE_USERÄN1Column)
                Me._MAGE_USERÄN2Column = New ModelColumn(Of String, String)("MAGE_USERÄN2", Tbl.USERÄN2Column, Nothing, Nothing, New ModelColumnFilter() {})
                Me.Columns.Add(Me._MAGE_USERÄN2Column)
                Me._MAGE_USERÄN3Column = New ModelColumn(Of String, String)("MAGE_USERÄN3", Tbl.USERÄN3Column, Nothing, Nothing, New ModelColumnFilter() {})
                Me.Columns.Add(Me._MAGE_USERÄN3Column)
                Me._MAGE_USERZUColumn = New ModelColumn(Of String, String)("MAGE_USERZU", Tbl.USERZUColumn, Nothing, Nothing, New ModelColumnFilter() {})
                Me.Columns.Add(Me._MAGE_USERZUColumn)
                Me._MAGE_WÄHRSLColumn = New ModelColumn(Of String, String)("MAGE_WÄHRSL", Tbl.WÄHRSLColumn, Nothing, Nothing, New ModelColumnFilter() {})
                Me.Columns.Add(Me._MAGE_WÄHRSLColumn)
                ' ZHLLISTNR is the last MAGE column. The MAGE block runs in alphabetical order of
                ' source column name, so a new MAGE column inserted in that order shifts the
                ' position of every column after it, including all 37 lookup columns that follow.
                Me._MAGE_ZHLLISTNRColumn = New ModelColumn(Of String, String)("MAGE_ZHLLISTNR", Tbl.ZHLLISTNRColumn, Nothing, Nothing, New ModelColumnFilter() {})
                Me.Columns.Add(Me._MAGE_ZHLLISTNRColumn)
                ' The lookup block starts here: AMTID_VALUE is the 34th column this method adds,
                ' after the 33 MAGE columns. Each lookup table contributes VALUE, VALUEDB,
                ' VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE, all as String with Nothing as the
                ' fourth argument. The table prefix is what keeps these same-named columns apart
                ' in Columns.
                Me._AMTID_VALUEColumn = New ModelColumn(Of String, String)("AMTID_VALUE", Tbl_mAMTID.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
                Me.Columns.Add(Me._AMTID_VALUEColumn)
                Me._AMTID_VALUEDBColumn = New ModelColumn(Of String, String)("AMTID_VALUEDB", Tbl_mAMTID.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
                Me.Columns.Add(Me._AMTID_VALUEDBColumn)
                Me._AMTID_VALUEFICColumn = New ModelColumn(Of String, String)("AMTID_VALUEFIC", Tbl_mAMTID.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
                Me.Columns.Add(Me._AMTID_VALUEFICColumn)
                Me._AMTID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("AMTID_VALUEINFOCONDPARAM", Tbl_mAMTID.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
                Me.Columns.Add(Me._AMTID_VALUEINFOCONDPARAMColumn)
                Me._AMTID_VALUEQMODEColumn = New ModelColumn(Of String, String)("AMTID_VALUEQMODE", Tbl_mAMTID.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
                Me.Columns.Add(Me._AMTID_VALUEQMODEColumn)
                ' AMTQUIUID adds an extra VALUE1 column between VALUE and VALUEDB, so its block
                ' has six wrappers. Counting from AMTID at positions 34 to 38, this block fills
                ' positions 39 to 44.
                Me._AMTQUIUID_VALUEColumn = New ModelColumn(Of String, String)("AMTQUIUID_VALUE", Tbl_mAMTQUIUID.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
                Me.Columns.Add(Me._AMTQUIUID_VALUEColumn)
                ' VALUE1 appears only for AMTQUIUID and AMTZHLUID. A maintainer copying a
                ' five-column block for a new lookup table would leave it out, while copying one
                ' of these two blocks would include it.
                Me._AMTQUIUID_VALUE1Column = New ModelColumn(Of String, String)("AMTQUIUID_VALUE1", Tbl_mAMTQUIUID.VALUE1Column, Nothing, Nothing, New ModelColumnFilter() {})
                Me.Columns.Add(Me._AMTQUIUID_VALUE1Column)
                Me._AMTQUIUID_VALUEDBColumn = New ModelColumn(Of String, String)("AMTQUIUID_VALUEDB", Tbl_mAMTQUIUID.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
                Me.Columns.Add(Me._AMTQUIUID_VALUEDBColumn)
                Me._AMTQUIUID_VALUEFICColumn = New ModelColumn(Of String, String)("AMTQUIUID_VALUEFIC", Tbl_mAMTQUIUID.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
                Me.Columns.Add(Me._AMTQUIUID_VALUEFICColumn)
                Me._AMTQUIUID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("AMTQUIUID_VALUEINFOCONDPARAM", Tbl_mAMTQUIUID.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
                Me.Columns.Add(Me._AMTQUIUID_VALUEINFOCONDPARAMColumn)
                Me._AMTQUIUID_VALUEQMODEColumn = New ModelColumn(Of String, String)("AMTQUIUID_VALUEQMODE", Tbl_mAMTQUIUID.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
                Me.Columns.Add(Me._AMTQUIUID_VALUEQMODEColumn)
                ' AMTZHLART returns to the five-column pattern and fills positions 45 to 49,
                ' starting with VALUE and ending with VALUEQMODE like AMTID.
                Me._AMTZHLART_VALUEColumn = New ModelColumn(Of String, String)("AMTZHLART_VALUE", Tbl_mAMTZHLART.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
                Me.Columns.Add(Me._AMTZHLART_VALUEColumn)
                Me._AMTZHLART_VALUEDBColumn = New ModelColumn(Of String, String)("AMTZHLART_VALUEDB", Tbl_mAMTZHLART.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
                Me.Columns.Add(Me._AMTZHLART_VALUEDBColumn)
                Me._AMTZHLART_VALUEFICColumn = New ModelColumn(Of String, String)("AMTZHLART_VALUEFIC", Tbl_mAMTZHLART.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
                Me.Columns.Add(Me._AMTZHLART_VALUEFICColumn)
                Me._AMTZHLART_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("AMTZHLART_VALUEINFOCONDPARAM", Tbl_mAMTZHLART.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
                Me.Columns.Add(Me._AMTZHLART_VALUEINFOCONDPARAMColumn)
                Me._AMTZHLART_VALUEQMODEColumn = New ModelColumn(Of String, String)("AMTZHLART_VALUEQMODE", Tbl_mAMTZHLART.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
                Me.Columns.Add(Me._AMTZHLART_VALUEQMODEColumn)
                ' AMTZHLFREIGABE has the same five columns in the same order, at positions 50 to
                ' 54.
                Me._AMTZHLFREIGABE_VALUEColumn = New ModelColumn(Of String, String)("AMTZHLFREIGABE_VALUE", Tbl_mAMTZHLFREIGABE.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
                Me.Columns.Add(Me._AMTZHLFREIGABE_VALUEColumn)
                Me._AMTZHLFREIGABE_VALUEDBColumn = New ModelColumn(Of String, String)("AMTZHLFREIGABE_VALUEDB", Tbl_mAMTZHLFREIGABE.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
                Me.Columns.Add(Me._AMTZHLFREIGABE_VALUEDBColumn)
                Me._AMTZHLFREIGABE_VALUEFICColumn = New ModelColumn(Of String, String)("AMTZHLFREIGABE_VALUEFIC", Tbl_mAMTZHLFREIGABE.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
                Me.Columns.Add(Me._AMTZHLFREIGABE_VALUEFICColumn)
                Me._AMTZHLFREIGABE_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("AMTZHLFREIGABE_VALUEINFOCONDPARAM", Tbl_mAMTZHLFREIGABE.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
                Me.Columns.Add(Me._AMTZHLFREIGABE_VALUEINFOCONDPARAMColumn)
                Me._AMTZHLFREIGABE_VALUEQMODEColumn = New ModelColumn(Of String, String)("AMTZHLFREIGABE_VALUEQMODE", Tbl_mAMTZHLFREIGABE.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
                Me.Columns.Add(Me._AMTZHLFREIGABE_VALUEQMODEColumn)
                ' AMTZHLUID is the second six-column block, at positions 55 to 60, matching
                ' AMTQUIUID column for column.
                Me._AMTZHLUID_VALUEColumn = New ModelColumn(Of String, String)("AMTZHLUID_VALUE", Tbl_mAMTZHLUID.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
                Me.Columns.Add(Me._AMTZHLUID_VALUEColumn)
                ' As with AMTQUIUID, VALUE1 comes directly after VALUE, so the relative order of
                ' VALUEDB and later columns is the same as in the five-column tables, just shifted
                ' by one.
                Me._AMTZHLUID_VALUE1Column = New ModelColumn(Of String, String)("AMTZHLUID_VALUE1", Tbl_mAMTZHLUID.VALUE1Column, Nothing, Nothing, New ModelColumnFilter() {})
                Me.Columns.Add(Me._AMTZHLUID_VALUE1Column)
                Me._AMTZHLUID_VALUEDBColumn = New ModelColumn(Of String, String)("AMTZHLUID_VALUEDB", Tbl_mAMTZHLUID.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
                Me.Columns.Add(Me._AMTZHLUID_VALUEDBColumn)
                Me._AMTZHLUID_VALUEFICColumn = New ModelColumn(Of String, String)("AMTZHLUID_VALUEFIC", Tbl_mAMTZHLUID.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
                Me.Columns.Add(Me._AMTZHLUID_VALUEFICColumn)
                Me._AMTZHLUID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("AMTZHLUID_VALUEINFOCONDPARAM", Tbl_mAMTZHLUID.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
                Me.Columns.Add(Me._AMTZHLUID_VALUEINFOCONDPARAMColumn)
                Me._AMTZHLUID_VALUEQMODEColumn = New ModelColumn(Of String, String)("AMTZHLUID_VALUEQMODE", Tbl_mAMTZHLUID.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
                Me.Columns.Add(Me._AMTZHLUID_VALUEQMODEColumn)
                ' GEPABRSTUFE uses the five-column pattern at positions 61 to 65.
                Me._GEPABRSTUFE_VALUEColumn = New ModelColumn(Of String, String)("GEPABRSTUFE_VALUE", Tbl_mGEPABRSTUFE.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
                Me.Columns.Add(Me._GEPABRSTUFE_VALUEColumn)
                Me._GEPABRSTUFE_VALUEDBColumn = New ModelColumn(Of String, String)("GEPABRSTUFE_VALUEDB", Tbl_mGEPABRSTUFE.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
                Me.Columns.Add(Me._GEPABRSTUFE_VALUEDBColumn)
                Me._GEPABRSTUFE_VALUEFICColumn = New ModelColumn(Of String, String)("GEPABRSTUFE_VALUEFIC", Tbl_mGEPABRSTUFE.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
                Me.Columns.Add(Me._GEPABRSTUFE_VALUEFICColumn)
                Me._GEPABRSTUFE_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("GEPABRSTUFE_VALUEINFOCONDPARAM", Tbl_mGEPABRSTUFE.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
                Me.Columns.Add(Me._GEPABRSTUFE_VALUEINFOCONDPARAMColumn)
                Me._GEPABRSTUFE_VALUEQMODEColumn = New ModelColumn(Of String, String)("GEPABRSTUFE_VALUEQMODE", Tbl_mGEPABRSTUFE.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
                Me.Columns.Add(Me._GEPABRSTUFE_VALUEQMODEColumn)
                ' REGABRSTUFE is the last lookup table, at positions 66 to 70, again with the
                ' five-column pattern.
                Me._REGABRSTUFE_VALUEColumn = New ModelColumn(Of String, String)("REGABRSTUFE_VALUE", Tbl_mREGABRSTUFE.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
                Me.Columns.Add(Me._REGABRSTUFE_VALUEColumn)
                Me._REGABRSTUFE_VALUEDBColumn = New ModelColumn(Of String, String)("REGABRSTUFE_VALUEDB", Tbl_mREGABRSTUFE.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
                Me.Columns.Add(Me._REGABRSTUFE_VALUEDBColumn)
                Me._REGABRSTUFE_VALUEFICColumn = New ModelColumn(Of String, String)("REGABRSTUFE_VALUEFIC", Tbl_mREGABRSTUFE.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
                Me.Columns.Add(Me._REGABRSTUFE_VALUEFICColumn)
                Me._REGABRSTUFE_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("REGABRSTUFE_VALUEINFOCONDPARAM", Tbl_mREGABRSTUFE.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
                Me.Columns.Add(Me._REGABRSTUFE_VALUEINFOCONDPARAMColumn)
                ' This is the 70th and last wrapper. If the method completes without an exception,
                ' each of the 70 backing fields refers to the same object as one Columns entry,
                ' and no filter has been attached to any of them.
                Me._REGABRSTUFE_VALUEQMODEColumn = New ModelColumn(Of String, String)("REGABRSTUFE_VALUEQMODE", Tbl_mREGABRSTUFE.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
                Me.Columns.Add(Me._REGABRSTUFE_VALUEQMODEColumn)
            End Sub
#Enable Warning BC42505 ' Übereinstimmende explizite Konvertierung von "ModelColumn(Of String, String)" in "ModelColumn".
        End Class
    End Namespace
