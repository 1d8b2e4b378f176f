' Builds this view's column list by wrapping columns of seven underlying tables, taken from
' _tables, in ModelColumn objects. For each table the entry is cast to its typed table class. Each
' column is created under the name "table key, underscore, source column name", stored in its
' backing field and then added to Columns. The BUBE table comes first, then six tables that follow
' a shared VALUE pattern, and 63 columns are added in all. _tables must already hold each of the
' seven keys with an entry of the matching table type before this method runs.
Imports System.Data.SqlClient

Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports ObroFen.Queries

Imports StringHlp
Imports ObroFen
Imports ObroFen.Collections.Generic

Namespace BaseTypes.P6.BUBE
    Partial Public Class BUBEView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Implementation of the abstract methods of ModelView"

#Region "CreateColumns"

        ''' <summary>
        ''' Generate all the columns and add them to the Columns property
        ''' </summary>
        Protected Overrides Sub CreateColumns()

            ' The With expression is evaluated once, so the lookup and cast happen a single time
            ' and every .XColumn in the block reads from that one BUBETable. If the entry is of
            ' another type, CType throws InvalidCastException. If it is Nothing, the first member
            ' access throws NullReferenceException.
            With CType(_tables("BUBE"), BUBETable)
                ' Each pair of lines assigns the backing field before calling Columns.Add, so the
                ' typed field and the Columns entry are the same object. The "BUBE_" prefix keeps
                ' names distinct across tables, since the lookup tables below share suffixes such
                ' as VALUE and VALUEDB. For example, ADRSNR_VALUE and UZ_VALUE would otherwise
                ' both be named VALUE.
                _BUBE_BEZPKEYColumn = New ModelColumn(Of String, String)("BUBE_BEZPKEY", .BEZPKEYColumn)
                Columns.Add(_BUBE_BEZPKEYColumn)
                ' The two type arguments are identical in every column created here and follow the
                ' kind of the source column. The DATUM columns use Date, the amounts use Decimal,
                ' and the rest use String or Integer.
                _BUBE_BLGDATUMColumn = New ModelColumn(Of Date, Date)("BUBE_BLGDATUM", .BLGDATUMColumn)
                Columns.Add(_BUBE_BLGDATUMColumn)
                _BUBE_BLGNRColumn = New ModelColumn(Of String, String)("BUBE_BLGNR", .BLGNRColumn)
                Columns.Add(_BUBE_BLGNRColumn)
                ' BRUTTOAUFT is created as Integer, not Decimal, unlike the GESBUBRUTTO amount
                ' further down. A change to its type must be matched by the source column it
                ' wraps.
                _BUBE_BRUTTOAUFTColumn = New ModelColumn(Of Integer, Integer)("BUBE_BRUTTOAUFT", .BRUTTOAUFTColumn)
                Columns.Add(_BUBE_BRUTTOAUFTColumn)
                _BUBE_BUNRColumn = New ModelColumn(Of String, String)("BUBE_BUNR", .BUNRColumn)
                Columns.Add(_BUBE_BUNRColumn)
                _BUBE_BUPERColumn = New ModelColumn(Of String, String)("BUBE_BUPER", .BUPERColumn)
                Columns.Add(_BUBE_BUPERColumn)
                ' The three DATEVUEBERGABE columns differ in type: DATUM is Date, FLG is Integer
                ' and UID is String.
                _BUBE_DATEVUEBERGABEDATUMColumn = New ModelColumn(Of Date, Date)("BUBE_DATEVUEBERGABEDATUM", .DATEVUEBERGABEDATUMColumn)
                Columns.Add(_BUBE_DATEVUEBERGABEDATUMColumn)
                _BUBE_DATEVUEBERGABEFLGColumn = New ModelColumn(Of Integer, Integer)("BUBE_DATEVUEBERGABEFLG", .DATEVUEBERGABEFLGColumn)
                Columns.Add(_BUBE_DATEVUEBERGABEFLGColumn)
                _BUBE_DATEVUEBERGABEUIDColumn = New ModelColumn(Of String, String)("BUBE_DATEVUEBERGABEUID", .DATEVUEBERGABEUIDColumn)
                Columns.Add(_BUBE_DATEVUEBERGABEUIDColumn)
                ' The name string and the field name both keep the Ä. A search using an ASCII
                ' spelling such as AE will not find these columns, and the same applies to USERÄN1
                ' to USERÄN3 and WÄHRSL.
                _BUBE_DATUMÄN1Column = New ModelColumn(Of Date, Date)("BUBE_DATUMÄN1", .DATUMÄN1Column)
                Columns.Add(_BUBE_DATUMÄN1Column)
                _BUBE_DATUMÄN2Column = New ModelColumn(Of Date, Date)("BUBE_DATUMÄN2", .DATUMÄN2Column)
                Columns.Add(_BUBE_DATUMÄN2Column)
                _BUBE_DATUMÄN3Column = New ModelColumn(Of Date, Date)("BUBE_DATUMÄN3", .DATUMÄN3Column)
                Columns.Add(_BUBE_DATUMÄN3Column)
                _BUBE_DATUMZUColumn = New ModelColumn(Of Date, Date)("BUBE_DATUMZU", .DATUMZUColumn)
                Columns.Add(_BUBE_DATUMZUColumn)
                ' GESBUBRUTTO and MERKSUMME are the only Decimal columns in the whole view.
                _BUBE_GESBUBRUTTOColumn = New ModelColumn(Of Decimal, Decimal)("BUBE_GESBUBRUTTO", .GESBUBRUTTOColumn)
                Columns.Add(_BUBE_GESBUBRUTTOColumn)
                _BUBE_JOURNALSEITEColumn = New ModelColumn(Of String, String)("BUBE_JOURNALSEITE", .JOURNALSEITEColumn)
                Columns.Add(_BUBE_JOURNALSEITEColumn)
                _BUBE_MERKSUMMEColumn = New ModelColumn(Of Decimal, Decimal)("BUBE_MERKSUMME", .MERKSUMMEColumn)
                Columns.Add(_BUBE_MERKSUMMEColumn)
                _BUBE_OPBUKYColumn = New ModelColumn(Of String, String)("BUBE_OPBUKY", .OPBUKYColumn)
                Columns.Add(_BUBE_OPBUKYColumn)
                _BUBE_OPDIFKYColumn = New ModelColumn(Of String, String)("BUBE_OPDIFKY", .OPDIFKYColumn)
                Columns.Add(_BUBE_OPDIFKYColumn)
                ' Within the BUBE block, columns are added in alphabetical order of the source
                ' column name, so PKEY is the nineteenth entry, not the first. Anything that reads
                ' Columns by index depends on this order, and inserting a column here shifts every
                ' later index.
                _BUBE_PKEYColumn = New ModelColumn(Of String, String)("BUBE_PKEY", .PKEYColumn)
                Columns.Add(_BUBE_PKEYColumn)
                _BUBE_STANDORTColumn = New ModelColumn(Of String, String)("BUBE_STANDORT", .STANDORTColumn)
                Columns.Add(_BUBE_STANDORTColumn)
                ' STORNIERT and STORNO are separate Integer columns with neighbouring names. Each
                ' wraps its own source column, so take care not to swap them when editing.
                _BUBE_STORNIERTColumn = New ModelColumn(Of Integer, Integer)("BUBE_STORNIERT", .STORNIERTColumn)
                Columns.Add(_BUBE_STORNIERTColumn)
                _BUBE_STORNOColumn = New ModelColumn(Of Integer, Integer)("BUBE_STORNO", .STORNOColumn)
                Columns.Add(_BUBE_STORNOColumn)
                _BUBE_USERÄN1Column = New ModelColumn(Of String, String)("BUBE_USERÄN1", .USERÄN1Column)
                Columns.Add(_BUBE_USERÄN1Column)
                _BUBE_USERÄN2Column = New ModelColumn(Of String, String)("BUBE_USERÄN2", .USERÄN2Column)
                Columns.Add(_BUBE_USERÄN2Column)
                _BUBE_USERÄN3Column = New ModelColumn(Of String, String)("BUBE_USERÄN3", .USERÄN3Column)
                Columns.Add(_BUBE_USERÄN3Column)
                _BUBE_USERZUColumn = New ModelColumn(Of String, String)("BUBE_USERZU", .USERZUColumn)
                Columns.Add(_BUBE_USERZUColumn)
                _BUBE_VERBUCHTColumn = New ModelColumn(Of Integer, Integer)("BUBE_VERBUCHT", .VERBUCHTColumn)
                Columns.Add(_BUBE_VERBUCHTColumn)
                _BUBE_WÄHRSLColumn = New ModelColumn(Of String, String)("BUBE_WÄHRSL", .WÄHRSLColumn)
                Columns.Add(_BUBE_WÄHRSLColumn)
            End With

            ' The ADRSNR block starts the lookup-style tables. Each such table exposes VALUE,
            ' VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE, all wrapped as String. Each
            ' block casts to its own table class because these properties are resolved on that
            ' concrete type.
            With CType(_tables("ADRSNR"), ADRSNRTable)
                _ADRSNR_VALUEColumn = New ModelColumn(Of String, String)("ADRSNR_VALUE", .VALUEColumn)
                Columns.Add(_ADRSNR_VALUEColumn)
                _ADRSNR_VALUEDBColumn = New ModelColumn(Of String, String)("ADRSNR_VALUEDB", .VALUEDBColumn)
                Columns.Add(_ADRSNR_VALUEDBColumn)
                _ADRSNR_VALUEFICColumn = New ModelColumn(Of String, String)("ADRSNR_VALUEFIC", .VALUEFICColumn)
                Columns.Add(_ADRSNR_VALUEFICColumn)
                ' The model name repeats the full source suffix, so ADRSNR plus VALUEINFOCONDPARAM
                ' gives ADRSNR_VALUEINFOCONDPARAM. The name is not shortened.
                _ADRSNR_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ADRSNR_VALUEINFOCONDPARAM", .VALUEINFOCONDPARAMColumn)
                Columns.Add(_ADRSNR_VALUEINFOCONDPARAMColumn)
                _ADRSNR_VALUEQMODEColumn = New ModelColumn(Of String, String)("ADRSNR_VALUEQMODE", .VALUEQMODEColumn)
                Columns.Add(_ADRSNR_VALUEQMODEColumn)
            End With

            ' BEZDATSEG is the only lookup table with extra columns, VALUE1 to VALUE5. Its block
            ' therefore adds ten columns instead of five.
            With CType(_tables("BEZDATSEG"), BEZDATSEGTable)
                _BEZDATSEG_VALUEColumn = New ModelColumn(Of String, String)("BEZDATSEG_VALUE", .VALUEColumn)
                Columns.Add(_BEZDATSEG_VALUEColumn)
                ' The numbered columns sit between VALUE and VALUEDB, which keeps the alphabetical
                ' order used in every block. Later BEZDATSEG columns therefore have different
                ' positions from their counterparts in the other lookup tables.
                _BEZDATSEG_VALUE1Column = New ModelColumn(Of String, String)("BEZDATSEG_VALUE1", .VALUE1Column)
                Columns.Add(_BEZDATSEG_VALUE1Column)
                _BEZDATSEG_VALUE2Column = New ModelColumn(Of String, String)("BEZDATSEG_VALUE2", .VALUE2Column)
                Columns.Add(_BEZDATSEG_VALUE2Column)
                _BEZDATSEG_VALUE3Column = New ModelColumn(Of String, String)("BEZDATSEG_VALUE3", .VALUE3Column)
                Columns.Add(_BEZDATSEG_VALUE3Column)
                _BEZDATSEG_VALUE4Column = New ModelColumn(Of String, String)("BEZDATSEG_VALUE4", .VALUE4Column)
                Columns.Add(_BEZDATSEG_VALUE4Column)
                _BEZDATSEG_VALUE5Column = New ModelColumn(Of String, String)("BEZDATSEG_VALUE5", .VALUE5Column)
                Columns.Add(_BEZDATSEG_VALUE5Column)
                _BEZDATSEG_VALUEDBColumn = New ModelColumn(Of String, String)("BEZDATSEG_VALUEDB", .VALUEDBColumn)
                Columns.Add(_BEZDATSEG_VALUEDBColumn)
                _BEZDATSEG_VALUEFICColumn = New ModelColumn(Of String, String)("BEZDATSEG_VALUEFIC", .VALUEFICColumn)
                Columns.Add(_BEZDATSEG_VALUEFICColumn)
                _BEZDATSEG_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BEZDATSEG_VALUEINFOCONDPARAM", .VALUEINFOCONDPARAMColumn)
                Columns.Add(_BEZDATSEG_VALUEINFOCONDPARAMColumn)
                _BEZDATSEG_VALUEQMODEColumn = New ModelColumn(Of String, String)("BEZDATSEG_VALUEQMODE", .VALUEQMODEColumn)
                Columns.Add(_BEZDATSEG_VALUEQMODEColumn)
            End With

            ' BUTEXT has the plain five-column shape, with the same suffixes and the same String
            ' types as ADRSNR.
            With CType(_tables("BUTEXT"), BUTEXTTable)
                _BUTEXT_VALUEColumn = New ModelColumn(Of String, String)("BUTEXT_VALUE", .VALUEColumn)
                Columns.Add(_BUTEXT_VALUEColumn)
                _BUTEXT_VALUEDBColumn = New ModelColumn(Of String, String)("BUTEXT_VALUEDB", .VALUEDBColumn)
                Columns.Add(_BUTEXT_VALUEDBColumn)
                _BUTEXT_VALUEFICColumn = New ModelColumn(Of String, String)("BUTEXT_VALUEFIC", .VALUEFICColumn)
                Columns.Add(_BUTEXT_VALUEFICColumn)
                _BUTEXT_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BUTEXT_VALUEINFOCONDPARAM", .VALUEINFOCONDPARAMColumn)
                Columns.Add(_BUTEXT_VALUEINFOCONDPARAMColumn)
                _BUTEXT_VALUEQMODEColumn = New ModelColumn(Of String, String)("BUTEXT_VALUEQMODE", .VALUEQMODEColumn)
                Columns.Add(_BUTEXT_VALUEQMODEColumn)
            End With

            ' BUTYP repeats the same five-column pattern. Only the table key and the cast type
            ' change between these blocks.
            With CType(_tables("BUTYP"), BUTYPTable)
                _BUTYP_VALUEColumn = New ModelColumn(Of String, String)("BUTYP_VALUE", .VALUEColumn)
                Columns.Add(_BUTYP_VALUEColumn)
                _BUTYP_VALUEDBColumn = New ModelColumn(Of String, String)("BUTYP_VALUEDB", .VALUEDBColumn)
                Columns.Add(_BUTYP_VALUEDBColumn)
                _BUTYP_VALUEFICColumn = New ModelColumn(Of String, String)("BUTYP_VALUEFIC", .VALUEFICColumn)
                Columns.Add(_BUTYP_VALUEFICColumn)
                _BUTYP_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BUTYP_VALUEINFOCONDPARAM", .VALUEINFOCONDPARAMColumn)
                Columns.Add(_BUTYP_VALUEINFOCONDPARAMColumn)
                _BUTYP_VALUEQMODEColumn = New ModelColumn(Of String, String)("BUTYP_VALUEQMODE", .VALUEQMODEColumn)
                Columns.Add(_BUTYP_VALUEQMODEColumn)
            End With

            ' FORDVERBKTO follows the same five-column pattern. The order of the blocks themselves
            ' is alphabetical by table key, from ADRSNR to UZ after BUBE.
            With CType(_tables("FORDVERBKTO"), FORDVERBKTOTable)
                _FORDVERBKTO_VALUEColumn = New ModelColumn(Of String, String)("FORDVERBKTO_VALUE", .VALUEColumn)
                Columns.Add(_FORDVERBKTO_VALUEColumn)
                _FORDVERBKTO_VALUEDBColumn = New ModelColumn(Of String, String)("FORDVERBKTO_VALUEDB", .VALUEDBColumn)
                Columns.Add(_FORDVERBKTO_VALUEDBColumn)
                _FORDVERBKTO_VALUEFICColumn = New ModelColumn(Of String, String)("FORDVERBKTO_VALUEFIC", .VALUEFICColumn)
                Columns.Add(_FORDVERBKTO_VALUEFICColumn)
                _FORDVERBKTO_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FORDVERBKTO_VALUEINFOCONDPARAM", .VALUEINFOCONDPARAMColumn)
                Columns.Add(_FORDVERBKTO_VALUEINFOCONDPARAMColumn)
                _FORDVERBKTO_VALUEQMODEColumn = New ModelColumn(Of String, String)("FORDVERBKTO_VALUEQMODE", .VALUEQMODEColumn)
                Columns.Add(_FORDVERBKTO_VALUEQMODEColumn)
            End With

            ' UZ is the last table handled. Its columns are therefore the last entries this method
            ' adds to Columns.
            With CType(_tables("UZ"), UZTable)
                _UZ_VALUEColumn = New ModelColumn(Of String, String)("UZ_VALUE", .VALUEColumn)
                Columns.Add(_UZ_VALUEColumn)
                _UZ_VALUEDBColumn = New ModelColumn(Of String, String)("UZ_VALUEDB", .VALUEDBColumn)
                Columns.Add(_UZ_VALUEDBColumn)
                _UZ_VALUEFICColumn = New ModelColumn(Of String, String)("UZ_VALUEFIC", .VALUEFICColumn)
                Columns.Add(_UZ_VALUEFICColumn)
                _UZ_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("UZ_VALUEINFOCONDPARAM", .VALUEINFOCONDPARAMColumn)
                Columns.Add(_UZ_VALUEINFOCONDPARAMColumn)
                ' After this Add, the method has added 63 columns: 28 from BUBE, 10 from BEZDATSEG
                ' and 5 from each of the other five tables. A new column must get both a backing
                ' field and an Add call, or it will not appear in Columns.
                _UZ_VALUEQMODEColumn = New ModelColumn(Of String, String)("UZ_VALUEQMODE", .VALUEQMODEColumn)
                Columns.Add(_UZ_VALUEQMODEColumn)
            End With

        End Sub
#End Region

#End Region

    End Class

End Namespace
