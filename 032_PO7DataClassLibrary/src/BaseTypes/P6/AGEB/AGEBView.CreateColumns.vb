' Builds the column set of AGEBView by wrapping columns of the AGEB table and nine further tables
' as typed ModelColumn objects. CreateColumns overrides the inherited ModelView hook and first
' casts each table out of the inherited _tables map by its key. For each source column it then
' creates a ModelColumn, stores it in a matching private field, and adds that same object to the
' inherited Columns collection. Eighty-four columns are registered: 38 from AGEB, 6 from ABRCODE
' and 5 from each of the other eight tables. No filter is attached here, since every column gets
' an empty ModelColumnFilter array.
Imports ObroFen
Imports ObroFen.Collections
Imports ObroFen.Collections.Generic
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces

Namespace BaseTypes.P6.AGEB
Partial Public Class AGEBView
    Inherits ObroFen.Data.Specialized.ModelView

#Region " Implementation "

    #Region " Create Columns "

    ''' <summary>
    ''' Precondition: _tables must hold an entry under each of the ten keys below, typed as the
    ''' matching table class, before this runs. Nothing here clears Columns or checks whether the
    ''' fields are already set, so each run creates 84 new column objects, adds them, and overwrites
    ''' the fields.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' Each key is the plain table name, and the same name is reused as the prefix of every
        ' view column built from that table, so key "AGEB" yields names such as "AGEB_AMTCODE".
        Dim tabAGEB As AGEBTable = DirectCast(_tables.Value("AGEB"), AGEBTable)
        ' All ten tables are cast up front. An entry of the wrong type therefore makes DirectCast
        ' throw InvalidCastException before any column is added. An entry that is Nothing passes
        ' the cast and only fails with NullReferenceException when its first column is read, after
        ' the earlier tables' columns are already in Columns.
        Dim tabABRCODE As ABRCODETable = DirectCast(_tables.Value("ABRCODE"), ABRCODETable)
        Dim tabDID As DIDTable = DirectCast(_tables.Value("DID"), DIDTable)
        Dim tabGEBOVGART As GEBOVGARTTable = DirectCast(_tables.Value("GEBOVGART"), GEBOVGARTTable)
        ' The key string carries the umlaut, so it has to be spelled exactly the same way wherever
        ' the table was put into _tables. The view column names keep it too, as in
        ' "GÜLDATID_VALUE".
        Dim tabGÜLDATID As GÜLDATIDTable = DirectCast(_tables.Value("GÜLDATID"), GÜLDATIDTable)
        Dim tabKRZLBEHÖRDE As KRZLBEHÖRDETable = DirectCast(_tables.Value("KRZLBEHÖRDE"), KRZLBEHÖRDETable)
        Dim tabSID As SIDTable = DirectCast(_tables.Value("SID"), SIDTable)
        Dim tabWÄHSLLAND1 As WÄHSLLAND1Table = DirectCast(_tables.Value("WÄHSLLAND1"), WÄHSLLAND1Table)
        Dim tabWÄHSLLAND2 As WÄHSLLAND2Table = DirectCast(_tables.Value("WÄHSLLAND2"), WÄHSLLAND2Table)
        Dim tabZDIFF As ZDIFFTable = DirectCast(_tables.Value("ZDIFF"), ZDIFFTable)


        ' Every block follows one pattern. The name is the table key, an underscore and the source
        ' column name. The source is the table's typed column property. The third argument is
        ' always Nothing. The fourth is the type's zero-like value, which is Nothing for String.
        ' The last is an empty filter array. The two type arguments are identical in every call in
        ' this method.
        _AGEB_AMTCODEColumn = New ModelColumn(Of String, String)("AGEB_AMTCODE", tabAGEB.AMTCODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
        ' The field is assigned before Add, so the field and the Columns entry refer to the same
        ' object, and code reaching the column through either one works on the same instance.
        Columns.Add(_AGEB_AMTCODEColumn)


        ' AMTTEXTEL01 to 05 differ only in name and source. Adding a sixth needs a new field, a
        ' new block here and a matching AMTTEXTEL06Column on AGEBTable, or this line will not
        ' compile.
        _AGEB_AMTTEXTEL01Column = New ModelColumn(Of String, String)("AGEB_AMTTEXTEL01", tabAGEB.AMTTEXTEL01Column, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_AGEB_AMTTEXTEL01Column)


        _AGEB_AMTTEXTEL02Column = New ModelColumn(Of String, String)("AGEB_AMTTEXTEL02", tabAGEB.AMTTEXTEL02Column, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_AGEB_AMTTEXTEL02Column)


        _AGEB_AMTTEXTEL03Column = New ModelColumn(Of String, String)("AGEB_AMTTEXTEL03", tabAGEB.AMTTEXTEL03Column, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_AGEB_AMTTEXTEL03Column)


        _AGEB_AMTTEXTEL04Column = New ModelColumn(Of String, String)("AGEB_AMTTEXTEL04", tabAGEB.AMTTEXTEL04Column, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_AGEB_AMTTEXTEL04Column)


        _AGEB_AMTTEXTEL05Column = New ModelColumn(Of String, String)("AGEB_AMTTEXTEL05", tabAGEB.AMTTEXTEL05Column, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_AGEB_AMTTEXTEL05Column)


        _AGEB_CODEABRECHColumn = New ModelColumn(Of String, String)("AGEB_CODEABRECH", tabAGEB.CODEABRECHColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_AGEB_CODEABRECHColumn)


        ' For DateTime the fourth argument is DateTime.MinValue, which equals the type's default
        ' value. The three DATUMÄN columns, DATUMZU and GÜLDATUM all use it.
        _AGEB_DATUMÄN1Column = New ModelColumn(Of DateTime, DateTime)("AGEB_DATUMÄN1", tabAGEB.DATUMÄN1Column, Nothing, DateTime.MinValue, New ModelColumnFilter() {})
        Columns.Add(_AGEB_DATUMÄN1Column)


        _AGEB_DATUMÄN2Column = New ModelColumn(Of DateTime, DateTime)("AGEB_DATUMÄN2", tabAGEB.DATUMÄN2Column, Nothing, DateTime.MinValue, New ModelColumnFilter() {})
        Columns.Add(_AGEB_DATUMÄN2Column)


        _AGEB_DATUMÄN3Column = New ModelColumn(Of DateTime, DateTime)("AGEB_DATUMÄN3", tabAGEB.DATUMÄN3Column, Nothing, DateTime.MinValue, New ModelColumnFilter() {})
        Columns.Add(_AGEB_DATUMÄN3Column)


        _AGEB_DATUMZUColumn = New ModelColumn(Of DateTime, DateTime)("AGEB_DATUMZU", tabAGEB.DATUMZUColumn, Nothing, DateTime.MinValue, New ModelColumnFilter() {})
        Columns.Add(_AGEB_DATUMZUColumn)


        ' The D suffix makes the literal a Decimal, matching the Of Decimal type arguments without
        ' a conversion. GEBLAND1A and GEBLAND2A are the only Decimal columns.
        _AGEB_GEBLAND1AColumn = New ModelColumn(Of Decimal, Decimal)("AGEB_GEBLAND1A", tabAGEB.GEBLAND1AColumn, Nothing, 0D, New ModelColumnFilter() {})
        Columns.Add(_AGEB_GEBLAND1AColumn)


        _AGEB_GEBLAND2AColumn = New ModelColumn(Of Decimal, Decimal)("AGEB_GEBLAND2A", tabAGEB.GEBLAND2AColumn, Nothing, 0D, New ModelColumnFilter() {})
        Columns.Add(_AGEB_GEBLAND2AColumn)


        ' GUELVGLOP is spelled with UE, while the next column, GÜLDATUM, uses Ü. Both must stay
        ' exactly as AGEBTable spells them, because they are compiled member accesses and also
        ' become the view column names.
        _AGEB_GUELVGLOPColumn = New ModelColumn(Of String, String)("AGEB_GUELVGLOP", tabAGEB.GUELVGLOPColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_AGEB_GUELVGLOPColumn)


        _AGEB_GÜLDATUMColumn = New ModelColumn(Of DateTime, DateTime)("AGEB_GÜLDATUM", tabAGEB.GÜLDATUMColumn, Nothing, DateTime.MinValue, New ModelColumnFilter() {})
        Columns.Add(_AGEB_GÜLDATUMColumn)


        _AGEB_GÜLINTIDColumn = New ModelColumn(Of String, String)("AGEB_GÜLINTID", tabAGEB.GÜLINTIDColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_AGEB_GÜLINTIDColumn)


        ' HGRUFAR is a Double column. The literal 0.0 is already a Double in Visual Basic, so
        ' unlike the Decimal columns it needs no suffix.
        _AGEB_HGRUFARColumn = New ModelColumn(Of Double, Double)("AGEB_HGRUFAR", tabAGEB.HGRUFARColumn, Nothing, 0.0, New ModelColumnFilter() {})
        Columns.Add(_AGEB_HGRUFARColumn)


        ' MWST is the only Integer column and passes the Integer literal 0 as its fourth argument.
        _AGEB_MWSTColumn = New ModelColumn(Of Integer, Integer)("AGEB_MWST", tabAGEB.MWSTColumn, Nothing, 0, New ModelColumnFilter() {})
        Columns.Add(_AGEB_MWSTColumn)


        ' PKEY is registered like any other string column. Nothing in this call marks it as a key
        ' or treats it differently from the text columns around it.
        _AGEB_PKEYColumn = New ModelColumn(Of String, String)("AGEB_PKEY", tabAGEB.PKEYColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_AGEB_PKEYColumn)


        ' The RT_ columns come in two sets of four, BEZEICHNUNG1 to 4 and then ID1 to 4, all
        ' strings. They are added grouped by set rather than interleaved by number, and that
        ' grouping fixes their relative position in Columns.
        _AGEB_RT_FIPASPRBEZEICHNUNG1Column = New ModelColumn(Of String, String)("AGEB_RT_FIPASPRBEZEICHNUNG1", tabAGEB.RT_FIPASPRBEZEICHNUNG1Column, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_AGEB_RT_FIPASPRBEZEICHNUNG1Column)


        _AGEB_RT_FIPASPRBEZEICHNUNG2Column = New ModelColumn(Of String, String)("AGEB_RT_FIPASPRBEZEICHNUNG2", tabAGEB.RT_FIPASPRBEZEICHNUNG2Column, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_AGEB_RT_FIPASPRBEZEICHNUNG2Column)


        _AGEB_RT_FIPASPRBEZEICHNUNG3Column = New ModelColumn(Of String, String)("AGEB_RT_FIPASPRBEZEICHNUNG3", tabAGEB.RT_FIPASPRBEZEICHNUNG3Column, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_AGEB_RT_FIPASPRBEZEICHNUNG3Column)


        _AGEB_RT_FIPASPRBEZEICHNUNG4Column = New ModelColumn(Of String, String)("AGEB_RT_FIPASPRBEZEICHNUNG4", tabAGEB.RT_FIPASPRBEZEICHNUNG4Column, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_AGEB_RT_FIPASPRBEZEICHNUNG4Column)


        _AGEB_RT_FIPASPRID1Column = New ModelColumn(Of String, String)("AGEB_RT_FIPASPRID1", tabAGEB.RT_FIPASPRID1Column, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_AGEB_RT_FIPASPRID1Column)


        _AGEB_RT_FIPASPRID2Column = New ModelColumn(Of String, String)("AGEB_RT_FIPASPRID2", tabAGEB.RT_FIPASPRID2Column, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_AGEB_RT_FIPASPRID2Column)


        _AGEB_RT_FIPASPRID3Column = New ModelColumn(Of String, String)("AGEB_RT_FIPASPRID3", tabAGEB.RT_FIPASPRID3Column, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_AGEB_RT_FIPASPRID3Column)


        _AGEB_RT_FIPASPRID4Column = New ModelColumn(Of String, String)("AGEB_RT_FIPASPRID4", tabAGEB.RT_FIPASPRID4Column, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_AGEB_RT_FIPASPRID4Column)


        ' STICHWORT is a plain string column between the RT_ and TEXTEL groups. Its position in
        ' the Add sequence is the only thing that places it there.
        _AGEB_STICHWORTColumn = New ModelColumn(Of String, String)("AGEB_STICHWORT", tabAGEB.STICHWORTColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_AGEB_STICHWORTColumn)


        ' TEXTEL01 to 05 mirror the AMTTEXTEL group: five string columns that differ only in name
        ' and source property.
        _AGEB_TEXTEL01Column = New ModelColumn(Of String, String)("AGEB_TEXTEL01", tabAGEB.TEXTEL01Column, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_AGEB_TEXTEL01Column)


        _AGEB_TEXTEL02Column = New ModelColumn(Of String, String)("AGEB_TEXTEL02", tabAGEB.TEXTEL02Column, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_AGEB_TEXTEL02Column)


        _AGEB_TEXTEL03Column = New ModelColumn(Of String, String)("AGEB_TEXTEL03", tabAGEB.TEXTEL03Column, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_AGEB_TEXTEL03Column)


        _AGEB_TEXTEL04Column = New ModelColumn(Of String, String)("AGEB_TEXTEL04", tabAGEB.TEXTEL04Column, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_AGEB_TEXTEL04Column)


        _AGEB_TEXTEL05Column = New ModelColumn(Of String, String)("AGEB_TEXTEL05", tabAGEB.TEXTEL05Column, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_AGEB_TEXTEL05Column)


        ' USERÄN1 to 3 and USERZU are strings, while the DATUMÄN1 to 3 and DATUMZU columns with
        ' the same suffixes are DateTime. The fourth argument here is therefore Nothing, not
        ' DateTime.MinValue.
        _AGEB_USERÄN1Column = New ModelColumn(Of String, String)("AGEB_USERÄN1", tabAGEB.USERÄN1Column, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_AGEB_USERÄN1Column)


        _AGEB_USERÄN2Column = New ModelColumn(Of String, String)("AGEB_USERÄN2", tabAGEB.USERÄN2Column, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_AGEB_USERÄN2Column)


        _AGEB_USERÄN3Column = New ModelColumn(Of String, String)("AGEB_USERÄN3", tabAGEB.USERÄN3Column, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_AGEB_USERÄN3Column)


        _AGEB_USERZUColumn = New ModelColumn(Of String, String)("AGEB_USERZU", tabAGEB.USERZUColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_AGEB_USERZUColumn)


        ' VGRUFAR, a second Double column, is the 38th and last AGEB column. From the next block
        ' on, the method reads only the nine other tables.
        _AGEB_VGRUFARColumn = New ModelColumn(Of Double, Double)("AGEB_VGRUFAR", tabAGEB.VGRUFARColumn, Nothing, 0.0, New ModelColumnFilter() {})
        Columns.Add(_AGEB_VGRUFARColumn)


        ' Each remaining table contributes the same string columns VALUE, VALUEDB, VALUEFIC,
        ' VALUEINFOCONDPARAM and VALUEQMODE. The table-key prefix is what keeps the nine VALUE
        ' columns apart, for example "ABRCODE_VALUE" versus "DID_VALUE".
        _ABRCODE_VALUEColumn = New ModelColumn(Of String, String)("ABRCODE_VALUE", tabABRCODE.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_ABRCODE_VALUEColumn)


        ' ABRCODE alone has VALUE1, giving it six columns where each later table has five. The
        ' other table classes are not shown accessing such a property here.
        _ABRCODE_VALUE1Column = New ModelColumn(Of String, String)("ABRCODE_VALUE1", tabABRCODE.VALUE1Column, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_ABRCODE_VALUE1Column)


        _ABRCODE_VALUEDBColumn = New ModelColumn(Of String, String)("ABRCODE_VALUEDB", tabABRCODE.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_ABRCODE_VALUEDBColumn)


        _ABRCODE_VALUEFICColumn = New ModelColumn(Of String, String)("ABRCODE_VALUEFIC", tabABRCODE.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_ABRCODE_VALUEFICColumn)


        _ABRCODE_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ABRCODE_VALUEINFOCONDPARAM", tabABRCODE.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_ABRCODE_VALUEINFOCONDPARAMColumn)


        _ABRCODE_VALUEQMODEColumn = New ModelColumn(Of String, String)("ABRCODE_VALUEQMODE", tabABRCODE.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_ABRCODE_VALUEQMODEColumn)


        ' DID starts a run of eight tables with five columns each, 40 columns in all. The blocks
        ' differ only in the prefix and the table variable they read.
        _DID_VALUEColumn = New ModelColumn(Of String, String)("DID_VALUE", tabDID.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_DID_VALUEColumn)


        _DID_VALUEDBColumn = New ModelColumn(Of String, String)("DID_VALUEDB", tabDID.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_DID_VALUEDBColumn)


        _DID_VALUEFICColumn = New ModelColumn(Of String, String)("DID_VALUEFIC", tabDID.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_DID_VALUEFICColumn)


        _DID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("DID_VALUEINFOCONDPARAM", tabDID.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_DID_VALUEINFOCONDPARAMColumn)


        _DID_VALUEQMODEColumn = New ModelColumn(Of String, String)("DID_VALUEQMODE", tabDID.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_DID_VALUEQMODEColumn)


        ' GEBOVGART follows the same five-column layout. Its fields, names and source properties
        ' all share the GEBOVGART prefix.
        _GEBOVGART_VALUEColumn = New ModelColumn(Of String, String)("GEBOVGART_VALUE", tabGEBOVGART.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_GEBOVGART_VALUEColumn)


        _GEBOVGART_VALUEDBColumn = New ModelColumn(Of String, String)("GEBOVGART_VALUEDB", tabGEBOVGART.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_GEBOVGART_VALUEDBColumn)


        _GEBOVGART_VALUEFICColumn = New ModelColumn(Of String, String)("GEBOVGART_VALUEFIC", tabGEBOVGART.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_GEBOVGART_VALUEFICColumn)


        _GEBOVGART_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("GEBOVGART_VALUEINFOCONDPARAM", tabGEBOVGART.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_GEBOVGART_VALUEINFOCONDPARAMColumn)


        _GEBOVGART_VALUEQMODEColumn = New ModelColumn(Of String, String)("GEBOVGART_VALUEQMODE", tabGEBOVGART.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_GEBOVGART_VALUEQMODEColumn)


        ' Both the field names and the view column names for GÜLDATID keep the umlaut from the
        ' table key.
        _GÜLDATID_VALUEColumn = New ModelColumn(Of String, String)("GÜLDATID_VALUE", tabGÜLDATID.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_GÜLDATID_VALUEColumn)


        _GÜLDATID_VALUEDBColumn = New ModelColumn(Of String, String)("GÜLDATID_VALUEDB", tabGÜLDATID.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_GÜLDATID_VALUEDBColumn)


        _GÜLDATID_VALUEFICColumn = New ModelColumn(Of String, String)("GÜLDATID_VALUEFIC", tabGÜLDATID.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_GÜLDATID_VALUEFICColumn)


        _GÜLDATID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("GÜLDATID_VALUEINFOCONDPARAM", tabGÜLDATID.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_GÜLDATID_VALUEINFOCONDPARAMColumn)


        _GÜLDATID_VALUEQMODEColumn = New ModelColumn(Of String, String)("GÜLDATID_VALUEQMODE", tabGÜLDATID.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_GÜLDATID_VALUEQMODEColumn)


        ' KRZLBEHÖRDE also carries an umlaut in its key, field names and view column names. All
        ' three must match for the lookup at the top and the naming pattern to line up.
        _KRZLBEHÖRDE_VALUEColumn = New ModelColumn(Of String, String)("KRZLBEHÖRDE_VALUE", tabKRZLBEHÖRDE.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_KRZLBEHÖRDE_VALUEColumn)


        _KRZLBEHÖRDE_VALUEDBColumn = New ModelColumn(Of String, String)("KRZLBEHÖRDE_VALUEDB", tabKRZLBEHÖRDE.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_KRZLBEHÖRDE_VALUEDBColumn)


        _KRZLBEHÖRDE_VALUEFICColumn = New ModelColumn(Of String, String)("KRZLBEHÖRDE_VALUEFIC", tabKRZLBEHÖRDE.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_KRZLBEHÖRDE_VALUEFICColumn)


        _KRZLBEHÖRDE_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("KRZLBEHÖRDE_VALUEINFOCONDPARAM", tabKRZLBEHÖRDE.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_KRZLBEHÖRDE_VALUEINFOCONDPARAMColumn)


        _KRZLBEHÖRDE_VALUEQMODEColumn = New ModelColumn(Of String, String)("KRZLBEHÖRDE_VALUEQMODE", tabKRZLBEHÖRDE.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_KRZLBEHÖRDE_VALUEQMODEColumn)


        ' SID contributes the standard five string columns, again with no filters and Nothing as
        ' the fourth argument.
        _SID_VALUEColumn = New ModelColumn(Of String, String)("SID_VALUE", tabSID.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_SID_VALUEColumn)


        _SID_VALUEDBColumn = New ModelColumn(Of String, String)("SID_VALUEDB", tabSID.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_SID_VALUEDBColumn)


        _SID_VALUEFICColumn = New ModelColumn(Of String, String)("SID_VALUEFIC", tabSID.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_SID_VALUEFICColumn)


        _SID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("SID_VALUEINFOCONDPARAM", tabSID.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_SID_VALUEINFOCONDPARAMColumn)


        _SID_VALUEQMODEColumn = New ModelColumn(Of String, String)("SID_VALUEQMODE", tabSID.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_SID_VALUEQMODEColumn)


        ' WÄHSLLAND1 and WÄHSLLAND2 have identical column sets but come from separate keys and
        ' separate typed table classes. Each therefore gets its own five fields and distinctly
        ' prefixed names.
        _WÄHSLLAND1_VALUEColumn = New ModelColumn(Of String, String)("WÄHSLLAND1_VALUE", tabWÄHSLLAND1.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_WÄHSLLAND1_VALUEColumn)


        _WÄHSLLAND1_VALUEDBColumn = New ModelColumn(Of String, String)("WÄHSLLAND1_VALUEDB", tabWÄHSLLAND1.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_WÄHSLLAND1_VALUEDBColumn)


        _WÄHSLLAND1_VALUEFICColumn = New ModelColumn(Of String, String)("WÄHSLLAND1_VALUEFIC", tabWÄHSLLAND1.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_WÄHSLLAND1_VALUEFICColumn)


        _WÄHSLLAND1_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("WÄHSLLAND1_VALUEINFOCONDPARAM", tabWÄHSLLAND1.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_WÄHSLLAND1_VALUEINFOCONDPARAMColumn)


        _WÄHSLLAND1_VALUEQMODEColumn = New ModelColumn(Of String, String)("WÄHSLLAND1_VALUEQMODE", tabWÄHSLLAND1.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_WÄHSLLAND1_VALUEQMODEColumn)


        ' This group reads tabWÄHSLLAND2, not tabWÄHSLLAND1. Copying a block between the two
        ' groups requires changing the prefix, the field and the table variable together.
        _WÄHSLLAND2_VALUEColumn = New ModelColumn(Of String, String)("WÄHSLLAND2_VALUE", tabWÄHSLLAND2.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_WÄHSLLAND2_VALUEColumn)


        _WÄHSLLAND2_VALUEDBColumn = New ModelColumn(Of String, String)("WÄHSLLAND2_VALUEDB", tabWÄHSLLAND2.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_WÄHSLLAND2_VALUEDBColumn)


        _WÄHSLLAND2_VALUEFICColumn = New ModelColumn(Of String, String)("WÄHSLLAND2_VALUEFIC", tabWÄHSLLAND2.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_WÄHSLLAND2_VALUEFICColumn)


        _WÄHSLLAND2_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("WÄHSLLAND2_VALUEINFOCONDPARAM", tabWÄHSLLAND2.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_WÄHSLLAND2_VALUEINFOCONDPARAMColumn)


        _WÄHSLLAND2_VALUEQMODEColumn = New ModelColumn(Of String, String)("WÄHSLLAND2_VALUEQMODE", tabWÄHSLLAND2.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_WÄHSLLAND2_VALUEQMODEColumn)


        ' ZDIFF is the last table read. If its _tables entry is Nothing, this line is where the
        ' failure surfaces, with 80 columns already added.
        _ZDIFF_VALUEColumn = New ModelColumn(Of String, String)("ZDIFF_VALUE", tabZDIFF.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_ZDIFF_VALUEColumn)


        _ZDIFF_VALUEDBColumn = New ModelColumn(Of String, String)("ZDIFF_VALUEDB", tabZDIFF.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_ZDIFF_VALUEDBColumn)


        _ZDIFF_VALUEFICColumn = New ModelColumn(Of String, String)("ZDIFF_VALUEFIC", tabZDIFF.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_ZDIFF_VALUEFICColumn)


        _ZDIFF_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ZDIFF_VALUEINFOCONDPARAM", tabZDIFF.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_ZDIFF_VALUEINFOCONDPARAMColumn)


        ' This final block brings the total to 84 (38 + 6 + 8 × 5). Adding or removing a block
        ' here changes that count and the positions of any columns added after it.
        _ZDIFF_VALUEQMODEColumn = New ModelColumn(Of String, String)("ZDIFF_VALUEQMODE", tabZDIFF.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Columns.Add(_ZDIFF_VALUEQMODEColumn)

    End Sub

    #End Region ' Create Columns

#End Region ' Implementation

End Class
End Namespace
