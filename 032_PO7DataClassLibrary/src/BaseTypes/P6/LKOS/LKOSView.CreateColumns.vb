' Builds the column set of the LKOS view by wrapping columns of seven typed tables in ModelColumn
' objects. The tables come from _tables under the keys LKOS, ADRSNR, GEBONR, GRUID, PROJECT, UZ
' and ZTRGICD. For each source column, the method stores a new ModelColumn in a backing field and
' then passes that field to Columns.Add, so the fields and the Columns collection are filled in
' one pass. The only shared state read is _tables, which must already hold an object of the
' matching table type under every one of those keys when CreateColumns runs. Each view column name
' is the table key, an underscore and the source column name, which keeps apart the VALUE-style
' members that several tables share.
Option Strict On
Option Explicit On

Imports ObroFen.Collections.Generic
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.LKOS
Partial Public Class LKOSView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Works through the tables in a fixed order: LKOS first with 34 columns, then ADRSNR with 7,
    ''' then the five others with 5 each, for 66 columns in total. Nothing is checked or skipped, so
    ''' a missing or wrongly typed table stops the method partway, after the earlier tables' columns
    ''' have already been added.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' The DirectCast is evaluated once for the whole With block. It throws
        ' InvalidCastException if the object under LKOS is not an LKOSTable, and if the lookup
        ' yields Nothing, the first .ABGERPOSKYColumn access throws NullReferenceException
        ' instead. The cast is needed because the leading-dot members belong to LKOSTable.
        With DirectCast(_tables.Value("LKOS"), LKOSTable)
            ' Both type arguments match the kind of the source column, and the third argument is
            ' Nothing in every call. The fourth argument follows the type throughout: Nothing for
            ' String, 0 for Integer and Decimal, and System.DateTime.MinValue for DateTime.
            _LKOS_ABGERPOSKYColumn = New ModelColumn(Of String, String)("LKOS_ABGERPOSKY", .ABGERPOSKYColumn, Nothing, Nothing)
            ' The field is assigned on the line above, so the value passed to Add is the one the
            ' field now keeps.
            Columns.Add(_LKOS_ABGERPOSKYColumn)
            ' ANSICHTV20LANG is one of five Integer columns in LKOS, together with ANSICHTV23LANG,
            ' ISMUSTERMASKE, ISTZEITBEZOGEN and NULLABR, and each passes 0 last.
            _LKOS_ANSICHTV20LANGColumn = New ModelColumn(Of Integer, Integer)("LKOS_ANSICHTV20LANG", .ANSICHTV20LANGColumn, Nothing, 0)
            Columns.Add(_LKOS_ANSICHTV20LANGColumn)
            _LKOS_ANSICHTV23LANGColumn = New ModelColumn(Of Integer, Integer)("LKOS_ANSICHTV23LANG", .ANSICHTV23LANGColumn, Nothing, 0)
            Columns.Add(_LKOS_ANSICHTV23LANGColumn)
            ' ANTEIL is one of three Decimal columns, with ISTZEIT and OPPOSBETRAG, and all of
            ' them pass 0 last.
            _LKOS_ANTEILColumn = New ModelColumn(Of Decimal, Decimal)("LKOS_ANTEIL", .ANTEILColumn, Nothing, 0)
            Columns.Add(_LKOS_ANTEILColumn)
            ' AUSGDATUM opens the seven DateTime columns, which pass System.DateTime.MinValue, the
            ' smallest representable DateTime, in the fourth position.
            _LKOS_AUSGDATUMColumn = New ModelColumn(Of DateTime, DateTime)("LKOS_AUSGDATUM", .AUSGDATUMColumn, Nothing, System.DateTime.MinValue)
            Columns.Add(_LKOS_AUSGDATUMColumn)
            _LKOS_BEZDATSEGColumn = New ModelColumn(Of String, String)("LKOS_BEZDATSEG", .BEZDATSEGColumn, Nothing, Nothing)
            Columns.Add(_LKOS_BEZDATSEGColumn)
            _LKOS_COSTINDEXColumn = New ModelColumn(Of String, String)("LKOS_COSTINDEX", .COSTINDEXColumn, Nothing, Nothing)
            Columns.Add(_LKOS_COSTINDEXColumn)
            ' The Ä in DATUMÄN1 appears in the field, in the name string and in the table member
            ' alike. Renaming one of them without the others either fails to compile or leaves the
            ' field and its name string out of step; the same holds for OPWÄHRSL and the USERÄN
            ' columns.
            _LKOS_DATUMÄN1Column = New ModelColumn(Of DateTime, DateTime)("LKOS_DATUMÄN1", .DATUMÄN1Column, Nothing, System.DateTime.MinValue)
            Columns.Add(_LKOS_DATUMÄN1Column)
            _LKOS_DATUMÄN2Column = New ModelColumn(Of DateTime, DateTime)("LKOS_DATUMÄN2", .DATUMÄN2Column, Nothing, System.DateTime.MinValue)
            Columns.Add(_LKOS_DATUMÄN2Column)
            _LKOS_DATUMÄN3Column = New ModelColumn(Of DateTime, DateTime)("LKOS_DATUMÄN3", .DATUMÄN3Column, Nothing, System.DateTime.MinValue)
            Columns.Add(_LKOS_DATUMÄN3Column)
            _LKOS_DATUMZUColumn = New ModelColumn(Of DateTime, DateTime)("LKOS_DATUMZU", .DATUMZUColumn, Nothing, System.DateTime.MinValue)
            Columns.Add(_LKOS_DATUMZUColumn)
            _LKOS_GEBOBEZColumn = New ModelColumn(Of String, String)("LKOS_GEBOBEZ", .GEBOBEZColumn, Nothing, Nothing)
            Columns.Add(_LKOS_GEBOBEZColumn)
            _LKOS_HINTXTColumn = New ModelColumn(Of String, String)("LKOS_HINTXT", .HINTXTColumn, Nothing, Nothing)
            Columns.Add(_LKOS_HINTXTColumn)
            _LKOS_ISMUSTERMASKEColumn = New ModelColumn(Of Integer, Integer)("LKOS_ISMUSTERMASKE", .ISMUSTERMASKEColumn, Nothing, 0)
            Columns.Add(_LKOS_ISMUSTERMASKEColumn)
            _LKOS_ISTLEISTUNGColumn = New ModelColumn(Of String, String)("LKOS_ISTLEISTUNG", .ISTLEISTUNGColumn, Nothing, Nothing)
            Columns.Add(_LKOS_ISTLEISTUNGColumn)
            _LKOS_ISTZEITColumn = New ModelColumn(Of Decimal, Decimal)("LKOS_ISTZEIT", .ISTZEITColumn, Nothing, 0)
            Columns.Add(_LKOS_ISTZEITColumn)
            _LKOS_ISTZEITBEZOGENColumn = New ModelColumn(Of Integer, Integer)("LKOS_ISTZEITBEZOGEN", .ISTZEITBEZOGENColumn, Nothing, 0)
            Columns.Add(_LKOS_ISTZEITBEZOGENColumn)
            _LKOS_NULLABRColumn = New ModelColumn(Of Integer, Integer)("LKOS_NULLABR", .NULLABRColumn, Nothing, 0)
            Columns.Add(_LKOS_NULLABRColumn)
            _LKOS_OPKOKYColumn = New ModelColumn(Of String, String)("LKOS_OPKOKY", .OPKOKYColumn, Nothing, Nothing)
            Columns.Add(_LKOS_OPKOKYColumn)
            _LKOS_OPPOSBETRAGColumn = New ModelColumn(Of Decimal, Decimal)("LKOS_OPPOSBETRAG", .OPPOSBETRAGColumn, Nothing, 0)
            Columns.Add(_LKOS_OPPOSBETRAGColumn)
            _LKOS_OPWÄHRSLColumn = New ModelColumn(Of String, String)("LKOS_OPWÄHRSL", .OPWÄHRSLColumn, Nothing, Nothing)
            Columns.Add(_LKOS_OPWÄHRSLColumn)
            _LKOS_PKEYColumn = New ModelColumn(Of String, String)("LKOS_PKEY", .PKEYColumn, Nothing, Nothing)
            Columns.Add(_LKOS_PKEYColumn)
            _LKOS_POSTXTColumn = New ModelColumn(Of String, String)("LKOS_POSTXT", .POSTXTColumn, Nothing, Nothing)
            Columns.Add(_LKOS_POSTXTColumn)
            _LKOS_REDATUMColumn = New ModelColumn(Of DateTime, DateTime)("LKOS_REDATUM", .REDATUMColumn, Nothing, System.DateTime.MinValue)
            Columns.Add(_LKOS_REDATUMColumn)
            _LKOS_RENRColumn = New ModelColumn(Of String, String)("LKOS_RENR", .RENRColumn, Nothing, Nothing)
            Columns.Add(_LKOS_RENRColumn)
            _LKOS_SPRSLColumn = New ModelColumn(Of String, String)("LKOS_SPRSL", .SPRSLColumn, Nothing, Nothing)
            Columns.Add(_LKOS_SPRSLColumn)
            _LKOS_STATUSColumn = New ModelColumn(Of String, String)("LKOS_STATUS", .STATUSColumn, Nothing, Nothing)
            Columns.Add(_LKOS_STATUSColumn)
            _LKOS_STATUSDATUMColumn = New ModelColumn(Of DateTime, DateTime)("LKOS_STATUSDATUM", .STATUSDATUMColumn, Nothing, System.DateTime.MinValue)
            Columns.Add(_LKOS_STATUSDATUMColumn)
            _LKOS_STATUSUIDColumn = New ModelColumn(Of String, String)("LKOS_STATUSUID", .STATUSUIDColumn, Nothing, Nothing)
            Columns.Add(_LKOS_STATUSUIDColumn)
            _LKOS_USERÄN1Column = New ModelColumn(Of String, String)("LKOS_USERÄN1", .USERÄN1Column, Nothing, Nothing)
            Columns.Add(_LKOS_USERÄN1Column)
            _LKOS_USERÄN2Column = New ModelColumn(Of String, String)("LKOS_USERÄN2", .USERÄN2Column, Nothing, Nothing)
            Columns.Add(_LKOS_USERÄN2Column)
            _LKOS_USERÄN3Column = New ModelColumn(Of String, String)("LKOS_USERÄN3", .USERÄN3Column, Nothing, Nothing)
            Columns.Add(_LKOS_USERÄN3Column)
            _LKOS_USERZUColumn = New ModelColumn(Of String, String)("LKOS_USERZU", .USERZUColumn, Nothing, Nothing)
            Columns.Add(_LKOS_USERZUColumn)
            ' This is the last LKOS column, and with it the LKOS block has added 34 columns, 19 of
            ' them String.
            _LKOS_ZEITMESSUNGPKEYColumn = New ModelColumn(Of String, String)("LKOS_ZEITMESSUNGPKEY", .ZEITMESSUNGPKEYColumn, Nothing, Nothing)
            Columns.Add(_LKOS_ZEITMESSUNGPKEYColumn)
        End With
        ' ADRSNR follows the same cast-and-wrap pattern. It is the only table here with VALUE1 and
        ' VALUE2, so it adds seven columns where each of the five following tables adds five.
        With DirectCast(_tables.Value("ADRSNR"), ADRSNRTable)
            ' From here to the end of the method, every column is String, with Nothing in both of
            ' the last two arguments.
            _ADRSNR_VALUEColumn = New ModelColumn(Of String, String)("ADRSNR_VALUE", .VALUEColumn, Nothing, Nothing)
            Columns.Add(_ADRSNR_VALUEColumn)
            _ADRSNR_VALUE1Column = New ModelColumn(Of String, String)("ADRSNR_VALUE1", .VALUE1Column, Nothing, Nothing)
            Columns.Add(_ADRSNR_VALUE1Column)
            _ADRSNR_VALUE2Column = New ModelColumn(Of String, String)("ADRSNR_VALUE2", .VALUE2Column, Nothing, Nothing)
            Columns.Add(_ADRSNR_VALUE2Column)
            _ADRSNR_VALUEDBColumn = New ModelColumn(Of String, String)("ADRSNR_VALUEDB", .VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_ADRSNR_VALUEDBColumn)
            _ADRSNR_VALUEFICColumn = New ModelColumn(Of String, String)("ADRSNR_VALUEFIC", .VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_ADRSNR_VALUEFICColumn)
            _ADRSNR_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ADRSNR_VALUEINFOCONDPARAM", .VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_ADRSNR_VALUEINFOCONDPARAMColumn)
            _ADRSNR_VALUEQMODEColumn = New ModelColumn(Of String, String)("ADRSNR_VALUEQMODE", .VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_ADRSNR_VALUEQMODEColumn)
        End With
        ' GEBONR, GRUID, PROJECT, UZ and ZTRGICD each expose the same five members: VALUE,
        ' VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE. Only the lookup key, the cast type
        ' and the name prefix differ between these blocks.
        With DirectCast(_tables.Value("GEBONR"), GEBONRTable)
            ' The prefix keeps the names distinct. .VALUEColumn becomes ADRSNR_VALUE above,
            ' GEBONR_VALUE here and ZTRGICD_VALUE in the last block, giving six different view
            ' names for six same-named source members.
            _GEBONR_VALUEColumn = New ModelColumn(Of String, String)("GEBONR_VALUE", .VALUEColumn, Nothing, Nothing)
            Columns.Add(_GEBONR_VALUEColumn)
            _GEBONR_VALUEDBColumn = New ModelColumn(Of String, String)("GEBONR_VALUEDB", .VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_GEBONR_VALUEDBColumn)
            _GEBONR_VALUEFICColumn = New ModelColumn(Of String, String)("GEBONR_VALUEFIC", .VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_GEBONR_VALUEFICColumn)
            _GEBONR_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("GEBONR_VALUEINFOCONDPARAM", .VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_GEBONR_VALUEINFOCONDPARAMColumn)
            _GEBONR_VALUEQMODEColumn = New ModelColumn(Of String, String)("GEBONR_VALUEQMODE", .VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_GEBONR_VALUEQMODEColumn)
        End With
        ' If the object under GRUID is not a GRUIDTable, the method throws here, after the GEBONR
        ' columns have been added but before any of the GRUID columns are.
        With DirectCast(_tables.Value("GRUID"), GRUIDTable)
            _GRUID_VALUEColumn = New ModelColumn(Of String, String)("GRUID_VALUE", .VALUEColumn, Nothing, Nothing)
            Columns.Add(_GRUID_VALUEColumn)
            _GRUID_VALUEDBColumn = New ModelColumn(Of String, String)("GRUID_VALUEDB", .VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_GRUID_VALUEDBColumn)
            _GRUID_VALUEFICColumn = New ModelColumn(Of String, String)("GRUID_VALUEFIC", .VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_GRUID_VALUEFICColumn)
            _GRUID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("GRUID_VALUEINFOCONDPARAM", .VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_GRUID_VALUEINFOCONDPARAMColumn)
            _GRUID_VALUEQMODEColumn = New ModelColumn(Of String, String)("GRUID_VALUEQMODE", .VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_GRUID_VALUEQMODEColumn)
        End With
        ' The PROJECT block is identical in shape to GEBONR and GRUID, so adding a member to one
        ' of them does not add it to the others.
        With DirectCast(_tables.Value("PROJECT"), PROJECTTable)
            _PROJECT_VALUEColumn = New ModelColumn(Of String, String)("PROJECT_VALUE", .VALUEColumn, Nothing, Nothing)
            Columns.Add(_PROJECT_VALUEColumn)
            _PROJECT_VALUEDBColumn = New ModelColumn(Of String, String)("PROJECT_VALUEDB", .VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_PROJECT_VALUEDBColumn)
            _PROJECT_VALUEFICColumn = New ModelColumn(Of String, String)("PROJECT_VALUEFIC", .VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_PROJECT_VALUEFICColumn)
            _PROJECT_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("PROJECT_VALUEINFOCONDPARAM", .VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_PROJECT_VALUEINFOCONDPARAMColumn)
            _PROJECT_VALUEQMODEColumn = New ModelColumn(Of String, String)("PROJECT_VALUEQMODE", .VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_PROJECT_VALUEQMODEColumn)
        End With
        ' The UZ key, the UZTable cast and the UZ_ prefix must stay in step, or the view names
        ' stop matching their source table.
        With DirectCast(_tables.Value("UZ"), UZTable)
            _UZ_VALUEColumn = New ModelColumn(Of String, String)("UZ_VALUE", .VALUEColumn, Nothing, Nothing)
            Columns.Add(_UZ_VALUEColumn)
            _UZ_VALUEDBColumn = New ModelColumn(Of String, String)("UZ_VALUEDB", .VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_UZ_VALUEDBColumn)
            _UZ_VALUEFICColumn = New ModelColumn(Of String, String)("UZ_VALUEFIC", .VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_UZ_VALUEFICColumn)
            _UZ_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("UZ_VALUEINFOCONDPARAM", .VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_UZ_VALUEINFOCONDPARAMColumn)
            _UZ_VALUEQMODEColumn = New ModelColumn(Of String, String)("UZ_VALUEQMODE", .VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_UZ_VALUEQMODEColumn)
        End With
        ' ZTRGICD is the last table. A new table needs its own lookup, cast and prefixed fields
        ' written the same way, and its key must be present in _tables before this method runs.
        With DirectCast(_tables.Value("ZTRGICD"), ZTRGICDTable)
            _ZTRGICD_VALUEColumn = New ModelColumn(Of String, String)("ZTRGICD_VALUE", .VALUEColumn, Nothing, Nothing)
            Columns.Add(_ZTRGICD_VALUEColumn)
            _ZTRGICD_VALUEDBColumn = New ModelColumn(Of String, String)("ZTRGICD_VALUEDB", .VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_ZTRGICD_VALUEDBColumn)
            _ZTRGICD_VALUEFICColumn = New ModelColumn(Of String, String)("ZTRGICD_VALUEFIC", .VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_ZTRGICD_VALUEFICColumn)
            _ZTRGICD_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ZTRGICD_VALUEINFOCONDPARAM", .VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_ZTRGICD_VALUEINFOCONDPARAMColumn)
            ' This is the final column. Once this Add returns, all 66 view columns exist, and
            ' every backing field assigned in this method refers to a newly created ModelColumn.
            _ZTRGICD_VALUEQMODEColumn = New ModelColumn(Of String, String)("ZTRGICD_VALUEQMODE", .VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_ZTRGICD_VALUEQMODEColumn)
        End With
    End Sub

End Class
End Namespace
