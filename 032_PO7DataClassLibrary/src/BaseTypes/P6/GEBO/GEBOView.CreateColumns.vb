' Builds the column set of a model view that joins one main table with nineteen further tables,
' each fetched by string key from the view's _tables collection. CreateColumns first resolves and
' casts every source table, then creates one ModelColumn per exposed source column, keeps it in a
' backing field of the class and appends it to Me.Columns. Each view column name is the table key,
' an underscore and the source column name, so names stay distinct across tables that share column
' names such as VALUE. All table lookups run before the column blocks, because every block reads a
' column property from an already resolved table variable.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Exceptions
Imports ObroFen.Enumerations
Imports ObroFen.Interfaces

Imports System.Runtime.CompilerServices


Namespace BaseTypes.P6.GEBO
    Partial Public Class GEBOView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Override of the ModelView hook that fills Me.Columns. It works in two phases: first it
        ''' resolves all twenty source tables into typed locals, then it creates and registers the
        ''' columns table by table in a fixed sequence. Nothing is returned; the result is the set
        ''' of assigned backing fields plus the entries added to Me.Columns. Every call builds fresh
        ''' ModelColumn instances and overwrites the backing fields, so a field always points at the
        ''' instance from the most recent call. In total the method adds 125 columns: 26 from the
        ''' main table and 99 from the other nineteen tables.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' The locals are typed with the exact table classes so that their strongly typed
            ' column properties, such as ABFRColumn or VALUEColumn, can be read below. Several of
            ' these classes are nested in BV_SECIDELView or GEBOVGARTSTRView rather than declared
            ' at namespace level, which is why their declarations carry the containing class name.
            Dim t1 As GEBOTable
            Dim t2 As BEARBEITERTable
            Dim t3 As BEREICHSTRTable
            Dim t4 As BV_SECIDELView.ABRCDELTable
            Dim t5 As BV_SECIDELView.BETRCDELTable
            Dim t6 As BV_SECIDELView.FAKTELTable
            Dim t7 As BV_SECIDELView.ICDELTable
            Dim t8 As BV_SECIDELView.SECIDELTable
            Dim t9 As BV_SECIDELView.TAXANLELTable
            Dim t10 As BV_SECIDELView.WÄHRELTable
            Dim t11 As GEBOVGARTSTRView.GEBOVGARTSTRTable
            Dim t12 As GEMIDTable
            Dim t13 As HGRUTable
            Dim t14 As LANDSLSTRTable
            Dim t15 As SORTKYTable
            Dim t16 As TXTAUFBRGTable
            Dim t17 As ÜBERWBEZAUFTable
            Dim t18 As UGRUTable
            Dim t19 As VERZIDTable
            Dim t20 As ZTRGICDTable

            ' If the object stored under a key is not of the named class, DirectCast throws
            ' InvalidCastException here, before any column is created. If the lookup yields
            ' Nothing, the cast lets Nothing through, and the failure only appears later as a
            ' NullReferenceException at the first column block that reads that variable. The key
            ' strings must match the ones used when _tables was filled; the main table's key is
            ' "GEBO".
            t1 = DirectCast(_tables.Value("GEBO"), GEBOTable)
            t2 = DirectCast(_tables.Value("BEARBEITER"), BEARBEITERTable)
            t3 = DirectCast(_tables.Value("BEREICHSTR"), BEREICHSTRTable)
            ' This lookup and the six that follow, through "WÄHREL", fetch tables whose classes
            ' are nested in BV_SECIDELView. The lookup uses only the key string, so the class that
            ' contains a table type plays no part in finding it.
            t4 = DirectCast(_tables.Value("ABRCDEL"), BV_SECIDELView.ABRCDELTable)
            t5 = DirectCast(_tables.Value("BETRCDEL"), BV_SECIDELView.BETRCDELTable)
            t6 = DirectCast(_tables.Value("FAKTEL"), BV_SECIDELView.FAKTELTable)
            t7 = DirectCast(_tables.Value("ICDEL"), BV_SECIDELView.ICDELTable)
            t8 = DirectCast(_tables.Value("SECIDEL"), BV_SECIDELView.SECIDELTable)
            t9 = DirectCast(_tables.Value("TAXANLEL"), BV_SECIDELView.TAXANLELTable)
            t10 = DirectCast(_tables.Value("WÄHREL"), BV_SECIDELView.WÄHRELTable)
            ' GEBOVGARTSTRTable is nested in GEBOVGARTSTRView. Like the BV_SECIDELView tables, it
            ' is fetched by its bare key and cast to the nested type.
            t11 = DirectCast(_tables.Value("GEBOVGARTSTR"), GEBOVGARTSTRView.GEBOVGARTSTRTable)
            t12 = DirectCast(_tables.Value("GEMID"), GEMIDTable)
            t13 = DirectCast(_tables.Value("HGRU"), HGRUTable)
            t14 = DirectCast(_tables.Value("LANDSLSTR"), LANDSLSTRTable)
            t15 = DirectCast(_tables.Value("SORTKY"), SORTKYTable)
            t16 = DirectCast(_tables.Value("TXTAUFBRG"), TXTAUFBRGTable)
            t17 = DirectCast(_tables.Value("ÜBERWBEZAUF"), ÜBERWBEZAUFTable)
            t18 = DirectCast(_tables.Value("UGRU"), UGRUTable)
            t19 = DirectCast(_tables.Value("VERZID"), VERZIDTable)
            t20 = DirectCast(_tables.Value("ZTRGICD"), ZTRGICDTable)

            ' First of the main table's column blocks, which also sets the pattern for every later
            ' block. The first argument is the view column name, built as key plus "_" plus source
            ' column name, so t1.ABFRColumn becomes "GEBO_ABFR". The second argument is the source
            ' column object. The third argument is Nothing in every call in this method. The
            ' fourth is Nothing for String and DateTime columns and a zero literal for numeric
            ' ones. The field is assigned before Add, so the field and Me.Columns hold the same
            ' instance.
            _GEBO_ABFRColumn = New ModelColumn(Of String, String)("GEBO_ABFR", t1.ABFRColumn, Nothing, Nothing)
            Me.Columns.Add(_GEBO_ABFRColumn)

            ' The main table has three Double columns: ANTEIL, HGRUFAR and VGRUFAR. Each passes
            ' the Double literal 0.0 as the fourth argument, which matches the Of Double, Double
            ' type arguments directly. Both type arguments are identical in every call in this
            ' method.
            _GEBO_ANTEILColumn = New ModelColumn(Of Double, Double)("GEBO_ANTEIL", t1.ANTEILColumn, Nothing, 0.0)
            Me.Columns.Add(_GEBO_ANTEILColumn)

            ' The main table has six Integer columns: AUS, HIN, ISMUSTERMASKE, ISTTAX, TAX5JG and
            ' ÜBERWEINZLPOS. Each passes the Integer literal 0 as the fourth argument, while
            ' String columns pass Nothing. A new numeric column should follow the same convention
            ' as its neighbours of the same type.
            _GEBO_AUSColumn = New ModelColumn(Of Integer, Integer)("GEBO_AUS", t1.AUSColumn, Nothing, 0)
            Me.Columns.Add(_GEBO_AUSColumn)

            _GEBO_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("GEBO_BEZEICHNUNG", t1.BEZEICHNUNGColumn, Nothing, Nothing)
            Me.Columns.Add(_GEBO_BEZEICHNUNGColumn)

            ' The DateTime columns, DATUMÄN1 to DATUMÄN3, DATUMZU and PREISDATUM further down,
            ' pass Nothing as the fourth argument just as the String columns do. They get no
            ' literal the way the Integer and Double columns do.
            _GEBO_DATUMÄN1Column = New ModelColumn(Of DateTime, DateTime)("GEBO_DATUMÄN1", t1.DATUMÄN1Column, Nothing, Nothing)
            Me.Columns.Add(_GEBO_DATUMÄN1Column)

            _GEBO_DATUMÄN2Column = New ModelColumn(Of DateTime, DateTime)("GEBO_DATUMÄN2", t1.DATUMÄN2Column, Nothing, Nothing)
            Me.Columns.Add(_GEBO_DATUMÄN2Column)

            _GEBO_DATUMÄN3Column = New ModelColumn(Of DateTime, DateTime)("GEBO_DATUMÄN3", t1.DATUMÄN3Column, Nothing, Nothing)
            Me.Columns.Add(_GEBO_DATUMÄN3Column)

            _GEBO_DATUMZUColumn = New ModelColumn(Of DateTime, DateTime)("GEBO_DATUMZU", t1.DATUMZUColumn, Nothing, Nothing)
            Me.Columns.Add(_GEBO_DATUMZUColumn)

            _GEBO_EXTGEBNRColumn = New ModelColumn(Of String, String)("GEBO_EXTGEBNR", t1.EXTGEBNRColumn, Nothing, Nothing)
            Me.Columns.Add(_GEBO_EXTGEBNRColumn)

            _GEBO_HGRUFARColumn = New ModelColumn(Of Double, Double)("GEBO_HGRUFAR", t1.HGRUFARColumn, Nothing, 0.0)
            Me.Columns.Add(_GEBO_HGRUFARColumn)

            _GEBO_HINColumn = New ModelColumn(Of Integer, Integer)("GEBO_HIN", t1.HINColumn, Nothing, 0)
            Me.Columns.Add(_GEBO_HINColumn)

            _GEBO_HINTXTColumn = New ModelColumn(Of String, String)("GEBO_HINTXT", t1.HINTXTColumn, Nothing, Nothing)
            Me.Columns.Add(_GEBO_HINTXTColumn)

            _GEBO_ISMUSTERMASKEColumn = New ModelColumn(Of Integer, Integer)("GEBO_ISMUSTERMASKE", t1.ISMUSTERMASKEColumn, Nothing, 0)
            Me.Columns.Add(_GEBO_ISMUSTERMASKEColumn)

            _GEBO_ISTTAXColumn = New ModelColumn(Of Integer, Integer)("GEBO_ISTTAX", t1.ISTTAXColumn, Nothing, 0)
            Me.Columns.Add(_GEBO_ISTTAXColumn)

            ' The main-table blocks run in roughly alphabetical order of source column name, and
            ' that is also the order in which they are added to Me.Columns. Inserting a block in
            ' the middle shifts every later column by one place in that sequence.
            _GEBO_LFDNRColumn = New ModelColumn(Of String, String)("GEBO_LFDNR", t1.LFDNRColumn, Nothing, Nothing)
            Me.Columns.Add(_GEBO_LFDNRColumn)

            _GEBO_LSTKSTGRColumn = New ModelColumn(Of String, String)("GEBO_LSTKSTGR", t1.LSTKSTGRColumn, Nothing, Nothing)
            Me.Columns.Add(_GEBO_LSTKSTGRColumn)

            ' PKEY is created and added exactly like the other String columns. Nothing in this
            ' method gives it special treatment or marks it as a key.
            _GEBO_PKEYColumn = New ModelColumn(Of String, String)("GEBO_PKEY", t1.PKEYColumn, Nothing, Nothing)
            Me.Columns.Add(_GEBO_PKEYColumn)

            _GEBO_PREISDATUMColumn = New ModelColumn(Of DateTime, DateTime)("GEBO_PREISDATUM", t1.PREISDATUMColumn, Nothing, Nothing)
            Me.Columns.Add(_GEBO_PREISDATUMColumn)

            _GEBO_TAX5JGColumn = New ModelColumn(Of Integer, Integer)("GEBO_TAX5JG", t1.TAX5JGColumn, Nothing, 0)
            Me.Columns.Add(_GEBO_TAX5JGColumn)

            ' The name ÜBERWEINZLPOS, with its umlaut, appears three times: in the field name, in
            ' the view column name string and in the source property. The string is written out by
            ' hand rather than derived from the property, so all three have to be kept in step
            ' when the name changes.
            _GEBO_ÜBERWEINZLPOSColumn = New ModelColumn(Of Integer, Integer)("GEBO_ÜBERWEINZLPOS", t1.ÜBERWEINZLPOSColumn, Nothing, 0)
            Me.Columns.Add(_GEBO_ÜBERWEINZLPOSColumn)

            _GEBO_USERÄN1Column = New ModelColumn(Of String, String)("GEBO_USERÄN1", t1.USERÄN1Column, Nothing, Nothing)
            Me.Columns.Add(_GEBO_USERÄN1Column)

            _GEBO_USERÄN2Column = New ModelColumn(Of String, String)("GEBO_USERÄN2", t1.USERÄN2Column, Nothing, Nothing)
            Me.Columns.Add(_GEBO_USERÄN2Column)

            _GEBO_USERÄN3Column = New ModelColumn(Of String, String)("GEBO_USERÄN3", t1.USERÄN3Column, Nothing, Nothing)
            Me.Columns.Add(_GEBO_USERÄN3Column)

            _GEBO_USERZUColumn = New ModelColumn(Of String, String)("GEBO_USERZU", t1.USERZUColumn, Nothing, Nothing)
            Me.Columns.Add(_GEBO_USERZUColumn)

            _GEBO_VGRUFARColumn = New ModelColumn(Of Double, Double)("GEBO_VGRUFAR", t1.VGRUFARColumn, Nothing, 0.0)
            Me.Columns.Add(_GEBO_VGRUFARColumn)

            _GEBO_VTXTELColumn = New ModelColumn(Of String, String)("GEBO_VTXTEL", t1.VTXTELColumn, Nothing, Nothing)
            Me.Columns.Add(_GEBO_VTXTELColumn)

            ' From here on, each further table adds a group of String columns built from its VALUE
            ' family of properties: VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE,
            ' plus VALUE1 or VALUE2 for some tables. These property names repeat in every table,
            ' so the key prefix is the only thing that separates view columns such as
            ' BEARBEITER_VALUE and BEREICHSTR_VALUE. All of these columns pass Nothing for both
            ' trailing arguments.
            _BEARBEITER_VALUEColumn = New ModelColumn(Of String, String)("BEARBEITER_VALUE", t2.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(_BEARBEITER_VALUEColumn)

            ' BEARBEITER is one of three tables with an extra VALUE1 column, placed between VALUE
            ' and VALUEDB, which gives it six columns instead of the usual five. GEMID also has
            ' VALUE1, and LANDSLSTR has both VALUE1 and VALUE2.
            _BEARBEITER_VALUE1Column = New ModelColumn(Of String, String)("BEARBEITER_VALUE1", t2.VALUE1Column, Nothing, Nothing)
            Me.Columns.Add(_BEARBEITER_VALUE1Column)

            _BEARBEITER_VALUEDBColumn = New ModelColumn(Of String, String)("BEARBEITER_VALUEDB", t2.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(_BEARBEITER_VALUEDBColumn)

            _BEARBEITER_VALUEFICColumn = New ModelColumn(Of String, String)("BEARBEITER_VALUEFIC", t2.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(_BEARBEITER_VALUEFICColumn)

            _BEARBEITER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BEARBEITER_VALUEINFOCONDPARAM", t2.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(_BEARBEITER_VALUEINFOCONDPARAMColumn)

            _BEARBEITER_VALUEQMODEColumn = New ModelColumn(Of String, String)("BEARBEITER_VALUEQMODE", t2.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(_BEARBEITER_VALUEQMODEColumn)

            ' This is the standard five-column group, in the order VALUE, VALUEDB, VALUEFIC,
            ' VALUEINFOCONDPARAM, VALUEQMODE. Every further table except BEARBEITER, GEMID and
            ' LANDSLSTR uses exactly this group in exactly this order, so sixteen tables
            ' contribute five columns each.
            _BEREICHSTR_VALUEColumn = New ModelColumn(Of String, String)("BEREICHSTR_VALUE", t3.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(_BEREICHSTR_VALUEColumn)

            _BEREICHSTR_VALUEDBColumn = New ModelColumn(Of String, String)("BEREICHSTR_VALUEDB", t3.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(_BEREICHSTR_VALUEDBColumn)

            _BEREICHSTR_VALUEFICColumn = New ModelColumn(Of String, String)("BEREICHSTR_VALUEFIC", t3.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(_BEREICHSTR_VALUEFICColumn)

            _BEREICHSTR_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BEREICHSTR_VALUEINFOCONDPARAM", t3.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(_BEREICHSTR_VALUEINFOCONDPARAMColumn)

            _BEREICHSTR_VALUEQMODEColumn = New ModelColumn(Of String, String)("BEREICHSTR_VALUEQMODE", t3.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(_BEREICHSTR_VALUEQMODEColumn)

            ' The seven BV_SECIDELView tables, t4 to t10, follow in the same order in which they
            ' were resolved. Their prefixes are the bare keys without the containing class name,
            ' so t4.VALUEDBColumn becomes the column named ABRCDEL_VALUEDB.
            _ABRCDEL_VALUEColumn = New ModelColumn(Of String, String)("ABRCDEL_VALUE", t4.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(_ABRCDEL_VALUEColumn)

            _ABRCDEL_VALUEDBColumn = New ModelColumn(Of String, String)("ABRCDEL_VALUEDB", t4.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(_ABRCDEL_VALUEDBColumn)

            _ABRCDEL_VALUEFICColumn = New ModelColumn(Of String, String)("ABRCDEL_VALUEFIC", t4.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(_ABRCDEL_VALUEFICColumn)

            _ABRCDEL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ABRCDEL_VALUEINFOCONDPARAM", t4.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(_ABRCDEL_VALUEINFOCONDPARAMColumn)

            _ABRCDEL_VALUEQMODEColumn = New ModelColumn(Of String, String)("ABRCDEL_VALUEQMODE", t4.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(_ABRCDEL_VALUEQMODEColumn)

            ' Within each group, the prefix string and the table variable are written separately
            ' in every block. When a block is copied to make a new table's group, both must be
            ' changed; changing only one would register another table's column under this table's
            ' name.
            _BETRCDEL_VALUEColumn = New ModelColumn(Of String, String)("BETRCDEL_VALUE", t5.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(_BETRCDEL_VALUEColumn)

            _BETRCDEL_VALUEDBColumn = New ModelColumn(Of String, String)("BETRCDEL_VALUEDB", t5.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(_BETRCDEL_VALUEDBColumn)

            _BETRCDEL_VALUEFICColumn = New ModelColumn(Of String, String)("BETRCDEL_VALUEFIC", t5.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(_BETRCDEL_VALUEFICColumn)

            _BETRCDEL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BETRCDEL_VALUEINFOCONDPARAM", t5.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(_BETRCDEL_VALUEINFOCONDPARAMColumn)

            _BETRCDEL_VALUEQMODEColumn = New ModelColumn(Of String, String)("BETRCDEL_VALUEQMODE", t5.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(_BETRCDEL_VALUEQMODEColumn)

            _FAKTEL_VALUEColumn = New ModelColumn(Of String, String)("FAKTEL_VALUE", t6.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(_FAKTEL_VALUEColumn)

            _FAKTEL_VALUEDBColumn = New ModelColumn(Of String, String)("FAKTEL_VALUEDB", t6.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(_FAKTEL_VALUEDBColumn)

            _FAKTEL_VALUEFICColumn = New ModelColumn(Of String, String)("FAKTEL_VALUEFIC", t6.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(_FAKTEL_VALUEFICColumn)

            _FAKTEL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FAKTEL_VALUEINFOCONDPARAM", t6.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(_FAKTEL_VALUEINFOCONDPARAMColumn)

            _FAKTEL_VALUEQMODEColumn = New ModelColumn(Of String, String)("FAKTEL_VALUEQMODE", t6.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(_FAKTEL_VALUEQMODEColumn)

            ' The ICDEL group reads only from t7, which was cast to BV_SECIDELView.ICDELTable
            ' above. Its five blocks keep the standard order.
            _ICDEL_VALUEColumn = New ModelColumn(Of String, String)("ICDEL_VALUE", t7.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(_ICDEL_VALUEColumn)

            _ICDEL_VALUEDBColumn = New ModelColumn(Of String, String)("ICDEL_VALUEDB", t7.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(_ICDEL_VALUEDBColumn)

            _ICDEL_VALUEFICColumn = New ModelColumn(Of String, String)("ICDEL_VALUEFIC", t7.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(_ICDEL_VALUEFICColumn)

            _ICDEL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ICDEL_VALUEINFOCONDPARAM", t7.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(_ICDEL_VALUEINFOCONDPARAMColumn)

            _ICDEL_VALUEQMODEColumn = New ModelColumn(Of String, String)("ICDEL_VALUEQMODE", t7.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(_ICDEL_VALUEQMODEColumn)

            ' The SECIDEL group reads from t8, the table whose name also appears in the containing
            ' class BV_SECIDELView. In this method, though, it is treated exactly like its six
            ' sibling tables.
            _SECIDEL_VALUEColumn = New ModelColumn(Of String, String)("SECIDEL_VALUE", t8.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(_SECIDEL_VALUEColumn)

            _SECIDEL_VALUEDBColumn = New ModelColumn(Of String, String)("SECIDEL_VALUEDB", t8.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(_SECIDEL_VALUEDBColumn)

            _SECIDEL_VALUEFICColumn = New ModelColumn(Of String, String)("SECIDEL_VALUEFIC", t8.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(_SECIDEL_VALUEFICColumn)

            _SECIDEL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("SECIDEL_VALUEINFOCONDPARAM", t8.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(_SECIDEL_VALUEINFOCONDPARAMColumn)

            _SECIDEL_VALUEQMODEColumn = New ModelColumn(Of String, String)("SECIDEL_VALUEQMODE", t8.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(_SECIDEL_VALUEQMODEColumn)

            ' The TAXANLEL group comes from t9 and has the standard five columns. The only link to
            ' the lookup phase is the t9 variable.
            _TAXANLEL_VALUEColumn = New ModelColumn(Of String, String)("TAXANLEL_VALUE", t9.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(_TAXANLEL_VALUEColumn)

            _TAXANLEL_VALUEDBColumn = New ModelColumn(Of String, String)("TAXANLEL_VALUEDB", t9.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(_TAXANLEL_VALUEDBColumn)

            _TAXANLEL_VALUEFICColumn = New ModelColumn(Of String, String)("TAXANLEL_VALUEFIC", t9.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(_TAXANLEL_VALUEFICColumn)

            _TAXANLEL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("TAXANLEL_VALUEINFOCONDPARAM", t9.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(_TAXANLEL_VALUEINFOCONDPARAMColumn)

            _TAXANLEL_VALUEQMODEColumn = New ModelColumn(Of String, String)("TAXANLEL_VALUEQMODE", t9.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(_TAXANLEL_VALUEQMODEColumn)

            ' WÄHREL is the last of the BV_SECIDELView groups. Its umlaut key, prefix and field
            ' names have to stay identical to the "WÄHREL" lookup key used above.
            _WÄHREL_VALUEColumn = New ModelColumn(Of String, String)("WÄHREL_VALUE", t10.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(_WÄHREL_VALUEColumn)

            _WÄHREL_VALUEDBColumn = New ModelColumn(Of String, String)("WÄHREL_VALUEDB", t10.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(_WÄHREL_VALUEDBColumn)

            _WÄHREL_VALUEFICColumn = New ModelColumn(Of String, String)("WÄHREL_VALUEFIC", t10.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(_WÄHREL_VALUEFICColumn)

            _WÄHREL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("WÄHREL_VALUEINFOCONDPARAM", t10.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(_WÄHREL_VALUEINFOCONDPARAMColumn)

            _WÄHREL_VALUEQMODEColumn = New ModelColumn(Of String, String)("WÄHREL_VALUEQMODE", t10.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(_WÄHREL_VALUEQMODEColumn)

            ' GEBOVGARTSTR columns come from t11, the table nested in GEBOVGARTSTRView. The prefix
            ' is the key "GEBOVGARTSTR", not the name of the view that contains the class.
            _GEBOVGARTSTR_VALUEColumn = New ModelColumn(Of String, String)("GEBOVGARTSTR_VALUE", t11.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(_GEBOVGARTSTR_VALUEColumn)

            _GEBOVGARTSTR_VALUEDBColumn = New ModelColumn(Of String, String)("GEBOVGARTSTR_VALUEDB", t11.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(_GEBOVGARTSTR_VALUEDBColumn)

            _GEBOVGARTSTR_VALUEFICColumn = New ModelColumn(Of String, String)("GEBOVGARTSTR_VALUEFIC", t11.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(_GEBOVGARTSTR_VALUEFICColumn)

            _GEBOVGARTSTR_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("GEBOVGARTSTR_VALUEINFOCONDPARAM", t11.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(_GEBOVGARTSTR_VALUEINFOCONDPARAMColumn)

            _GEBOVGARTSTR_VALUEQMODEColumn = New ModelColumn(Of String, String)("GEBOVGARTSTR_VALUEQMODE", t11.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(_GEBOVGARTSTR_VALUEQMODEColumn)

            ' GEMID contributes six columns, with VALUE1 in the same position as in BEARBEITER,
            ' directly after VALUE.
            _GEMID_VALUEColumn = New ModelColumn(Of String, String)("GEMID_VALUE", t12.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(_GEMID_VALUEColumn)

            _GEMID_VALUE1Column = New ModelColumn(Of String, String)("GEMID_VALUE1", t12.VALUE1Column, Nothing, Nothing)
            Me.Columns.Add(_GEMID_VALUE1Column)

            _GEMID_VALUEDBColumn = New ModelColumn(Of String, String)("GEMID_VALUEDB", t12.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(_GEMID_VALUEDBColumn)

            _GEMID_VALUEFICColumn = New ModelColumn(Of String, String)("GEMID_VALUEFIC", t12.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(_GEMID_VALUEFICColumn)

            _GEMID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("GEMID_VALUEINFOCONDPARAM", t12.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(_GEMID_VALUEINFOCONDPARAMColumn)

            ' VALUEQMODE closes the GEMID group, as it closes every other table's group.
            _GEMID_VALUEQMODEColumn = New ModelColumn(Of String, String)("GEMID_VALUEQMODE", t12.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(_GEMID_VALUEQMODEColumn)

            _HGRU_VALUEColumn = New ModelColumn(Of String, String)("HGRU_VALUE", t13.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(_HGRU_VALUEColumn)

            _HGRU_VALUEDBColumn = New ModelColumn(Of String, String)("HGRU_VALUEDB", t13.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(_HGRU_VALUEDBColumn)

            _HGRU_VALUEFICColumn = New ModelColumn(Of String, String)("HGRU_VALUEFIC", t13.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(_HGRU_VALUEFICColumn)

            _HGRU_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("HGRU_VALUEINFOCONDPARAM", t13.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(_HGRU_VALUEINFOCONDPARAMColumn)

            _HGRU_VALUEQMODEColumn = New ModelColumn(Of String, String)("HGRU_VALUEQMODE", t13.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(_HGRU_VALUEQMODEColumn)

            ' LANDSLSTR is the largest of the further groups with seven columns: VALUE, VALUE1,
            ' VALUE2, then the standard four.
            _LANDSLSTR_VALUEColumn = New ModelColumn(Of String, String)("LANDSLSTR_VALUE", t14.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(_LANDSLSTR_VALUEColumn)

            _LANDSLSTR_VALUE1Column = New ModelColumn(Of String, String)("LANDSLSTR_VALUE1", t14.VALUE1Column, Nothing, Nothing)
            Me.Columns.Add(_LANDSLSTR_VALUE1Column)

            _LANDSLSTR_VALUE2Column = New ModelColumn(Of String, String)("LANDSLSTR_VALUE2", t14.VALUE2Column, Nothing, Nothing)
            Me.Columns.Add(_LANDSLSTR_VALUE2Column)

            _LANDSLSTR_VALUEDBColumn = New ModelColumn(Of String, String)("LANDSLSTR_VALUEDB", t14.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(_LANDSLSTR_VALUEDBColumn)

            _LANDSLSTR_VALUEFICColumn = New ModelColumn(Of String, String)("LANDSLSTR_VALUEFIC", t14.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(_LANDSLSTR_VALUEFICColumn)

            _LANDSLSTR_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("LANDSLSTR_VALUEINFOCONDPARAM", t14.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(_LANDSLSTR_VALUEINFOCONDPARAMColumn)

            _LANDSLSTR_VALUEQMODEColumn = New ModelColumn(Of String, String)("LANDSLSTR_VALUEQMODE", t14.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(_LANDSLSTR_VALUEQMODEColumn)

            ' The remaining tables, t15 to t20, each contribute the standard five columns, in the
            ' same order as their variables were declared and resolved.
            _SORTKY_VALUEColumn = New ModelColumn(Of String, String)("SORTKY_VALUE", t15.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(_SORTKY_VALUEColumn)

            _SORTKY_VALUEDBColumn = New ModelColumn(Of String, String)("SORTKY_VALUEDB", t15.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(_SORTKY_VALUEDBColumn)

            _SORTKY_VALUEFICColumn = New ModelColumn(Of String, String)("SORTKY_VALUEFIC", t15.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(_SORTKY_VALUEFICColumn)

            _SORTKY_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("SORTKY_VALUEINFOCONDPARAM", t15.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(_SORTKY_VALUEINFOCONDPARAMColumn)

            _SORTKY_VALUEQMODEColumn = New ModelColumn(Of String, String)("SORTKY_VALUEQMODE", t15.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(_SORTKY_VALUEQMODEColumn)

            ' The TXTAUFBRG group from t16 follows the standard pattern, with prefix "TXTAUFBRG".
            _TXTAUFBRG_VALUEColumn = New ModelColumn(Of String, String)("TXTAUFBRG_VALUE", t16.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(_TXTAUFBRG_VALUEColumn)

            _TXTAUFBRG_VALUEDBColumn = New ModelColumn(Of String, String)("TXTAUFBRG_VALUEDB", t16.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(_TXTAUFBRG_VALUEDBColumn)

            _TXTAUFBRG_VALUEFICColumn = New ModelColumn(Of String, String)("TXTAUFBRG_VALUEFIC", t16.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(_TXTAUFBRG_VALUEFICColumn)

            _TXTAUFBRG_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("TXTAUFBRG_VALUEINFOCONDPARAM", t16.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(_TXTAUFBRG_VALUEINFOCONDPARAMColumn)

            _TXTAUFBRG_VALUEQMODEColumn = New ModelColumn(Of String, String)("TXTAUFBRG_VALUEQMODE", t16.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(_TXTAUFBRG_VALUEQMODEColumn)

            ' The ÜBERWBEZAUF group, read from t17, comes before UGRU here, matching the order of
            ' the locals and lookups. Its umlaut prefix must match the "ÜBERWBEZAUF" lookup key.
            _ÜBERWBEZAUF_VALUEColumn = New ModelColumn(Of String, String)("ÜBERWBEZAUF_VALUE", t17.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(_ÜBERWBEZAUF_VALUEColumn)

            _ÜBERWBEZAUF_VALUEDBColumn = New ModelColumn(Of String, String)("ÜBERWBEZAUF_VALUEDB", t17.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(_ÜBERWBEZAUF_VALUEDBColumn)

            _ÜBERWBEZAUF_VALUEFICColumn = New ModelColumn(Of String, String)("ÜBERWBEZAUF_VALUEFIC", t17.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(_ÜBERWBEZAUF_VALUEFICColumn)

            _ÜBERWBEZAUF_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ÜBERWBEZAUF_VALUEINFOCONDPARAM", t17.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(_ÜBERWBEZAUF_VALUEINFOCONDPARAMColumn)

            _ÜBERWBEZAUF_VALUEQMODEColumn = New ModelColumn(Of String, String)("ÜBERWBEZAUF_VALUEQMODE", t17.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(_ÜBERWBEZAUF_VALUEQMODEColumn)

            ' The UGRU group reads from t18, with the standard five columns.
            _UGRU_VALUEColumn = New ModelColumn(Of String, String)("UGRU_VALUE", t18.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(_UGRU_VALUEColumn)

            _UGRU_VALUEDBColumn = New ModelColumn(Of String, String)("UGRU_VALUEDB", t18.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(_UGRU_VALUEDBColumn)

            _UGRU_VALUEFICColumn = New ModelColumn(Of String, String)("UGRU_VALUEFIC", t18.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(_UGRU_VALUEFICColumn)

            _UGRU_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("UGRU_VALUEINFOCONDPARAM", t18.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(_UGRU_VALUEINFOCONDPARAMColumn)

            _UGRU_VALUEQMODEColumn = New ModelColumn(Of String, String)("UGRU_VALUEQMODE", t18.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(_UGRU_VALUEQMODEColumn)

            ' The VERZID group reads from t19, with the standard five columns.
            _VERZID_VALUEColumn = New ModelColumn(Of String, String)("VERZID_VALUE", t19.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(_VERZID_VALUEColumn)

            _VERZID_VALUEDBColumn = New ModelColumn(Of String, String)("VERZID_VALUEDB", t19.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(_VERZID_VALUEDBColumn)

            _VERZID_VALUEFICColumn = New ModelColumn(Of String, String)("VERZID_VALUEFIC", t19.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(_VERZID_VALUEFICColumn)

            _VERZID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VERZID_VALUEINFOCONDPARAM", t19.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(_VERZID_VALUEINFOCONDPARAMColumn)

            _VERZID_VALUEQMODEColumn = New ModelColumn(Of String, String)("VERZID_VALUEQMODE", t19.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(_VERZID_VALUEQMODEColumn)

            ' The ZTRGICD group, read from t20, is the last table group to be registered.
            _ZTRGICD_VALUEColumn = New ModelColumn(Of String, String)("ZTRGICD_VALUE", t20.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(_ZTRGICD_VALUEColumn)

            _ZTRGICD_VALUEDBColumn = New ModelColumn(Of String, String)("ZTRGICD_VALUEDB", t20.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(_ZTRGICD_VALUEDBColumn)

            _ZTRGICD_VALUEFICColumn = New ModelColumn(Of String, String)("ZTRGICD_VALUEFIC", t20.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(_ZTRGICD_VALUEFICColumn)

            _ZTRGICD_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ZTRGICD_VALUEINFOCONDPARAM", t20.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(_ZTRGICD_VALUEINFOCONDPARAMColumn)

            ' This final Add completes the sequence of 125 columns that the method appends to
            ' Me.Columns. Only after it has run is every backing field for this view assigned.
            _ZTRGICD_VALUEQMODEColumn = New ModelColumn(Of String, String)("ZTRGICD_VALUEQMODE", t20.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(_ZTRGICD_VALUEQMODEColumn)

        End Sub

    End Class

End Namespace
