' Builds the column set of AKTEView, a ModelView that combines the AKTE table with seventeen other
' tables. CreateColumns first takes each table instance out of the inherited _tables map by its
' string key and casts it to its typed table class. It then wraps one source column at a time in a
' generic ModelColumn, stores that instance in a field of the same name and appends it to
' MyBase.Columns. Each ModelColumn gets a view name, its source column, an optional converter and
' a fourth argument whose type follows the column's first type argument. The method reads _tables
' throughout, so that map must already hold an entry of the right class under every key used here
' before CreateColumns runs.
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Interfaces.Validation
Imports ObroFen.ValueConverter
Imports ObroFen.Collections.Generic
Imports PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEView
Imports PO7DataClassLibrary.BaseTypes.PO
Imports PatConstants.Patterns.Berta.Values

Namespace BaseTypes.PO.AKTE

Partial Public Class AKTEView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Works in two passes: the lookups fetch all eighteen tables into locals, then the
    ''' construction steps turn their columns into view columns. Each run constructs new ModelColumn
    ''' instances and reassigns every field, and the only state read is _tables.
    ''' </summary>
    Protected Overrides Sub CreateColumns()

        'get all table-instances to create ModelColumns
        Dim _tAKTE As AKTETable = CType(_tables.Value("AKTE"), AKTETable)
        ' The key string must match the entry in _tables exactly, and CType only succeeds if the
        ' stored object is an ERFVIELZW1HEADTable or a class derived from it; any other class
        ' raises InvalidCastException here. If the entry were Nothing, the cast would pass and the
        ' failure would come later, at the first access such as _tERFVIELZW1HEAD.VALUEColumn.
        Dim _tERFVIELZW1HEAD As ERFVIELZW1HEADTable = CType(_tables.Value("ERFVIELZW1HEAD"), ERFVIELZW1HEADTable)
        ' The five ERFVIELZWnHEAD tables are fetched as separate typed tables, and each supplies
        ' its own copy of the same eight-column set further down.
        Dim _tERFVIELZW2HEAD As ERFVIELZW2HEADTable = CType(_tables.Value("ERFVIELZW2HEAD"), ERFVIELZW2HEADTable)
        Dim _tERFVIELZW3HEAD As ERFVIELZW3HEADTable = CType(_tables.Value("ERFVIELZW3HEAD"), ERFVIELZW3HEADTable)
        Dim _tERFVIELZW4HEAD As ERFVIELZW4HEADTable = CType(_tables.Value("ERFVIELZW4HEAD"), ERFVIELZW4HEADTable)
        Dim _tERFVIELZW5HEAD As ERFVIELZW5HEADTable = CType(_tables.Value("ERFVIELZW5HEAD"), ERFVIELZW5HEADTable)
        ' GEBZAHLER and VGARTGEBZAHLER are separate entries with separate classes: five columns
        ' are taken from GEBZAHLER and six from VGARTGEBZAHLER, the extra one being VALUE1.
        Dim _tGEBZAHLER As GEBZAHLERTable = CType(_tables.Value("GEBZAHLER"), GEBZAHLERTable)
        Dim _tLAGORT As LAGORTTable = CType(_tables.Value("LAGORT"), LAGORTTable)
        Dim _tLAND As LANDTable = CType(_tables.Value("LAND"), LANDTable)
        ' NAMEAGANID supplies the widest set below, VALUE through VALUE8 plus VALUEDB, VALUEFIC,
        ' VALUEINFOCONDPARAM and VALUEQMODE, thirteen columns in all.
        Dim _tNAMEAGANID As NAMEAGANIDTable = CType(_tables.Value("NAMEAGANID"), NAMEAGANIDTable)
        Dim _tORIGIN As ORIGINTable = CType(_tables.Value("ORIGIN"), ORIGINTable)
        Dim _tSTANDORT As STANDORTTable = CType(_tables.Value("STANDORT"), STANDORTTable)
        Dim _tSTATUSAKT As STATUSAKTTable = CType(_tables.Value("STATUSAKT"), STATUSAKTTable)
        Dim _tSTATUSSACH As STATUSSACHTable = CType(_tables.Value("STATUSSACH"), STATUSSACHTable)
        Dim _tSTATUSTX As STATUSTXTable = CType(_tables.Value("STATUSTX"), STATUSTXTable)
        ' VGART is the only table here whose columns are not all exposed under their own column
        ' names; three of them get view names built from other words.
        Dim _tVGART As VGARTTable = CType(_tables.Value("VGART"), VGARTTable)
        Dim _tVGARTGEBZAHLER As VGARTGEBZAHLERTable = CType(_tables.Value("VGARTGEBZAHLER"), VGARTGEBZAHLERTable)
        ' Last lookup; after this the locals are used only to reach source columns, and none of
        ' them is stored once the method returns.
        Dim _tVORGUNTERBEZ As VORGUNTERBEZTable = CType(_tables.Value("VORGUNTERBEZ"), VORGUNTERBEZTable)

        'create viewcolumns

        'Attention, viewnames must not equal implementing tablename+columnname!!!
        'Xml-Serialization of table columns  (AutoIncrementColumn) will fail in XXXConfigData!!!
        'AKTE_ANZAHLPRIOColumn : 
        _AKTE_ANZAHLPRIOColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("AKTE_ANZAHLPRIO", _tAKTE.ANZAHLPRIOColumn, Nothing, 0)
        ' The view name joins the table key and the column name with an underscore, as in AKTE
        ' plus ANZAHLPRIO giving "AKTE_ANZAHLPRIO". Both type arguments are Integer, so the
        ' converter slot is Nothing and the fourth argument is the Integer 0. The Add call
        ' receives the same instance that was just assigned to the field, so the field and the
        ' collection refer to one column.
        MyBase.Columns.Add(_AKTE_ANZAHLPRIOColumn)

        'AKTE_ANZAHLSENIOColumn : 
        _AKTE_ANZAHLSENIOColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("AKTE_ANZAHLSENIO", _tAKTE.ANZAHLSENIOColumn, Nothing, 0)
        ' Same shape as ANZAHLPRIO: Integer in both type slots, no converter, 0 as fourth
        ' argument; the two differ only in source column and view name.
        MyBase.Columns.Add(_AKTE_ANZAHLSENIOColumn)

        'AKTE_BEZEICHNUNGColumn : 
        _AKTE_BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AKTE_BEZEICHNUNG", _tAKTE.BEZEICHNUNGColumn, Nothing, Nothing)
        ' First String column; it passes Nothing for both converter and fourth argument, which
        ' every String column in this method also does except NAMEAGANID_VALUEDB.
        MyBase.Columns.Add(_AKTE_BEZEICHNUNGColumn)

        'AKTE_LAGORTDATColumn : 
        _AKTE_LAGORTDATColumn = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("AKTE_LAGORTDAT", _tAKTE.LAGORTDATColumn, Nothing, Nothing)
        ' First of seven Date columns from AKTE (LAGORTDAT, ORDERDATE, STANDORTDAT, STATUSAKTDAT,
        ' STATUSSACHDAT, STATUSTXDAT, VERNICHTJAHR); all seven pass Nothing as fourth argument,
        ' unlike the Integer and Short columns, which pass 0.
        MyBase.Columns.Add(_AKTE_LAGORTDATColumn)

        'AKTE_LEITKLASSEColumn : 
        _AKTE_LEITKLASSEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AKTE_LEITKLASSE", _tAKTE.LEITKLASSEColumn, Nothing, Nothing)
        ' Plain String pass-through from AKTE, typed the same in both slots and built with no
        ' converter.
        MyBase.Columns.Add(_AKTE_LEITKLASSEColumn)

        'AKTE_NAMEAGANColumn : 
        _AKTE_NAMEAGANColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AKTE_NAMEAGAN", _tAKTE.NAMEAGANColumn, Nothing, Nothing)
        ' NAMEAGAN comes from AKTE itself; the NAMEAGANID table's columns are added much further
        ' down under the NAMEAGANID_ prefix, so their view names never collide with this one.
        MyBase.Columns.Add(_AKTE_NAMEAGANColumn)

        'AKTE_NAMEAGANMANUELLColumn : 
        _AKTE_NAMEAGANMANUELLColumn = New ObroFen.Data.Generic.ModelColumn(Of Boolean, Int16)("AKTE_NAMEAGANMANUELL", _tAKTE.NAMEAGANMANUELLColumn, New ObroFen.ValueConverter.Int16BooleanConverter(), False)
        ' First of three columns whose type arguments differ, Boolean then Int16, and this is why
        ' an Int16BooleanConverter is passed instead of Nothing. The fourth argument False is a
        ' Boolean, matching the first type argument, just as 0 matches Integer in the count
        ' columns. Each of these columns constructs its own converter instance.
        MyBase.Columns.Add(_AKTE_NAMEAGANMANUELLColumn)

        'AKTE_ORDERDATEColumn : 
        _AKTE_ORDERDATEColumn = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("AKTE_ORDERDATE", _tAKTE.ORDERDATEColumn, Nothing, Nothing)
        ' Another Date pass-through with Nothing for converter and fourth argument; the pattern is
        ' identical to LAGORTDAT above.
        MyBase.Columns.Add(_AKTE_ORDERDATEColumn)

        'AKTE_OTHERSIGNColumn : 
        _AKTE_OTHERSIGNColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AKTE_OTHERSIGN", _tAKTE.OTHERSIGNColumn, Nothing, Nothing)
        ' String pass-through; OTHERSIGN has no converter and Nothing as fourth argument.
        MyBase.Columns.Add(_AKTE_OTHERSIGNColumn)

        'AKTE_PATTERNColumn : 
        _AKTE_PATTERNColumn = New ObroFen.Data.Generic.ModelColumn(Of Short, Short)("AKTE_PATTERN", _tAKTE.PATTERNColumn, Nothing, 0)
        ' The only column typed Short in both slots; like the Integer columns it passes 0 rather
        ' than Nothing as its fourth argument.
        MyBase.Columns.Add(_AKTE_PATTERNColumn)

        'AKTE_PKEYColumn : 
        _AKTE_PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AKTE_PKEY", _tAKTE.PKEYColumn, Nothing, Nothing)
        ' PKEY is added exactly like any other String column, with no converter and Nothing as
        ' fourth argument; nothing in this method gives it a role different from the other
        ' columns.
        MyBase.Columns.Add(_AKTE_PKEYColumn)

        'AKTE_PRIOMANUELLColumn : 
        _AKTE_PRIOMANUELLColumn = New ObroFen.Data.Generic.ModelColumn(Of Boolean, Int16)("AKTE_PRIOMANUELL", _tAKTE.PRIOMANUELLColumn, New ObroFen.ValueConverter.Int16BooleanConverter(), False)
        ' Second Boolean/Int16 column, again with a fresh Int16BooleanConverter and False, in
        ' contrast to the Integer-typed ANZAHLPRIO that precedes it in name.
        MyBase.Columns.Add(_AKTE_PRIOMANUELLColumn)

        'AKTE_SENIOMANUELLColumn : 
        _AKTE_SENIOMANUELLColumn = New ObroFen.Data.Generic.ModelColumn(Of Boolean, Int16)("AKTE_SENIOMANUELL", _tAKTE.SENIOMANUELLColumn, New ObroFen.ValueConverter.Int16BooleanConverter(), False)
        ' Third and last Boolean/Int16 column; NAMEAGANMANUELL, PRIOMANUELL and SENIOMANUELL are
        ' the only ones here built with a converter, and any further column with these two type
        ' arguments would follow the same converter-and-False pattern.
        MyBase.Columns.Add(_AKTE_SENIOMANUELLColumn)

        'AKTE_STANDORTDATColumn : 
        _AKTE_STANDORTDATColumn = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("AKTE_STANDORTDAT", _tAKTE.STANDORTDATColumn, Nothing, Nothing)
        ' Date pass-through; like the other Date columns here it uses Date for both type
        ' arguments, so no conversion takes place between the two sides.
        MyBase.Columns.Add(_AKTE_STANDORTDATColumn)

        'AKTE_STATUSAKTDATColumn : 
        _AKTE_STATUSAKTDATColumn = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("AKTE_STATUSAKTDAT", _tAKTE.STATUSAKTDATColumn, Nothing, Nothing)
        ' STATUSAKTDAT comes from AKTE, while the STATUSAKT table's own columns are added later
        ' with the STATUSAKT_ prefix; the view names differ in both prefix and stem.
        MyBase.Columns.Add(_AKTE_STATUSAKTDATColumn)

        'AKTE_STATUSSACHDATColumn : 
        _AKTE_STATUSSACHDATColumn = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("AKTE_STATUSSACHDAT", _tAKTE.STATUSSACHDATColumn, Nothing, Nothing)
        ' Same Date pattern for STATUSSACHDAT; its counterpart table STATUSSACH is handled in the
        ' five-column group further down.
        MyBase.Columns.Add(_AKTE_STATUSSACHDATColumn)

        'AKTE_STATUSTXDATColumn : 
        _AKTE_STATUSTXDATColumn = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("AKTE_STATUSTXDAT", _tAKTE.STATUSTXDATColumn, Nothing, Nothing)
        ' Same Date pattern for STATUSTXDAT; the STATUSTX table later contributes seven String
        ' columns of its own.
        MyBase.Columns.Add(_AKTE_STATUSTXDATColumn)

        'AKTE_STATUSTXINFOColumn : 
        _AKTE_STATUSTXINFOColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AKTE_STATUSTXINFO", _tAKTE.STATUSTXINFOColumn, Nothing, Nothing)
        ' STATUSTXINFO is the last String column taken from AKTE.
        MyBase.Columns.Add(_AKTE_STATUSTXINFOColumn)

        'AKTE_VERNICHTJAHRColumn : 
        _AKTE_VERNICHTJAHRColumn = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("AKTE_VERNICHTJAHR", _tAKTE.VERNICHTJAHRColumn, Nothing, Nothing)
        ' VERNICHTJAHR is typed Date in both slots, the same as the columns ending in DAT, despite
        ' its different suffix. It is the last AKTE column; every column after this comes from one
        ' of the other tables, uses String for both type arguments and has no converter.
        MyBase.Columns.Add(_AKTE_VERNICHTJAHRColumn)

        'ERFVIELZW1HEAD_VALUEColumn : 
        _ERFVIELZW1HEAD_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFVIELZW1HEAD_VALUE", _tERFVIELZW1HEAD.VALUEColumn, Nothing, Nothing)
        ' Starts the ERFVIELZW1HEAD block of eight columns: VALUE, VALUE1, VALUE2, VALUE3,
        ' VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE. The blocks for ERFVIELZW2HEAD
        ' through ERFVIELZW5HEAD repeat exactly this list in this order, with only the prefix and
        ' the source table changing.
        MyBase.Columns.Add(_ERFVIELZW1HEAD_VALUEColumn)

        'ERFVIELZW1HEAD_VALUE1Column : 
        _ERFVIELZW1HEAD_VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFVIELZW1HEAD_VALUE1", _tERFVIELZW1HEAD.VALUE1Column, Nothing, Nothing)
        MyBase.Columns.Add(_ERFVIELZW1HEAD_VALUE1Column)

        'ERFVIELZW1HEAD_VALUE2Column : 
        _ERFVIELZW1HEAD_VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFVIELZW1HEAD_VALUE2", _tERFVIELZW1HEAD.VALUE2Column, Nothing, Nothing)
        MyBase.Columns.Add(_ERFVIELZW1HEAD_VALUE2Column)

        'ERFVIELZW1HEAD_VALUE3Column : 
        _ERFVIELZW1HEAD_VALUE3Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFVIELZW1HEAD_VALUE3", _tERFVIELZW1HEAD.VALUE3Column, Nothing, Nothing)
        ' VALUE3 is the highest numbered VALUE column taken from each ERFVIELZWnHEAD table; the
        ' numbered run is followed directly by the four columns that start with VALUE and carry a
        ' word suffix.
        MyBase.Columns.Add(_ERFVIELZW1HEAD_VALUE3Column)

        'ERFVIELZW1HEAD_VALUEDBColumn : 
        _ERFVIELZW1HEAD_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFVIELZW1HEAD_VALUEDB", _tERFVIELZW1HEAD.VALUEDBColumn, Nothing, Nothing)
        ' Name derivation traced: table key ERFVIELZW1HEAD plus column VALUEDB gives
        ' "ERFVIELZW1HEAD_VALUEDB", and the source is _tERFVIELZW1HEAD.VALUEDBColumn, so name and
        ' source stay in step.
        MyBase.Columns.Add(_ERFVIELZW1HEAD_VALUEDBColumn)

        'ERFVIELZW1HEAD_VALUEFICColumn : 
        _ERFVIELZW1HEAD_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFVIELZW1HEAD_VALUEFIC", _tERFVIELZW1HEAD.VALUEFICColumn, Nothing, Nothing)
        MyBase.Columns.Add(_ERFVIELZW1HEAD_VALUEFICColumn)

        'ERFVIELZW1HEAD_VALUEINFOCONDPARAMColumn : 
        _ERFVIELZW1HEAD_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFVIELZW1HEAD_VALUEINFOCONDPARAM", _tERFVIELZW1HEAD.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        MyBase.Columns.Add(_ERFVIELZW1HEAD_VALUEINFOCONDPARAMColumn)

        'ERFVIELZW1HEAD_VALUEQMODEColumn : 
        _ERFVIELZW1HEAD_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFVIELZW1HEAD_VALUEQMODE", _tERFVIELZW1HEAD.VALUEQMODEColumn, Nothing, Nothing)
        ' Closes the first ERFVIELZW block; all eight of its columns point into _tERFVIELZW1HEAD,
        ' none into the other ERFVIELZW tables.
        MyBase.Columns.Add(_ERFVIELZW1HEAD_VALUEQMODEColumn)

        'ERFVIELZW2HEAD_VALUEColumn : 
        _ERFVIELZW2HEAD_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFVIELZW2HEAD_VALUE", _tERFVIELZW2HEAD.VALUEColumn, Nothing, Nothing)
        ' Each ERFVIELZWnHEAD table has a column called VALUE, so only the table prefix keeps the
        ' five view names ERFVIELZW1HEAD_VALUE to ERFVIELZW5HEAD_VALUE apart; dropping the prefix
        ' would give five identical names.
        MyBase.Columns.Add(_ERFVIELZW2HEAD_VALUEColumn)

        'ERFVIELZW2HEAD_VALUE1Column : 
        _ERFVIELZW2HEAD_VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFVIELZW2HEAD_VALUE1", _tERFVIELZW2HEAD.VALUE1Column, Nothing, Nothing)
        MyBase.Columns.Add(_ERFVIELZW2HEAD_VALUE1Column)

        'ERFVIELZW2HEAD_VALUE2Column : 
        _ERFVIELZW2HEAD_VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFVIELZW2HEAD_VALUE2", _tERFVIELZW2HEAD.VALUE2Column, Nothing, Nothing)
        MyBase.Columns.Add(_ERFVIELZW2HEAD_VALUE2Column)

        'ERFVIELZW2HEAD_VALUE3Column : 
        _ERFVIELZW2HEAD_VALUE3Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFVIELZW2HEAD_VALUE3", _tERFVIELZW2HEAD.VALUE3Column, Nothing, Nothing)
        MyBase.Columns.Add(_ERFVIELZW2HEAD_VALUE3Column)

        'ERFVIELZW2HEAD_VALUEDBColumn : 
        _ERFVIELZW2HEAD_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFVIELZW2HEAD_VALUEDB", _tERFVIELZW2HEAD.VALUEDBColumn, Nothing, Nothing)
        MyBase.Columns.Add(_ERFVIELZW2HEAD_VALUEDBColumn)

        'ERFVIELZW2HEAD_VALUEFICColumn : 
        _ERFVIELZW2HEAD_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFVIELZW2HEAD_VALUEFIC", _tERFVIELZW2HEAD.VALUEFICColumn, Nothing, Nothing)
        MyBase.Columns.Add(_ERFVIELZW2HEAD_VALUEFICColumn)

        'ERFVIELZW2HEAD_VALUEINFOCONDPARAMColumn : 
        _ERFVIELZW2HEAD_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFVIELZW2HEAD_VALUEINFOCONDPARAM", _tERFVIELZW2HEAD.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        MyBase.Columns.Add(_ERFVIELZW2HEAD_VALUEINFOCONDPARAMColumn)

        'ERFVIELZW2HEAD_VALUEQMODEColumn : 
        _ERFVIELZW2HEAD_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFVIELZW2HEAD_VALUEQMODE", _tERFVIELZW2HEAD.VALUEQMODEColumn, Nothing, Nothing)
        ' End of the ERFVIELZW2HEAD block; a column added to one ERFVIELZW block is not picked up
        ' by the others, since each block lists its columns explicitly.
        MyBase.Columns.Add(_ERFVIELZW2HEAD_VALUEQMODEColumn)

        'ERFVIELZW3HEAD_VALUEColumn : 
        _ERFVIELZW3HEAD_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFVIELZW3HEAD_VALUE", _tERFVIELZW3HEAD.VALUEColumn, Nothing, Nothing)
        ' Third ERFVIELZW block, same eight columns, sourced from _tERFVIELZW3HEAD.
        MyBase.Columns.Add(_ERFVIELZW3HEAD_VALUEColumn)

        'ERFVIELZW3HEAD_VALUE1Column : 
        _ERFVIELZW3HEAD_VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFVIELZW3HEAD_VALUE1", _tERFVIELZW3HEAD.VALUE1Column, Nothing, Nothing)
        MyBase.Columns.Add(_ERFVIELZW3HEAD_VALUE1Column)

        'ERFVIELZW3HEAD_VALUE2Column : 
        _ERFVIELZW3HEAD_VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFVIELZW3HEAD_VALUE2", _tERFVIELZW3HEAD.VALUE2Column, Nothing, Nothing)
        MyBase.Columns.Add(_ERFVIELZW3HEAD_VALUE2Column)

        'ERFVIELZW3HEAD_VALUE3Column : 
        _ERFVIELZW3HEAD_VALUE3Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFVIELZW3HEAD_VALUE3", _tERFVIELZW3HEAD.VALUE3Column, Nothing, Nothing)
        MyBase.Columns.Add(_ERFVIELZW3HEAD_VALUE3Column)

        'ERFVIELZW3HEAD_VALUEDBColumn : 
        _ERFVIELZW3HEAD_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFVIELZW3HEAD_VALUEDB", _tERFVIELZW3HEAD.VALUEDBColumn, Nothing, Nothing)
        MyBase.Columns.Add(_ERFVIELZW3HEAD_VALUEDBColumn)

        'ERFVIELZW3HEAD_VALUEFICColumn : 
        _ERFVIELZW3HEAD_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFVIELZW3HEAD_VALUEFIC", _tERFVIELZW3HEAD.VALUEFICColumn, Nothing, Nothing)
        MyBase.Columns.Add(_ERFVIELZW3HEAD_VALUEFICColumn)

        'ERFVIELZW3HEAD_VALUEINFOCONDPARAMColumn : 
        _ERFVIELZW3HEAD_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFVIELZW3HEAD_VALUEINFOCONDPARAM", _tERFVIELZW3HEAD.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        MyBase.Columns.Add(_ERFVIELZW3HEAD_VALUEINFOCONDPARAMColumn)

        'ERFVIELZW3HEAD_VALUEQMODEColumn : 
        _ERFVIELZW3HEAD_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFVIELZW3HEAD_VALUEQMODE", _tERFVIELZW3HEAD.VALUEQMODEColumn, Nothing, Nothing)
        ' End of the third block; the source table and the name prefix must change together when a
        ' line is copied from one block to another, or a view column would read from the wrong
        ' table.
        MyBase.Columns.Add(_ERFVIELZW3HEAD_VALUEQMODEColumn)

        'ERFVIELZW4HEAD_VALUEColumn : 
        _ERFVIELZW4HEAD_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFVIELZW4HEAD_VALUE", _tERFVIELZW4HEAD.VALUEColumn, Nothing, Nothing)
        ' Fourth ERFVIELZW block, same eight columns, sourced from _tERFVIELZW4HEAD.
        MyBase.Columns.Add(_ERFVIELZW4HEAD_VALUEColumn)

        'ERFVIELZW4HEAD_VALUE1Column : 
        _ERFVIELZW4HEAD_VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFVIELZW4HEAD_VALUE1", _tERFVIELZW4HEAD.VALUE1Column, Nothing, Nothing)
        MyBase.Columns.Add(_ERFVIELZW4HEAD_VALUE1Column)

        'ERFVIELZW4HEAD_VALUE2Column : 
        _ERFVIELZW4HEAD_VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFVIELZW4HEAD_VALUE2", _tERFVIELZW4HEAD.VALUE2Column, Nothing, Nothing)
        MyBase.Columns.Add(_ERFVIELZW4HEAD_VALUE2Column)

        'ERFVIELZW4HEAD_VALUE3Column : 
        _ERFVIELZW4HEAD_VALUE3Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFVIELZW4HEAD_VALUE3", _tERFVIELZW4HEAD.VALUE3Column, Nothing, Nothing)
        MyBase.Columns.Add(_ERFVIELZW4HEAD_VALUE3Column)

        'ERFVIELZW4HEAD_VALUEDBColumn : 
        _ERFVIELZW4HEAD_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFVIELZW4HEAD_VALUEDB", _tERFVIELZW4HEAD.VALUEDBColumn, Nothing, Nothing)
        MyBase.Columns.Add(_ERFVIELZW4HEAD_VALUEDBColumn)

        'ERFVIELZW4HEAD_VALUEFICColumn : 
        _ERFVIELZW4HEAD_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFVIELZW4HEAD_VALUEFIC", _tERFVIELZW4HEAD.VALUEFICColumn, Nothing, Nothing)
        MyBase.Columns.Add(_ERFVIELZW4HEAD_VALUEFICColumn)

        'ERFVIELZW4HEAD_VALUEINFOCONDPARAMColumn : 
        _ERFVIELZW4HEAD_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFVIELZW4HEAD_VALUEINFOCONDPARAM", _tERFVIELZW4HEAD.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        MyBase.Columns.Add(_ERFVIELZW4HEAD_VALUEINFOCONDPARAMColumn)

        'ERFVIELZW4HEAD_VALUEQMODEColumn : 
        _ERFVIELZW4HEAD_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFVIELZW4HEAD_VALUEQMODE", _tERFVIELZW4HEAD.VALUEQMODEColumn, Nothing, Nothing)
        MyBase.Columns.Add(_ERFVIELZW4HEAD_VALUEQMODEColumn)

        'ERFVIELZW5HEAD_VALUEColumn : 
        _ERFVIELZW5HEAD_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFVIELZW5HEAD_VALUE", _tERFVIELZW5HEAD.VALUEColumn, Nothing, Nothing)
        ' Fifth and last ERFVIELZW block, sourced from _tERFVIELZW5HEAD.
        MyBase.Columns.Add(_ERFVIELZW5HEAD_VALUEColumn)

        'ERFVIELZW5HEAD_VALUE1Column : 
        _ERFVIELZW5HEAD_VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFVIELZW5HEAD_VALUE1", _tERFVIELZW5HEAD.VALUE1Column, Nothing, Nothing)
        MyBase.Columns.Add(_ERFVIELZW5HEAD_VALUE1Column)

        'ERFVIELZW5HEAD_VALUE2Column : 
        _ERFVIELZW5HEAD_VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFVIELZW5HEAD_VALUE2", _tERFVIELZW5HEAD.VALUE2Column, Nothing, Nothing)
        MyBase.Columns.Add(_ERFVIELZW5HEAD_VALUE2Column)

        'ERFVIELZW5HEAD_VALUE3Column : 
        _ERFVIELZW5HEAD_VALUE3Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFVIELZW5HEAD_VALUE3", _tERFVIELZW5HEAD.VALUE3Column, Nothing, Nothing)
        MyBase.Columns.Add(_ERFVIELZW5HEAD_VALUE3Column)

        'ERFVIELZW5HEAD_VALUEDBColumn : 
        _ERFVIELZW5HEAD_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFVIELZW5HEAD_VALUEDB", _tERFVIELZW5HEAD.VALUEDBColumn, Nothing, Nothing)
        MyBase.Columns.Add(_ERFVIELZW5HEAD_VALUEDBColumn)

        'ERFVIELZW5HEAD_VALUEFICColumn : 
        _ERFVIELZW5HEAD_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFVIELZW5HEAD_VALUEFIC", _tERFVIELZW5HEAD.VALUEFICColumn, Nothing, Nothing)
        MyBase.Columns.Add(_ERFVIELZW5HEAD_VALUEFICColumn)

        'ERFVIELZW5HEAD_VALUEINFOCONDPARAMColumn : 
        _ERFVIELZW5HEAD_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFVIELZW5HEAD_VALUEINFOCONDPARAM", _tERFVIELZW5HEAD.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        MyBase.Columns.Add(_ERFVIELZW5HEAD_VALUEINFOCONDPARAMColumn)

        'ERFVIELZW5HEAD_VALUEQMODEColumn : 
        _ERFVIELZW5HEAD_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFVIELZW5HEAD_VALUEQMODE", _tERFVIELZW5HEAD.VALUEQMODEColumn, Nothing, Nothing)
        ' Ends the ERFVIELZW section: five blocks of eight give forty view columns, all String in
        ' both slots with Nothing in the converter and fourth positions.
        MyBase.Columns.Add(_ERFVIELZW5HEAD_VALUEQMODEColumn)

        'GEBZAHLER_VALUEColumn : 
        _GEBZAHLER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("GEBZAHLER_VALUE", _tGEBZAHLER.VALUEColumn, Nothing, Nothing)
        ' GEBZAHLER opens the five-column pattern VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM,
        ' VALUEQMODE, which GEBZAHLER, LAGORT, LAND, ORIGIN, STANDORT, STATUSAKT, STATUSSACH and
        ' VORGUNTERBEZ all use without numbered VALUE columns.
        MyBase.Columns.Add(_GEBZAHLER_VALUEColumn)

        'GEBZAHLER_VALUEDBColumn : 
        _GEBZAHLER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("GEBZAHLER_VALUEDB", _tGEBZAHLER.VALUEDBColumn, Nothing, Nothing)
        MyBase.Columns.Add(_GEBZAHLER_VALUEDBColumn)

        'GEBZAHLER_VALUEFICColumn : 
        _GEBZAHLER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("GEBZAHLER_VALUEFIC", _tGEBZAHLER.VALUEFICColumn, Nothing, Nothing)
        MyBase.Columns.Add(_GEBZAHLER_VALUEFICColumn)

        'GEBZAHLER_VALUEINFOCONDPARAMColumn : 
        _GEBZAHLER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("GEBZAHLER_VALUEINFOCONDPARAM", _tGEBZAHLER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        MyBase.Columns.Add(_GEBZAHLER_VALUEINFOCONDPARAMColumn)

        'GEBZAHLER_VALUEQMODEColumn : 
        _GEBZAHLER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("GEBZAHLER_VALUEQMODE", _tGEBZAHLER.VALUEQMODEColumn, Nothing, Nothing)
        ' Last GEBZAHLER column; VGARTGEBZAHLER, a separate table, gets its own six columns under
        ' its own prefix later.
        MyBase.Columns.Add(_GEBZAHLER_VALUEQMODEColumn)

        'LAGORT_VALUEColumn : 
        _LAGORT_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LAGORT_VALUE", _tLAGORT.VALUEColumn, Nothing, Nothing)
        ' LAGORT follows the five-column pattern; AKTE's LAGORTDAT, added earlier, is a Date
        ' column and unrelated to these by type.
        MyBase.Columns.Add(_LAGORT_VALUEColumn)

        'LAGORT_VALUEDBColumn : 
        _LAGORT_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LAGORT_VALUEDB", _tLAGORT.VALUEDBColumn, Nothing, Nothing)
        MyBase.Columns.Add(_LAGORT_VALUEDBColumn)

        'LAGORT_VALUEFICColumn : 
        _LAGORT_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LAGORT_VALUEFIC", _tLAGORT.VALUEFICColumn, Nothing, Nothing)
        MyBase.Columns.Add(_LAGORT_VALUEFICColumn)

        'LAGORT_VALUEINFOCONDPARAMColumn : 
        _LAGORT_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LAGORT_VALUEINFOCONDPARAM", _tLAGORT.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        MyBase.Columns.Add(_LAGORT_VALUEINFOCONDPARAMColumn)

        'LAGORT_VALUEQMODEColumn : 
        _LAGORT_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LAGORT_VALUEQMODE", _tLAGORT.VALUEQMODEColumn, Nothing, Nothing)
        ' End of LAGORT; as with every table in this method, VALUEQMODE is the last column added
        ' for it.
        MyBase.Columns.Add(_LAGORT_VALUEQMODEColumn)

        'LAND_VALUEColumn : 
        _LAND_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LAND_VALUE", _tLAND.VALUEColumn, Nothing, Nothing)
        ' LAND follows the same five-column pattern, sourced from _tLAND.
        MyBase.Columns.Add(_LAND_VALUEColumn)

        'LAND_VALUEDBColumn : 
        _LAND_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LAND_VALUEDB", _tLAND.VALUEDBColumn, Nothing, Nothing)
        MyBase.Columns.Add(_LAND_VALUEDBColumn)

        'LAND_VALUEFICColumn : 
        _LAND_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LAND_VALUEFIC", _tLAND.VALUEFICColumn, Nothing, Nothing)
        MyBase.Columns.Add(_LAND_VALUEFICColumn)

        'LAND_VALUEINFOCONDPARAMColumn : 
        _LAND_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LAND_VALUEINFOCONDPARAM", _tLAND.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        MyBase.Columns.Add(_LAND_VALUEINFOCONDPARAMColumn)

        'LAND_VALUEQMODEColumn : 
        _LAND_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LAND_VALUEQMODE", _tLAND.VALUEQMODEColumn, Nothing, Nothing)
        MyBase.Columns.Add(_LAND_VALUEQMODEColumn)

        'NAMEAGANID_VALUEColumn : 
        _NAMEAGANID_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("NAMEAGANID_VALUE", _tNAMEAGANID.VALUEColumn, Nothing, Nothing)
        ' NAMEAGANID starts the numbered run VALUE1 to VALUE8 after VALUE, the longest numbered
        ' run in this method.
        MyBase.Columns.Add(_NAMEAGANID_VALUEColumn)

        'NAMEAGANID_VALUE1Column : 
        _NAMEAGANID_VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("NAMEAGANID_VALUE1", _tNAMEAGANID.VALUE1Column, Nothing, Nothing)
        MyBase.Columns.Add(_NAMEAGANID_VALUE1Column)

        'NAMEAGANID_VALUE2Column : 
        _NAMEAGANID_VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("NAMEAGANID_VALUE2", _tNAMEAGANID.VALUE2Column, Nothing, Nothing)
        MyBase.Columns.Add(_NAMEAGANID_VALUE2Column)

        'NAMEAGANID_VALUE3Column : 
        _NAMEAGANID_VALUE3Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("NAMEAGANID_VALUE3", _tNAMEAGANID.VALUE3Column, Nothing, Nothing)
        MyBase.Columns.Add(_NAMEAGANID_VALUE3Column)

        'NAMEAGANID_VALUE4Column : 
        _NAMEAGANID_VALUE4Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("NAMEAGANID_VALUE4", _tNAMEAGANID.VALUE4Column, Nothing, Nothing)
        MyBase.Columns.Add(_NAMEAGANID_VALUE4Column)

        'NAMEAGANID_VALUE5Column : 
        _NAMEAGANID_VALUE5Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("NAMEAGANID_VALUE5", _tNAMEAGANID.VALUE5Column, Nothing, Nothing)
        MyBase.Columns.Add(_NAMEAGANID_VALUE5Column)

        'NAMEAGANID_VALUE6Column : 
        _NAMEAGANID_VALUE6Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("NAMEAGANID_VALUE6", _tNAMEAGANID.VALUE6Column, Nothing, Nothing)
        MyBase.Columns.Add(_NAMEAGANID_VALUE6Column)

        'NAMEAGANID_VALUE7Column : 
        _NAMEAGANID_VALUE7Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("NAMEAGANID_VALUE7", _tNAMEAGANID.VALUE7Column, Nothing, Nothing)
        MyBase.Columns.Add(_NAMEAGANID_VALUE7Column)

        'NAMEAGANID_VALUE8Column : 
        _NAMEAGANID_VALUE8Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("NAMEAGANID_VALUE8", _tNAMEAGANID.VALUE8Column, Nothing, Nothing)
        ' VALUE8 ends the numbered run; its view name "NAMEAGANID_VALUE8" comes from the
        ' NAMEAGANID key plus VALUE8, like every other view name.
        MyBase.Columns.Add(_NAMEAGANID_VALUE8Column)

        'NAMEAGANID_VALUEDBColumn : 
        _NAMEAGANID_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("NAMEAGANID_VALUEDB", _tNAMEAGANID.VALUEDBColumn, Nothing, "")
        ' This is the only String column whose fourth argument is the empty string rather than
        ' Nothing; keep that difference if the line is edited or copied.
        MyBase.Columns.Add(_NAMEAGANID_VALUEDBColumn)

        'NAMEAGANID_VALUEFICColumn : 
        _NAMEAGANID_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("NAMEAGANID_VALUEFIC", _tNAMEAGANID.VALUEFICColumn, Nothing, Nothing)
        MyBase.Columns.Add(_NAMEAGANID_VALUEFICColumn)

        'NAMEAGANID_VALUEINFOCONDPARAMColumn : 
        _NAMEAGANID_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("NAMEAGANID_VALUEINFOCONDPARAM", _tNAMEAGANID.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        MyBase.Columns.Add(_NAMEAGANID_VALUEINFOCONDPARAMColumn)

        'NAMEAGANID_VALUEQMODEColumn : 
        _NAMEAGANID_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("NAMEAGANID_VALUEQMODE", _tNAMEAGANID.VALUEQMODEColumn, Nothing, Nothing)
        ' Last NAMEAGANID column, closing its thirteen entries.
        MyBase.Columns.Add(_NAMEAGANID_VALUEQMODEColumn)

        'ORIGIN_VALUEColumn : 
        _ORIGIN_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ORIGIN_VALUE", _tORIGIN.VALUEColumn, Nothing, Nothing)
        ' ORIGIN follows the five-column pattern; VGART's SHOWORIGIN column further down reads
        ' VGART's VALUE3, not this table.
        MyBase.Columns.Add(_ORIGIN_VALUEColumn)

        'ORIGIN_VALUEDBColumn : 
        _ORIGIN_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ORIGIN_VALUEDB", _tORIGIN.VALUEDBColumn, Nothing, Nothing)
        MyBase.Columns.Add(_ORIGIN_VALUEDBColumn)

        'ORIGIN_VALUEFICColumn : 
        _ORIGIN_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ORIGIN_VALUEFIC", _tORIGIN.VALUEFICColumn, Nothing, Nothing)
        MyBase.Columns.Add(_ORIGIN_VALUEFICColumn)

        'ORIGIN_VALUEINFOCONDPARAMColumn : 
        _ORIGIN_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ORIGIN_VALUEINFOCONDPARAM", _tORIGIN.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        MyBase.Columns.Add(_ORIGIN_VALUEINFOCONDPARAMColumn)

        'ORIGIN_VALUEQMODEColumn : 
        _ORIGIN_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ORIGIN_VALUEQMODE", _tORIGIN.VALUEQMODEColumn, Nothing, Nothing)
        ' End of ORIGIN; nothing in this method links its columns to any other table's columns.
        MyBase.Columns.Add(_ORIGIN_VALUEQMODEColumn)

        'STANDORT_VALUEColumn : 
        _STANDORT_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("STANDORT_VALUE", _tSTANDORT.VALUEColumn, Nothing, Nothing)
        ' STANDORT follows the five-column pattern, sourced from _tSTANDORT.
        MyBase.Columns.Add(_STANDORT_VALUEColumn)

        'STANDORT_VALUEDBColumn : 
        _STANDORT_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("STANDORT_VALUEDB", _tSTANDORT.VALUEDBColumn, Nothing, Nothing)
        MyBase.Columns.Add(_STANDORT_VALUEDBColumn)

        'STANDORT_VALUEFICColumn : 
        _STANDORT_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("STANDORT_VALUEFIC", _tSTANDORT.VALUEFICColumn, Nothing, Nothing)
        MyBase.Columns.Add(_STANDORT_VALUEFICColumn)

        'STANDORT_VALUEINFOCONDPARAMColumn : 
        _STANDORT_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("STANDORT_VALUEINFOCONDPARAM", _tSTANDORT.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        MyBase.Columns.Add(_STANDORT_VALUEINFOCONDPARAMColumn)

        'STANDORT_VALUEQMODEColumn : 
        _STANDORT_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("STANDORT_VALUEQMODE", _tSTANDORT.VALUEQMODEColumn, Nothing, Nothing)
        MyBase.Columns.Add(_STANDORT_VALUEQMODEColumn)

        'STATUSAKT_VALUEColumn : 
        _STATUSAKT_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("STATUSAKT_VALUE", _tSTATUSAKT.VALUEColumn, Nothing, Nothing)
        ' STATUSAKT follows the five-column pattern, sourced from _tSTATUSAKT.
        MyBase.Columns.Add(_STATUSAKT_VALUEColumn)

        'STATUSAKT_VALUEDBColumn : 
        _STATUSAKT_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("STATUSAKT_VALUEDB", _tSTATUSAKT.VALUEDBColumn, Nothing, Nothing)
        MyBase.Columns.Add(_STATUSAKT_VALUEDBColumn)

        'STATUSAKT_VALUEFICColumn : 
        _STATUSAKT_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("STATUSAKT_VALUEFIC", _tSTATUSAKT.VALUEFICColumn, Nothing, Nothing)
        MyBase.Columns.Add(_STATUSAKT_VALUEFICColumn)

        'STATUSAKT_VALUEINFOCONDPARAMColumn : 
        _STATUSAKT_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("STATUSAKT_VALUEINFOCONDPARAM", _tSTATUSAKT.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        MyBase.Columns.Add(_STATUSAKT_VALUEINFOCONDPARAMColumn)

        'STATUSAKT_VALUEQMODEColumn : 
        _STATUSAKT_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("STATUSAKT_VALUEQMODE", _tSTATUSAKT.VALUEQMODEColumn, Nothing, Nothing)
        MyBase.Columns.Add(_STATUSAKT_VALUEQMODEColumn)

        'STATUSSACH_VALUEColumn : 
        _STATUSSACH_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("STATUSSACH_VALUE", _tSTATUSSACH.VALUEColumn, Nothing, Nothing)
        ' STATUSSACH follows the five-column pattern, sourced from _tSTATUSSACH.
        MyBase.Columns.Add(_STATUSSACH_VALUEColumn)

        'STATUSSACH_VALUEDBColumn : 
        _STATUSSACH_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("STATUSSACH_VALUEDB", _tSTATUSSACH.VALUEDBColumn, Nothing, Nothing)
        MyBase.Columns.Add(_STATUSSACH_VALUEDBColumn)

        'STATUSSACH_VALUEFICColumn : 
        _STATUSSACH_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("STATUSSACH_VALUEFIC", _tSTATUSSACH.VALUEFICColumn, Nothing, Nothing)
        MyBase.Columns.Add(_STATUSSACH_VALUEFICColumn)

        'STATUSSACH_VALUEINFOCONDPARAMColumn : 
        _STATUSSACH_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("STATUSSACH_VALUEINFOCONDPARAM", _tSTATUSSACH.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        MyBase.Columns.Add(_STATUSSACH_VALUEINFOCONDPARAMColumn)

        'STATUSSACH_VALUEQMODEColumn : 
        _STATUSSACH_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("STATUSSACH_VALUEQMODE", _tSTATUSSACH.VALUEQMODEColumn, Nothing, Nothing)
        ' End of STATUSSACH, the last table in the group that uses the plain five-column pattern
        ' before STATUSTX adds numbered columns.
        MyBase.Columns.Add(_STATUSSACH_VALUEQMODEColumn)

        'STATUSTX_VALUEColumn : 
        _STATUSTX_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("STATUSTX_VALUE", _tSTATUSTX.VALUEColumn, Nothing, Nothing)
        ' STATUSTX adds VALUE1 and VALUE2 to the five-column pattern, giving seven columns.
        MyBase.Columns.Add(_STATUSTX_VALUEColumn)

        'STATUSTX_VALUE1Column : 
        _STATUSTX_VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("STATUSTX_VALUE1", _tSTATUSTX.VALUE1Column, Nothing, Nothing)
        MyBase.Columns.Add(_STATUSTX_VALUE1Column)

        'STATUSTX_VALUE2Column : 
        _STATUSTX_VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("STATUSTX_VALUE2", _tSTATUSTX.VALUE2Column, Nothing, Nothing)
        ' VALUE2 is the last numbered column for STATUSTX; the word-suffixed columns follow in the
        ' usual order.
        MyBase.Columns.Add(_STATUSTX_VALUE2Column)

        'STATUSTX_VALUEDBColumn : 
        _STATUSTX_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("STATUSTX_VALUEDB", _tSTATUSTX.VALUEDBColumn, Nothing, Nothing)
        MyBase.Columns.Add(_STATUSTX_VALUEDBColumn)

        'STATUSTX_VALUEFICColumn : 
        _STATUSTX_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("STATUSTX_VALUEFIC", _tSTATUSTX.VALUEFICColumn, Nothing, Nothing)
        MyBase.Columns.Add(_STATUSTX_VALUEFICColumn)

        'STATUSTX_VALUEINFOCONDPARAMColumn : 
        _STATUSTX_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("STATUSTX_VALUEINFOCONDPARAM", _tSTATUSTX.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        MyBase.Columns.Add(_STATUSTX_VALUEINFOCONDPARAMColumn)

        'STATUSTX_VALUEQMODEColumn : 
        _STATUSTX_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("STATUSTX_VALUEQMODE", _tSTATUSTX.VALUEQMODEColumn, Nothing, Nothing)
        MyBase.Columns.Add(_STATUSTX_VALUEQMODEColumn)

        'VGART_VALUEColumn : 
        _VGART_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VGART_VALUE", _tVGART.VALUEColumn, Nothing, Nothing)
        ' VGART has VALUE through VALUE5, but only VALUE, VALUE1 and VALUE2 keep names built from
        ' their own column names.
        MyBase.Columns.Add(_VGART_VALUEColumn)

        'VGART_VALUE1Column : 
        _VGART_VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VGART_VALUE1", _tVGART.VALUE1Column, Nothing, Nothing)
        MyBase.Columns.Add(_VGART_VALUE1Column)

        'VGART_VALUE2Column : 
        _VGART_VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VGART_VALUE2", _tVGART.VALUE2Column, Nothing, Nothing)
        MyBase.Columns.Add(_VGART_VALUE2Column)

        'VGART_SHOWORIGINColumn : 
        _VGART_SHOWORIGINColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VGART_SHOWORIGIN", _tVGART.VALUE3Column, Nothing, Nothing)
        ' The view name does not follow the table-plus-column rule here: "VGART_SHOWORIGIN" is
        ' built on _tVGART.VALUE3Column, so searching for VGART_VALUE3 finds nothing.
        MyBase.Columns.Add(_VGART_SHOWORIGINColumn)

        'VGART_SHOWVORGUNTERBEZColumn : 
        _VGART_SHOWVORGUNTERBEZColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VGART_SHOWVORGUNTERBEZ", _tVGART.VALUE4Column, Nothing, Nothing)
        ' Likewise "VGART_SHOWVORGUNTERBEZ" reads _tVGART.VALUE4Column; the VORGUNTERBEZ table
        ' itself is not involved in this column.
        MyBase.Columns.Add(_VGART_SHOWVORGUNTERBEZColumn)

        'VGART_SHOWBEZEICHNUNGColumn : 
        _VGART_SHOWBEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VGART_SHOWBEZEICHNUNG", _tVGART.VALUE5Column, Nothing, Nothing)
        ' "VGART_SHOWBEZEICHNUNG" reads _tVGART.VALUE5Column, not AKTE's BEZEICHNUNG column;
        ' changing which VGART column feeds it means changing the source argument, not the name.
        MyBase.Columns.Add(_VGART_SHOWBEZEICHNUNGColumn)

        'VGART_VALUEDBColumn : 
        _VGART_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VGART_VALUEDB", _tVGART.VALUEDBColumn, Nothing, Nothing)
        ' After the three renamed columns VGART returns to the regular pattern with VALUEDB,
        ' sourced from _tVGART.VALUEDBColumn.
        MyBase.Columns.Add(_VGART_VALUEDBColumn)

        'VGART_VALUEFICColumn : 
        _VGART_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VGART_VALUEFIC", _tVGART.VALUEFICColumn, Nothing, Nothing)
        MyBase.Columns.Add(_VGART_VALUEFICColumn)

        'VGART_VALUEINFOCONDPARAMColumn : 
        _VGART_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VGART_VALUEINFOCONDPARAM", _tVGART.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        MyBase.Columns.Add(_VGART_VALUEINFOCONDPARAMColumn)

        'VGART_VALUEQMODEColumn : 
        _VGART_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VGART_VALUEQMODE", _tVGART.VALUEQMODEColumn, Nothing, Nothing)
        ' End of VGART, nine columns in all, three of them under the SHOW names.
        MyBase.Columns.Add(_VGART_VALUEQMODEColumn)

        'VGARTGEBZAHLER_VALUEColumn : 
        _VGARTGEBZAHLER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VGARTGEBZAHLER_VALUE", _tVGARTGEBZAHLER.VALUEColumn, Nothing, Nothing)
        ' VGARTGEBZAHLER has the five-column pattern plus VALUE1, all sourced from
        ' _tVGARTGEBZAHLER.
        MyBase.Columns.Add(_VGARTGEBZAHLER_VALUEColumn)

        'VGARTGEBZAHLER_VALUE1Column : 
        _VGARTGEBZAHLER_VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VGARTGEBZAHLER_VALUE1", _tVGARTGEBZAHLER.VALUE1Column, Nothing, Nothing)
        ' VALUE1 is VGARTGEBZAHLER's only numbered column; it is added right after VALUE, before
        ' the word-suffixed columns.
        MyBase.Columns.Add(_VGARTGEBZAHLER_VALUE1Column)

        'VGARTGEBZAHLER_VALUEDBColumn : 
        _VGARTGEBZAHLER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VGARTGEBZAHLER_VALUEDB", _tVGARTGEBZAHLER.VALUEDBColumn, Nothing, Nothing)
        MyBase.Columns.Add(_VGARTGEBZAHLER_VALUEDBColumn)

        'VGARTGEBZAHLER_VALUEFICColumn : 
        _VGARTGEBZAHLER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VGARTGEBZAHLER_VALUEFIC", _tVGARTGEBZAHLER.VALUEFICColumn, Nothing, Nothing)
        MyBase.Columns.Add(_VGARTGEBZAHLER_VALUEFICColumn)

        'VGARTGEBZAHLER_VALUEINFOCONDPARAMColumn : 
        _VGARTGEBZAHLER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VGARTGEBZAHLER_VALUEINFOCONDPARAM", _tVGARTGEBZAHLER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        MyBase.Columns.Add(_VGARTGEBZAHLER_VALUEINFOCONDPARAMColumn)

        'VGARTGEBZAHLER_VALUEQMODEColumn : 
        _VGARTGEBZAHLER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VGARTGEBZAHLER_VALUEQMODE", _tVGARTGEBZAHLER.VALUEQMODEColumn, Nothing, Nothing)
        MyBase.Columns.Add(_VGARTGEBZAHLER_VALUEQMODEColumn)

        'VORGUNTERBEZ_VALUEColumn : 
        _VORGUNTERBEZ_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VORGUNTERBEZ_VALUE", _tVORGUNTERBEZ.VALUEColumn, Nothing, Nothing)
        ' VORGUNTERBEZ is the last table and follows the plain five-column pattern.
        MyBase.Columns.Add(_VORGUNTERBEZ_VALUEColumn)

        'VORGUNTERBEZ_VALUEDBColumn : 
        _VORGUNTERBEZ_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VORGUNTERBEZ_VALUEDB", _tVORGUNTERBEZ.VALUEDBColumn, Nothing, Nothing)
        MyBase.Columns.Add(_VORGUNTERBEZ_VALUEDBColumn)

        'VORGUNTERBEZ_VALUEFICColumn : 
        _VORGUNTERBEZ_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VORGUNTERBEZ_VALUEFIC", _tVORGUNTERBEZ.VALUEFICColumn, Nothing, Nothing)
        MyBase.Columns.Add(_VORGUNTERBEZ_VALUEFICColumn)

        'VORGUNTERBEZ_VALUEINFOCONDPARAMColumn : 
        _VORGUNTERBEZ_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VORGUNTERBEZ_VALUEINFOCONDPARAM", _tVORGUNTERBEZ.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        MyBase.Columns.Add(_VORGUNTERBEZ_VALUEINFOCONDPARAMColumn)

        'VORGUNTERBEZ_VALUEQMODEColumn : 
        _VORGUNTERBEZ_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VORGUNTERBEZ_VALUEQMODE", _tVORGUNTERBEZ.VALUEQMODEColumn, Nothing, Nothing)
        ' Final Add; once it returns, every field assigned in this method holds the same instance
        ' that sits in MyBase.Columns, and the columns were added in the order written here.
        MyBase.Columns.Add(_VORGUNTERBEZ_VALUEQMODEColumn)


    End Sub

End Class
End Namespace
