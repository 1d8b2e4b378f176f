' Builds the model columns for a view that joins one XDOC table with thirteen lookup tables, each
' model column wrapping one source column of those tables. The single method takes every table out
' of the shared _Tables collection by a string key and casts it to its typed table class. It then
' creates one ModelColumn per source column, stores it in a per-column field and passes it to
' Columns.Add. All fifteen XDOC columns come first, then the lookup tables in a fixed order,
' ninety-two columns in all, and every step relies on _Tables already holding entries under all
' fourteen keys.
Imports System
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces

Namespace BaseTypes.PO.XDOC
    Partial Public Class XDOCView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Methods"

#Region "Protected Methods"

        ''' <summary>
        ''' Overrides the ModelView hook that fills Columns. It reads only _Tables and writes only
        ''' Columns and the per-column fields, so every table it needs has to be registered before
        ''' it runs. Each run creates fresh ModelColumn instances and reassigns every field, so a
        ''' second call would pass a second set of new objects to Columns.Add rather than reuse the
        ''' first set.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' Each lookup uses a literal key that has to match the key under which the table was
            ' stored in _Tables. DirectCast does no conversion, so an entry of any other type
            ' raises InvalidCastException here rather than producing a wrong column later. Each
            ' local's name equals its key, and the same text reappears as the prefix of every
            ' column name built from that table.
            Dim XDOC As XDOCTable = DirectCast(_Tables.Value("XDOC"), XDOCTable)
            Dim CATEGORY As CATEGORYTable = DirectCast(_Tables.Value("CATEGORY"), CATEGORYTable)
            Dim DATASOURCE As DATASOURCETable = DirectCast(_Tables.Value("DATASOURCE"), DATASOURCETable)
            Dim DOCTYPE As DOCTYPETable = DirectCast(_Tables.Value("DOCTYPE"), DOCTYPETable)
            Dim LAN As LANTable = DirectCast(_Tables.Value("LAN"), LANTable)
            Dim LAND As LANDTable = DirectCast(_Tables.Value("LAND"), LANDTable)
            Dim ORIGIN As ORIGINTable = DirectCast(_Tables.Value("ORIGIN"), ORIGINTable)
            Dim PASSAGES As PASSAGESTable = DirectCast(_Tables.Value("PASSAGES"), PASSAGESTable)
            Dim PATTERNPKEY As PATTERNPKEYTable = DirectCast(_Tables.Value("PATTERNPKEY"), PATTERNPKEYTable)
            Dim S564PKEY As S564PKEYTable = DirectCast(_Tables.Value("S564PKEY"), S564PKEYTable)
            Dim SCOPE As SCOPETable = DirectCast(_Tables.Value("SCOPE"), SCOPETable)
            Dim STATE As STATETable = DirectCast(_Tables.Value("STATE"), STATETable)
            Dim STATEUSER As STATEUSERTable = DirectCast(_Tables.Value("STATEUSER"), STATEUSERTable)
            ' Every local fetched in this block is read below, and each of the thirteen tables
            ' other than XDOC contributes a VALUE column.
            Dim STORAGE As STORAGETable = DirectCast(_Tables.Value("STORAGE"), STORAGETable)
            ' Every column follows one pattern: the name is the table key, an underscore, and the
            ' source property name without its Column suffix, so XDOC.ALTIDColumn becomes
            ' "XDOC_ALTID", stored in the field _XDOC_ALTIDColumn. Both generic arguments are the
            ' same type, here String, and the last two constructor arguments are Nothing for every
            ' column in this method. The field is assigned before the Add call, so the same
            ' instance is reachable through the field and through Columns.
            _XDOC_ALTIDColumn = New ModelColumn(Of String, String)("XDOC_ALTID", XDOC.ALTIDColumn, Nothing, Nothing)
            Columns.Add(_XDOC_ALTIDColumn)
            _XDOC_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("XDOC_BEZEICHNUNG", XDOC.BEZEICHNUNGColumn, Nothing, Nothing)
            Columns.Add(_XDOC_BEZEICHNUNGColumn)
            _XDOC_CONTAINERColumn = New ModelColumn(Of String, String)("XDOC_CONTAINER", XDOC.CONTAINERColumn, Nothing, Nothing)
            Columns.Add(_XDOC_CONTAINERColumn)
            ' DOCDATE is the first non-String column; its generic pair is DateTime, DateTime, and
            ' DSDATE and STATEDATE use the same pair. If a source column's type changes, both
            ' generic arguments change together to keep the pattern every column here follows,
            ' where the two arguments are identical.
            _XDOC_DOCDATEColumn = New ModelColumn(Of DateTime, DateTime)("XDOC_DOCDATE", XDOC.DOCDATEColumn, Nothing, Nothing)
            Columns.Add(_XDOC_DOCDATEColumn)
            _XDOC_DSCOMMENTColumn = New ModelColumn(Of String, String)("XDOC_DSCOMMENT", XDOC.DSCOMMENTColumn, Nothing, Nothing)
            Columns.Add(_XDOC_DSCOMMENTColumn)
            _XDOC_DSDATEColumn = New ModelColumn(Of DateTime, DateTime)("XDOC_DSDATE", XDOC.DSDATEColumn, Nothing, Nothing)
            Columns.Add(_XDOC_DSDATEColumn)
            _XDOC_FORMLETTERColumn = New ModelColumn(Of String, String)("XDOC_FORMLETTER", XDOC.FORMLETTERColumn, Nothing, Nothing)
            Columns.Add(_XDOC_FORMLETTERColumn)
            _XDOC_ORIGINALFILENAMEColumn = New ModelColumn(Of String, String)("XDOC_ORIGINALFILENAME", XDOC.ORIGINALFILENAMEColumn, Nothing, Nothing)
            Columns.Add(_XDOC_ORIGINALFILENAMEColumn)
            ' PATTERN and SHOWFILENAMETYPE are the only columns built as Short, Short; the other
            ' XDOC columns are String or DateTime.
            _XDOC_PATTERNColumn = New ModelColumn(Of Short, Short)("XDOC_PATTERN", XDOC.PATTERNColumn, Nothing, Nothing)
            Columns.Add(_XDOC_PATTERNColumn)
            ' PKEY is built as String, String, unlike the Short PATTERN column just above it.
            _XDOC_PKEYColumn = New ModelColumn(Of String, String)("XDOC_PKEY", XDOC.PKEYColumn, Nothing, Nothing)
            Columns.Add(_XDOC_PKEYColumn)
            _XDOC_RESOURCENAMEColumn = New ModelColumn(Of String, String)("XDOC_RESOURCENAME", XDOC.RESOURCENAMEColumn, Nothing, Nothing)
            Columns.Add(_XDOC_RESOURCENAMEColumn)
            _XDOC_SHOWFILENAMETEXTColumn = New ModelColumn(Of String, String)("XDOC_SHOWFILENAMETEXT", XDOC.SHOWFILENAMETEXTColumn, Nothing, Nothing)
            Columns.Add(_XDOC_SHOWFILENAMETEXTColumn)
            _XDOC_SHOWFILENAMETYPEColumn = New ModelColumn(Of Short, Short)("XDOC_SHOWFILENAMETYPE", XDOC.SHOWFILENAMETYPEColumn, Nothing, Nothing)
            Columns.Add(_XDOC_SHOWFILENAMETYPEColumn)
            _XDOC_SPRSLColumn = New ModelColumn(Of String, String)("XDOC_SPRSL", XDOC.SPRSLColumn, Nothing, Nothing)
            Columns.Add(_XDOC_SPRSLColumn)
            _XDOC_STATEDATEColumn = New ModelColumn(Of DateTime, DateTime)("XDOC_STATEDATE", XDOC.STATEDATEColumn, Nothing, Nothing)
            Columns.Add(_XDOC_STATEDATEColumn)
            ' From here on every column comes from a lookup table, and property names such as
            ' VALUE repeat across those tables. The table prefix keeps the names apart:
            ' CATEGORY.VALUEColumn is registered as "CATEGORY_VALUE" while DOCTYPE.VALUEColumn
            ' becomes "DOCTYPE_VALUE". Without the prefix, thirteen columns would share the name
            ' "VALUE". Every lookup column is String, String.
            _CATEGORY_VALUEColumn = New ModelColumn(Of String, String)("CATEGORY_VALUE", CATEGORY.VALUEColumn, Nothing, Nothing)
            Columns.Add(_CATEGORY_VALUEColumn)
            _CATEGORY_VALUEDBColumn = New ModelColumn(Of String, String)("CATEGORY_VALUEDB", CATEGORY.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_CATEGORY_VALUEDBColumn)
            _CATEGORY_VALUEFICColumn = New ModelColumn(Of String, String)("CATEGORY_VALUEFIC", CATEGORY.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_CATEGORY_VALUEFICColumn)
            _CATEGORY_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CATEGORY_VALUEINFOCONDPARAM", CATEGORY.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_CATEGORY_VALUEINFOCONDPARAMColumn)
            ' VALUEQMODE closes the CATEGORY set. VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and
            ' VALUEQMODE appear for every lookup table, and always in that relative order.
            _CATEGORY_VALUEQMODEColumn = New ModelColumn(Of String, String)("CATEGORY_VALUEQMODE", CATEGORY.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_CATEGORY_VALUEQMODEColumn)
            ' DATASOURCE is one of two lookup tables with ten columns: the numbered VALUE1 to
            ' VALUE5 sit between VALUE and VALUEDB.
            _DATASOURCE_VALUEColumn = New ModelColumn(Of String, String)("DATASOURCE_VALUE", DATASOURCE.VALUEColumn, Nothing, Nothing)
            Columns.Add(_DATASOURCE_VALUEColumn)
            ' The numbered columns follow the same naming rule, so DATASOURCE.VALUE1Column becomes
            ' "DATASOURCE_VALUE1".
            _DATASOURCE_VALUE1Column = New ModelColumn(Of String, String)("DATASOURCE_VALUE1", DATASOURCE.VALUE1Column, Nothing, Nothing)
            Columns.Add(_DATASOURCE_VALUE1Column)
            _DATASOURCE_VALUE2Column = New ModelColumn(Of String, String)("DATASOURCE_VALUE2", DATASOURCE.VALUE2Column, Nothing, Nothing)
            Columns.Add(_DATASOURCE_VALUE2Column)
            _DATASOURCE_VALUE3Column = New ModelColumn(Of String, String)("DATASOURCE_VALUE3", DATASOURCE.VALUE3Column, Nothing, Nothing)
            Columns.Add(_DATASOURCE_VALUE3Column)
            _DATASOURCE_VALUE4Column = New ModelColumn(Of String, String)("DATASOURCE_VALUE4", DATASOURCE.VALUE4Column, Nothing, Nothing)
            Columns.Add(_DATASOURCE_VALUE4Column)
            _DATASOURCE_VALUE5Column = New ModelColumn(Of String, String)("DATASOURCE_VALUE5", DATASOURCE.VALUE5Column, Nothing, Nothing)
            Columns.Add(_DATASOURCE_VALUE5Column)
            _DATASOURCE_VALUEDBColumn = New ModelColumn(Of String, String)("DATASOURCE_VALUEDB", DATASOURCE.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_DATASOURCE_VALUEDBColumn)
            _DATASOURCE_VALUEFICColumn = New ModelColumn(Of String, String)("DATASOURCE_VALUEFIC", DATASOURCE.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_DATASOURCE_VALUEFICColumn)
            _DATASOURCE_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("DATASOURCE_VALUEINFOCONDPARAM", DATASOURCE.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_DATASOURCE_VALUEINFOCONDPARAMColumn)
            _DATASOURCE_VALUEQMODEColumn = New ModelColumn(Of String, String)("DATASOURCE_VALUEQMODE", DATASOURCE.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_DATASOURCE_VALUEQMODEColumn)
            ' DOCTYPE repeats the five-column base set, with only the prefix and source table
            ' changed.
            _DOCTYPE_VALUEColumn = New ModelColumn(Of String, String)("DOCTYPE_VALUE", DOCTYPE.VALUEColumn, Nothing, Nothing)
            Columns.Add(_DOCTYPE_VALUEColumn)
            _DOCTYPE_VALUEDBColumn = New ModelColumn(Of String, String)("DOCTYPE_VALUEDB", DOCTYPE.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_DOCTYPE_VALUEDBColumn)
            _DOCTYPE_VALUEFICColumn = New ModelColumn(Of String, String)("DOCTYPE_VALUEFIC", DOCTYPE.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_DOCTYPE_VALUEFICColumn)
            _DOCTYPE_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("DOCTYPE_VALUEINFOCONDPARAM", DOCTYPE.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_DOCTYPE_VALUEINFOCONDPARAMColumn)
            _DOCTYPE_VALUEQMODEColumn = New ModelColumn(Of String, String)("DOCTYPE_VALUEQMODE", DOCTYPE.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_DOCTYPE_VALUEQMODEColumn)
            ' LAN and LAND are separate tables with separate keys, and their prefixes differ by
            ' one letter. When editing, check that the key, the local, the table type and the name
            ' prefix all agree within each line.
            _LAN_VALUEColumn = New ModelColumn(Of String, String)("LAN_VALUE", LAN.VALUEColumn, Nothing, Nothing)
            Columns.Add(_LAN_VALUEColumn)
            _LAN_VALUEDBColumn = New ModelColumn(Of String, String)("LAN_VALUEDB", LAN.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_LAN_VALUEDBColumn)
            _LAN_VALUEFICColumn = New ModelColumn(Of String, String)("LAN_VALUEFIC", LAN.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_LAN_VALUEFICColumn)
            _LAN_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("LAN_VALUEINFOCONDPARAM", LAN.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_LAN_VALUEINFOCONDPARAMColumn)
            _LAN_VALUEQMODEColumn = New ModelColumn(Of String, String)("LAN_VALUEQMODE", LAN.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_LAN_VALUEQMODEColumn)
            _LAND_VALUEColumn = New ModelColumn(Of String, String)("LAND_VALUE", LAND.VALUEColumn, Nothing, Nothing)
            Columns.Add(_LAND_VALUEColumn)
            _LAND_VALUEDBColumn = New ModelColumn(Of String, String)("LAND_VALUEDB", LAND.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_LAND_VALUEDBColumn)
            _LAND_VALUEFICColumn = New ModelColumn(Of String, String)("LAND_VALUEFIC", LAND.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_LAND_VALUEFICColumn)
            _LAND_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("LAND_VALUEINFOCONDPARAM", LAND.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_LAND_VALUEINFOCONDPARAMColumn)
            _LAND_VALUEQMODEColumn = New ModelColumn(Of String, String)("LAND_VALUEQMODE", LAND.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_LAND_VALUEQMODEColumn)
            ' ORIGIN has the same ten-column layout as DATASOURCE, including VALUE1 through
            ' VALUE5.
            _ORIGIN_VALUEColumn = New ModelColumn(Of String, String)("ORIGIN_VALUE", ORIGIN.VALUEColumn, Nothing, Nothing)
            Columns.Add(_ORIGIN_VALUEColumn)
            _ORIGIN_VALUE1Column = New ModelColumn(Of String, String)("ORIGIN_VALUE1", ORIGIN.VALUE1Column, Nothing, Nothing)
            Columns.Add(_ORIGIN_VALUE1Column)
            _ORIGIN_VALUE2Column = New ModelColumn(Of String, String)("ORIGIN_VALUE2", ORIGIN.VALUE2Column, Nothing, Nothing)
            Columns.Add(_ORIGIN_VALUE2Column)
            _ORIGIN_VALUE3Column = New ModelColumn(Of String, String)("ORIGIN_VALUE3", ORIGIN.VALUE3Column, Nothing, Nothing)
            Columns.Add(_ORIGIN_VALUE3Column)
            _ORIGIN_VALUE4Column = New ModelColumn(Of String, String)("ORIGIN_VALUE4", ORIGIN.VALUE4Column, Nothing, Nothing)
            Columns.Add(_ORIGIN_VALUE4Column)
            _ORIGIN_VALUE5Column = New ModelColumn(Of String, String)("ORIGIN_VALUE5", ORIGIN.VALUE5Column, Nothing, Nothing)
            Columns.Add(_ORIGIN_VALUE5Column)
            _ORIGIN_VALUEDBColumn = New ModelColumn(Of String, String)("ORIGIN_VALUEDB", ORIGIN.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_ORIGIN_VALUEDBColumn)
            _ORIGIN_VALUEFICColumn = New ModelColumn(Of String, String)("ORIGIN_VALUEFIC", ORIGIN.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_ORIGIN_VALUEFICColumn)
            _ORIGIN_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ORIGIN_VALUEINFOCONDPARAM", ORIGIN.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_ORIGIN_VALUEINFOCONDPARAMColumn)
            _ORIGIN_VALUEQMODEColumn = New ModelColumn(Of String, String)("ORIGIN_VALUEQMODE", ORIGIN.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_ORIGIN_VALUEQMODEColumn)
            ' PASSAGES has only the five-column base set.
            _PASSAGES_VALUEColumn = New ModelColumn(Of String, String)("PASSAGES_VALUE", PASSAGES.VALUEColumn, Nothing, Nothing)
            Columns.Add(_PASSAGES_VALUEColumn)
            _PASSAGES_VALUEDBColumn = New ModelColumn(Of String, String)("PASSAGES_VALUEDB", PASSAGES.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_PASSAGES_VALUEDBColumn)
            _PASSAGES_VALUEFICColumn = New ModelColumn(Of String, String)("PASSAGES_VALUEFIC", PASSAGES.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_PASSAGES_VALUEFICColumn)
            _PASSAGES_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("PASSAGES_VALUEINFOCONDPARAM", PASSAGES.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_PASSAGES_VALUEINFOCONDPARAMColumn)
            _PASSAGES_VALUEQMODEColumn = New ModelColumn(Of String, String)("PASSAGES_VALUEQMODE", PASSAGES.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_PASSAGES_VALUEQMODEColumn)
            ' PATTERNPKEY is the only lookup table with seven columns: it has VALUE1 and VALUE2
            ' but no VALUE3 to VALUE5.
            _PATTERNPKEY_VALUEColumn = New ModelColumn(Of String, String)("PATTERNPKEY_VALUE", PATTERNPKEY.VALUEColumn, Nothing, Nothing)
            Columns.Add(_PATTERNPKEY_VALUEColumn)
            _PATTERNPKEY_VALUE1Column = New ModelColumn(Of String, String)("PATTERNPKEY_VALUE1", PATTERNPKEY.VALUE1Column, Nothing, Nothing)
            Columns.Add(_PATTERNPKEY_VALUE1Column)
            _PATTERNPKEY_VALUE2Column = New ModelColumn(Of String, String)("PATTERNPKEY_VALUE2", PATTERNPKEY.VALUE2Column, Nothing, Nothing)
            Columns.Add(_PATTERNPKEY_VALUE2Column)
            _PATTERNPKEY_VALUEDBColumn = New ModelColumn(Of String, String)("PATTERNPKEY_VALUEDB", PATTERNPKEY.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_PATTERNPKEY_VALUEDBColumn)
            _PATTERNPKEY_VALUEFICColumn = New ModelColumn(Of String, String)("PATTERNPKEY_VALUEFIC", PATTERNPKEY.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_PATTERNPKEY_VALUEFICColumn)
            _PATTERNPKEY_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("PATTERNPKEY_VALUEINFOCONDPARAM", PATTERNPKEY.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_PATTERNPKEY_VALUEINFOCONDPARAMColumn)
            _PATTERNPKEY_VALUEQMODEColumn = New ModelColumn(Of String, String)("PATTERNPKEY_VALUEQMODE", PATTERNPKEY.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_PATTERNPKEY_VALUEQMODEColumn)
            ' S564PKEY returns to the five-column base set.
            _S564PKEY_VALUEColumn = New ModelColumn(Of String, String)("S564PKEY_VALUE", S564PKEY.VALUEColumn, Nothing, Nothing)
            Columns.Add(_S564PKEY_VALUEColumn)
            _S564PKEY_VALUEDBColumn = New ModelColumn(Of String, String)("S564PKEY_VALUEDB", S564PKEY.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_S564PKEY_VALUEDBColumn)
            _S564PKEY_VALUEFICColumn = New ModelColumn(Of String, String)("S564PKEY_VALUEFIC", S564PKEY.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_S564PKEY_VALUEFICColumn)
            _S564PKEY_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("S564PKEY_VALUEINFOCONDPARAM", S564PKEY.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_S564PKEY_VALUEINFOCONDPARAMColumn)
            _S564PKEY_VALUEQMODEColumn = New ModelColumn(Of String, String)("S564PKEY_VALUEQMODE", S564PKEY.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_S564PKEY_VALUEQMODEColumn)
            _SCOPE_VALUEColumn = New ModelColumn(Of String, String)("SCOPE_VALUE", SCOPE.VALUEColumn, Nothing, Nothing)
            Columns.Add(_SCOPE_VALUEColumn)
            _SCOPE_VALUEDBColumn = New ModelColumn(Of String, String)("SCOPE_VALUEDB", SCOPE.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_SCOPE_VALUEDBColumn)
            _SCOPE_VALUEFICColumn = New ModelColumn(Of String, String)("SCOPE_VALUEFIC", SCOPE.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_SCOPE_VALUEFICColumn)
            _SCOPE_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("SCOPE_VALUEINFOCONDPARAM", SCOPE.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_SCOPE_VALUEINFOCONDPARAMColumn)
            _SCOPE_VALUEQMODEColumn = New ModelColumn(Of String, String)("SCOPE_VALUEQMODE", SCOPE.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_SCOPE_VALUEQMODEColumn)
            ' The brackets around STATE make it an escaped identifier for the same local STATE
            ' declared at the top. The name text stays "STATE_VALUE" without brackets.
            _STATE_VALUEColumn = New ModelColumn(Of String, String)("STATE_VALUE", [STATE].VALUEColumn, Nothing, Nothing)
            Columns.Add(_STATE_VALUEColumn)
            _STATE_VALUEDBColumn = New ModelColumn(Of String, String)("STATE_VALUEDB", [STATE].VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_STATE_VALUEDBColumn)
            _STATE_VALUEFICColumn = New ModelColumn(Of String, String)("STATE_VALUEFIC", [STATE].VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_STATE_VALUEFICColumn)
            _STATE_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("STATE_VALUEINFOCONDPARAM", [STATE].VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_STATE_VALUEINFOCONDPARAMColumn)
            _STATE_VALUEQMODEColumn = New ModelColumn(Of String, String)("STATE_VALUEQMODE", [STATE].VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_STATE_VALUEQMODEColumn)
            ' STATEUSER reads its own table even though its name begins with STATE. A match on the
            ' text "STATE" without the underscore would catch the columns of both tables, while
            ' "STATE_" matches only STATE's.
            _STATEUSER_VALUEColumn = New ModelColumn(Of String, String)("STATEUSER_VALUE", STATEUSER.VALUEColumn, Nothing, Nothing)
            Columns.Add(_STATEUSER_VALUEColumn)
            _STATEUSER_VALUEDBColumn = New ModelColumn(Of String, String)("STATEUSER_VALUEDB", STATEUSER.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_STATEUSER_VALUEDBColumn)
            _STATEUSER_VALUEFICColumn = New ModelColumn(Of String, String)("STATEUSER_VALUEFIC", STATEUSER.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_STATEUSER_VALUEFICColumn)
            _STATEUSER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("STATEUSER_VALUEINFOCONDPARAM", STATEUSER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_STATEUSER_VALUEINFOCONDPARAMColumn)
            _STATEUSER_VALUEQMODEColumn = New ModelColumn(Of String, String)("STATEUSER_VALUEQMODE", STATEUSER.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_STATEUSER_VALUEQMODEColumn)
            ' STORAGE is the last table, and its five columns end the sequence, so
            ' STORAGE_VALUEQMODE is the ninety-second and final column passed to Columns.Add.
            _STORAGE_VALUEColumn = New ModelColumn(Of String, String)("STORAGE_VALUE", STORAGE.VALUEColumn, Nothing, Nothing)
            Columns.Add(_STORAGE_VALUEColumn)
            _STORAGE_VALUEDBColumn = New ModelColumn(Of String, String)("STORAGE_VALUEDB", STORAGE.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_STORAGE_VALUEDBColumn)
            _STORAGE_VALUEFICColumn = New ModelColumn(Of String, String)("STORAGE_VALUEFIC", STORAGE.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_STORAGE_VALUEFICColumn)
            _STORAGE_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("STORAGE_VALUEINFOCONDPARAM", STORAGE.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_STORAGE_VALUEINFOCONDPARAMColumn)
            ' A column added below this line comes after all existing ones. If it reads from a
            ' table not yet fetched, that table also needs its own _Tables lookup and cast at the
            ' top of the method.
            _STORAGE_VALUEQMODEColumn = New ModelColumn(Of String, String)("STORAGE_VALUEQMODE", STORAGE.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_STORAGE_VALUEQMODEColumn)
        End Sub


#End Region

#End Region

    End Class

End Namespace
