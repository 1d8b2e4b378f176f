' Builds the columns of a view over the LAND table and four related tables keyed ADRSALGO,
' AUSLFAKT, ERDTEIL and PORTO. An overridden column-creation routine looks up each table by its
' key in the inherited table store and casts it to its own table type. It then wraps every source
' column in a typed ModelColumn, stores that object in a field of this partial class and adds it
' to the inherited Columns collection. Each view column is named after its table key and its
' source column, joined by an underscore. All five keyed tables must already be in the table store
' when the routine runs.
Imports ObroFen.Base.Delegates
Imports ObroFen.Collections.Generic
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.LAND
    Partial Public Class LANDView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' All the work happens here in one pass with no branching, so the set and order of columns
        ''' is fixed. Every entry follows the same steps: construct the column, assign it to the
        ''' matching field, then add it to Columns, so the field and the collection hold the same
        ''' object.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' The inherited _tables value is converted to a dictionary from string key to
            ' ModelTable before each lookup, and CType throws if it is some other type. DirectCast
            ' then requires the entry under "LAND" to be a LANDTable, or an InvalidCastException
            ' stops the routine. If the lookup yields Nothing, the cast still succeeds and the
            ' first use of t below throws instead.
            Dim t As LANDTable = DirectCast(CType(_tables, PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("LAND"), LANDTable)
            ' t1 to t4 are fetched the same way, one per related table key. No column is built
            ' until all five typed references are in hand, so a failed cast on any of them leaves
            ' Columns unchanged by this routine.
            Dim t1 As ADRSALGOTable = DirectCast(CType(_tables, PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("ADRSALGO"), ADRSALGOTable)
            Dim t2 As AUSLFAKTTable = DirectCast(CType(_tables, PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("AUSLFAKT"), AUSLFAKTTable)
            Dim t3 As ERDTEILTable = DirectCast(CType(_tables, PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("ERDTEIL"), ERDTEILTable)
            Dim t4 As PORTOTable = DirectCast(CType(_tables, PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("PORTO"), PORTOTable)

            ' Each call passes the view column name, the source table column, Nothing, a value
            ' suited to the column's type, and a fresh empty ModelColumnFilter array, so no column
            ' here carries a filter. Both type arguments are the same, so the view column keeps
            ' the source column's type. For String columns like this one, the fourth argument is
            ' Nothing.
            _LAND_ALPHA3CDColumn = New ModelColumn(Of String, String)("LAND_ALPHA3CD", t.ALPHA3CDColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_LAND_ALPHA3CDColumn)
            _LAND_AMTSPRColumn = New ModelColumn(Of String, String)("LAND_AMTSPR", t.AMTSPRColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_LAND_AMTSPRColumn)
            ' Integer columns pass 0 as the fourth argument where string columns pass Nothing, and
            ' EGLAND and USENGL below do the same.
            _LAND_BRENGLColumn = New ModelColumn(Of Integer, Integer)("LAND_BRENGL", t.BRENGLColumn, Nothing, 0, New ModelColumnFilter() {})
            Columns.Add(_LAND_BRENGLColumn)
            ' DateTime columns pass DateTime.MinValue, which is also the default value of the
            ' DateTime type. The three DATUMÄN columns and DATUMZU all use it.
            _LAND_DATUMÄN1Column = New ModelColumn(Of DateTime, DateTime)("LAND_DATUMÄN1", t.DATUMÄN1Column, Nothing, DateTime.MinValue, New ModelColumnFilter() {})
            Columns.Add(_LAND_DATUMÄN1Column)
            _LAND_DATUMÄN2Column = New ModelColumn(Of DateTime, DateTime)("LAND_DATUMÄN2", t.DATUMÄN2Column, Nothing, DateTime.MinValue, New ModelColumnFilter() {})
            Columns.Add(_LAND_DATUMÄN2Column)
            _LAND_DATUMÄN3Column = New ModelColumn(Of DateTime, DateTime)("LAND_DATUMÄN3", t.DATUMÄN3Column, Nothing, DateTime.MinValue, New ModelColumnFilter() {})
            Columns.Add(_LAND_DATUMÄN3Column)
            _LAND_DATUMZUColumn = New ModelColumn(Of DateTime, DateTime)("LAND_DATUMZU", t.DATUMZUColumn, Nothing, DateTime.MinValue, New ModelColumnFilter() {})
            Columns.Add(_LAND_DATUMZUColumn)
            _LAND_DTASLColumn = New ModelColumn(Of String, String)("LAND_DTASL", t.DTASLColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_LAND_DTASLColumn)
            _LAND_DTATXTColumn = New ModelColumn(Of String, String)("LAND_DTATXT", t.DTATXTColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_LAND_DTATXTColumn)
            _LAND_EGLANDColumn = New ModelColumn(Of Integer, Integer)("LAND_EGLAND", t.EGLANDColumn, Nothing, 0, New ModelColumnFilter() {})
            Columns.Add(_LAND_EGLANDColumn)
            ' Byte() is a reference type, so like the string columns it gets Nothing rather than
            ' an empty array.
            _LAND_FLAGColumn = New ModelColumn(Of Byte(), Byte())("LAND_FLAG", t.FLAGColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_LAND_FLAGColumn)
            _LAND_KRZNAMColumn = New ModelColumn(Of String, String)("LAND_KRZNAM", t.KRZNAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_LAND_KRZNAMColumn)
            _LAND_LANDSRTColumn = New ModelColumn(Of String, String)("LAND_LANDSRT", t.LANDSRTColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_LAND_LANDSRTColumn)
            _LAND_LNDANSColumn = New ModelColumn(Of String, String)("LAND_LNDANS", t.LNDANSColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_LAND_LNDANSColumn)
            _LAND_PATENTAMTColumn = New ModelColumn(Of String, String)("LAND_PATENTAMT", t.PATENTAMTColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_LAND_PATENTAMTColumn)
            _LAND_PKEYColumn = New ModelColumn(Of String, String)("LAND_PKEY", t.PKEYColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_LAND_PKEYColumn)
            ' The only Double column passes 0.0, a literal of its own type.
            _LAND_PLZLNGColumn = New ModelColumn(Of Double, Double)("LAND_PLZLNG", t.PLZLNGColumn, Nothing, 0.0, New ModelColumnFilter() {})
            Columns.Add(_LAND_PLZLNGColumn)
            _LAND_RT_K070Column = New ModelColumn(Of String, String)("LAND_RT_K070", t.RT_K070Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_LAND_RT_K070Column)
            ' The SPRADJEL, SPRINTXEL and SPRNAMEL groups each run from 01 to 05 and are added one
            ' group at a time. All five columns of one group therefore sit together in Columns
            ' before the next group starts, and reordering these calls changes their positions.
            _LAND_SPRADJEL01Column = New ModelColumn(Of String, String)("LAND_SPRADJEL01", t.SPRADJEL01Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_LAND_SPRADJEL01Column)
            _LAND_SPRADJEL02Column = New ModelColumn(Of String, String)("LAND_SPRADJEL02", t.SPRADJEL02Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_LAND_SPRADJEL02Column)
            _LAND_SPRADJEL03Column = New ModelColumn(Of String, String)("LAND_SPRADJEL03", t.SPRADJEL03Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_LAND_SPRADJEL03Column)
            _LAND_SPRADJEL04Column = New ModelColumn(Of String, String)("LAND_SPRADJEL04", t.SPRADJEL04Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_LAND_SPRADJEL04Column)
            _LAND_SPRADJEL05Column = New ModelColumn(Of String, String)("LAND_SPRADJEL05", t.SPRADJEL05Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_LAND_SPRADJEL05Column)
            _LAND_SPRINTXEL01Column = New ModelColumn(Of String, String)("LAND_SPRINTXEL01", t.SPRINTXEL01Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_LAND_SPRINTXEL01Column)
            _LAND_SPRINTXEL02Column = New ModelColumn(Of String, String)("LAND_SPRINTXEL02", t.SPRINTXEL02Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_LAND_SPRINTXEL02Column)
            _LAND_SPRINTXEL03Column = New ModelColumn(Of String, String)("LAND_SPRINTXEL03", t.SPRINTXEL03Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_LAND_SPRINTXEL03Column)
            _LAND_SPRINTXEL04Column = New ModelColumn(Of String, String)("LAND_SPRINTXEL04", t.SPRINTXEL04Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_LAND_SPRINTXEL04Column)
            _LAND_SPRINTXEL05Column = New ModelColumn(Of String, String)("LAND_SPRINTXEL05", t.SPRINTXEL05Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_LAND_SPRINTXEL05Column)
            _LAND_SPRNAMEL01Column = New ModelColumn(Of String, String)("LAND_SPRNAMEL01", t.SPRNAMEL01Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_LAND_SPRNAMEL01Column)
            _LAND_SPRNAMEL02Column = New ModelColumn(Of String, String)("LAND_SPRNAMEL02", t.SPRNAMEL02Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_LAND_SPRNAMEL02Column)
            _LAND_SPRNAMEL03Column = New ModelColumn(Of String, String)("LAND_SPRNAMEL03", t.SPRNAMEL03Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_LAND_SPRNAMEL03Column)
            _LAND_SPRNAMEL04Column = New ModelColumn(Of String, String)("LAND_SPRNAMEL04", t.SPRNAMEL04Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_LAND_SPRNAMEL04Column)
            _LAND_SPRNAMEL05Column = New ModelColumn(Of String, String)("LAND_SPRNAMEL05", t.SPRNAMEL05Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_LAND_SPRNAMEL05Column)
            _LAND_USENGLColumn = New ModelColumn(Of Integer, Integer)("LAND_USENGL", t.USENGLColumn, Nothing, 0, New ModelColumnFilter() {})
            Columns.Add(_LAND_USENGLColumn)
            ' The view name literal repeats the table accessor name exactly, including the Ä. The
            ' constructor receives the two separately, so nothing but this convention keeps them
            ' in step.
            _LAND_USERÄN1Column = New ModelColumn(Of String, String)("LAND_USERÄN1", t.USERÄN1Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_LAND_USERÄN1Column)
            _LAND_USERÄN2Column = New ModelColumn(Of String, String)("LAND_USERÄN2", t.USERÄN2Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_LAND_USERÄN2Column)
            _LAND_USERÄN3Column = New ModelColumn(Of String, String)("LAND_USERÄN3", t.USERÄN3Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_LAND_USERÄN3Column)
            _LAND_USERZUColumn = New ModelColumn(Of String, String)("LAND_USERZU", t.USERZUColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_LAND_USERZUColumn)
            _LAND_UZPRÄFIXColumn = New ModelColumn(Of String, String)("LAND_UZPRÄFIX", t.UZPRÄFIXColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_LAND_UZPRÄFIXColumn)
            ' From here on, the columns come from the four related tables. Each of them has a
            ' VALUEColumn, and the table-key prefix keeps ADRSALGO_VALUE, AUSLFAKT_VALUE,
            ' ERDTEIL_VALUE and PORTO_VALUE distinct within one Columns collection.
            _ADRSALGO_VALUEColumn = New ModelColumn(Of String, String)("ADRSALGO_VALUE", t1.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ADRSALGO_VALUEColumn)
            ' ADRSALGO supplies seven columns, including VALUE1 and VALUE2, which the other three
            ' tables do not. All seven are strings with Nothing as the fourth argument.
            _ADRSALGO_VALUE1Column = New ModelColumn(Of String, String)("ADRSALGO_VALUE1", t1.VALUE1Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ADRSALGO_VALUE1Column)
            _ADRSALGO_VALUE2Column = New ModelColumn(Of String, String)("ADRSALGO_VALUE2", t1.VALUE2Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ADRSALGO_VALUE2Column)
            _ADRSALGO_VALUEDBColumn = New ModelColumn(Of String, String)("ADRSALGO_VALUEDB", t1.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ADRSALGO_VALUEDBColumn)
            _ADRSALGO_VALUEFICColumn = New ModelColumn(Of String, String)("ADRSALGO_VALUEFIC", t1.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ADRSALGO_VALUEFICColumn)
            _ADRSALGO_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ADRSALGO_VALUEINFOCONDPARAM", t1.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ADRSALGO_VALUEINFOCONDPARAMColumn)
            _ADRSALGO_VALUEQMODEColumn = New ModelColumn(Of String, String)("ADRSALGO_VALUEQMODE", t1.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ADRSALGO_VALUEQMODEColumn)
            ' AUSLFAKT, ERDTEIL and PORTO each supply the same five suffixes in the same order:
            ' VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE. Each table is read
            ' through its own typed reference, t2, t3 or t4.
            _AUSLFAKT_VALUEColumn = New ModelColumn(Of String, String)("AUSLFAKT_VALUE", t2.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_AUSLFAKT_VALUEColumn)
            _AUSLFAKT_VALUEDBColumn = New ModelColumn(Of String, String)("AUSLFAKT_VALUEDB", t2.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_AUSLFAKT_VALUEDBColumn)
            _AUSLFAKT_VALUEFICColumn = New ModelColumn(Of String, String)("AUSLFAKT_VALUEFIC", t2.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_AUSLFAKT_VALUEFICColumn)
            _AUSLFAKT_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("AUSLFAKT_VALUEINFOCONDPARAM", t2.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_AUSLFAKT_VALUEINFOCONDPARAMColumn)
            _AUSLFAKT_VALUEQMODEColumn = New ModelColumn(Of String, String)("AUSLFAKT_VALUEQMODE", t2.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_AUSLFAKT_VALUEQMODEColumn)
            _ERDTEIL_VALUEColumn = New ModelColumn(Of String, String)("ERDTEIL_VALUE", t3.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ERDTEIL_VALUEColumn)
            _ERDTEIL_VALUEDBColumn = New ModelColumn(Of String, String)("ERDTEIL_VALUEDB", t3.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ERDTEIL_VALUEDBColumn)
            _ERDTEIL_VALUEFICColumn = New ModelColumn(Of String, String)("ERDTEIL_VALUEFIC", t3.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ERDTEIL_VALUEFICColumn)
            _ERDTEIL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ERDTEIL_VALUEINFOCONDPARAM", t3.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ERDTEIL_VALUEINFOCONDPARAMColumn)
            _ERDTEIL_VALUEQMODEColumn = New ModelColumn(Of String, String)("ERDTEIL_VALUEQMODE", t3.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ERDTEIL_VALUEQMODEColumn)
            ' Using t4 is what ties these PORTO_ names to the PORTO table. A copied block whose
            ' table reference was left unchanged would bind a PORTO_ name to another table's
            ' column without any error.
            _PORTO_VALUEColumn = New ModelColumn(Of String, String)("PORTO_VALUE", t4.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_PORTO_VALUEColumn)
            _PORTO_VALUEDBColumn = New ModelColumn(Of String, String)("PORTO_VALUEDB", t4.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_PORTO_VALUEDBColumn)
            _PORTO_VALUEFICColumn = New ModelColumn(Of String, String)("PORTO_VALUEFIC", t4.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_PORTO_VALUEFICColumn)
            _PORTO_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("PORTO_VALUEINFOCONDPARAM", t4.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_PORTO_VALUEINFOCONDPARAMColumn)
            ' This is the last column added. By the end, the routine has added 61 columns to
            ' Columns: 39 from LAND, 7 from ADRSALGO and 5 from each of the other three tables.
            _PORTO_VALUEQMODEColumn = New ModelColumn(Of String, String)("PORTO_VALUEQMODE", t4.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_PORTO_VALUEQMODEColumn)

        End Sub

    End Class

End Namespace
