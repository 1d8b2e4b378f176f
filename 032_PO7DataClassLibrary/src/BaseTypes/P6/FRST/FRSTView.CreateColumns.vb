' Builds the column set of FRSTView by fetching seventeen tables from _tables by key, casting each
' to its typed table class, and wrapping chosen source columns of those tables in ModelColumn
' objects. Each object is stored in its own field and then appended to the inherited Columns
' collection. The main table FRST supplies 49 columns and the sixteen other tables 97 more, so one
' call appends 146 columns. The order is fixed: FRST's columns sorted by name first, then the
' other tables in alphabetical key order, each with its columns grouped together. Every key must
' be present in _tables with the expected table type, or the method throws before it finishes.
Imports ObroFen.Collections.Generic
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.FRST
    Partial Public Class FRSTView
        Inherits ObroFen.Data.Specialized.ModelView

        Protected Overrides Sub CreateColumns()
            ' DirectCast performs no conversion: if the object stored under "FRST" is not an
            ' FRSTTable or a type derived from it, an InvalidCastException is thrown here. If the
            ' lookup yielded Nothing, the cast passes it through and the failure appears later as
            ' a NullReferenceException at the first member access, such as FRST.AMTAZColumn.
            ' Inside this method the local FRST also hides the namespace segment of the same name,
            ' so FRST.Something resolves to a member of this table.
            Dim FRST As FRSTTable = DirectCast(_tables.Value("FRST"), FRSTTable)
            ' Each key string is used three ways: as the _tables key, as the local variable name,
            ' and as the prefix of the view column names built from that table. For example,
            ' "AMTAZID" leads to the names AMTAZID_VALUE through AMTAZID_VALUEQMODE. A rename has
            ' to change all three together.
            Dim AMTAZID As AMTAZIDTable = DirectCast(_tables.Value("AMTAZID"), AMTAZIDTable)
            Dim ANLASS As ANLASSTable = DirectCast(_tables.Value("ANLASS"), ANLASSTable)
            Dim BEZPRSID As BEZPRSIDTable = DirectCast(_tables.Value("BEZPRSID"), BEZPRSIDTable)
            Dim BEZPRSNR As BEZPRSNRTable = DirectCast(_tables.Value("BEZPRSNR"), BEZPRSNRTable)
            ' C01FELD and C01FELD2 are separate keys with separate table types. Each is cast on
            ' its own, so a wrong entry under one key does not affect the other's cast.
            Dim C01FELD As C01FELDTable = DirectCast(_tables.Value("C01FELD"), C01FELDTable)
            Dim C01FELD2 As C01FELD2Table = DirectCast(_tables.Value("C01FELD2"), C01FELD2Table)
            ' The same pairing of an ID key with an NR key is repeated for BEZPRS, EMPFNAMEPOST
            ' and GEG. Each member of a pair is fetched and cast independently.
            Dim EMPFNAMEPOSTID As EMPFNAMEPOSTIDTable = DirectCast(_tables.Value("EMPFNAMEPOSTID"), EMPFNAMEPOSTIDTable)
            Dim EMPFNAMEPOSTNR As EMPFNAMEPOSTNRTable = DirectCast(_tables.Value("EMPFNAMEPOSTNR"), EMPFNAMEPOSTNRTable)
            Dim ETID As ETIDTable = DirectCast(_tables.Value("ETID"), ETIDTable)
            ' FRINST supplies the most columns of any table other than FRST (ten). It also
            ' supplies the only column among those tables that is not String-typed.
            Dim FRINST As FRINSTTable = DirectCast(_tables.Value("FRINST"), FRINSTTable)
            Dim GEGID As GEGIDTable = DirectCast(_tables.Value("GEGID"), GEGIDTable)
            Dim GEGNR As GEGNRTable = DirectCast(_tables.Value("GEGNR"), GEGNRTable)
            Dim HINWEIS As HINWEISTable = DirectCast(_tables.Value("HINWEIS"), HINWEISTable)
            ' TERSTA and TERTYP are fetched next to each other but contribute different column
            ' sets further down: six columns and five columns respectively.
            Dim TERSTA As TERSTATable = DirectCast(_tables.Value("TERSTA"), TERSTATable)
            Dim TERTYP As TERTYPTable = DirectCast(_tables.Value("TERTYP"), TERTYPTable)
            ' All seventeen casts run before the first ModelColumn is created. A missing or
            ' mistyped table therefore throws before anything is assigned to a field or added to
            ' Columns, and the view is not left partly filled by this call.
            Dim UZ As UZTable = DirectCast(_tables.Value("UZ"), UZTable)

            ' Every column in this method follows one constructor pattern. The arguments are the
            ' view column name (table key, underscore, source column name without its Column
            ' suffix), the source column object, Nothing, the zero value of the column's type, and
            ' a fresh empty ModelColumnFilter array. For this first column, FRST.AMTAZColumn
            ' becomes "FRST_AMTAZ" with fourth argument Nothing, because the column type is
            ' String.
            _FRST_AMTAZColumn = New ModelColumn(Of String, String)("FRST_AMTAZ", FRST.AMTAZColumn, Nothing, Nothing, New ModelColumnFilter() {})
            ' Add is called right after each field assignment, so a column's position in Columns
            ' follows its place in this sequence. Inserting a new column in the middle shifts
            ' every later one by one position.
            Columns.Add(_FRST_AMTAZColumn)

            ' String-typed columns use Nothing as the fourth argument, as do all 29 String columns
            ' of FRST.
            _FRST_BELBETRColumn = New ModelColumn(Of String, String)("FRST_BELBETR", FRST.BELBETRColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FRST_BELBETRColumn)

            ' Int32 columns pass 0 as the fourth argument, which keeps that argument equal to the
            ' zero value of the generic type. FRST has eight such columns: BETEKE, GEBZHL, KW,
            ' SERDAY, SERIE, SERKEINFEIERTAG, SERMON and SERWDY.
            _FRST_BETEKEColumn = New ModelColumn(Of Int32, Int32)("FRST_BETEKE", FRST.BETEKEColumn, Nothing, 0, New ModelColumnFilter() {})
            ' Adding this column makes it the third entry this call appends, after FRST_AMTAZ and
            ' FRST_BELBETR.
            Columns.Add(_FRST_BETEKEColumn)

            _FRST_BEZPRSColumn = New ModelColumn(Of String, String)("FRST_BEZPRS", FRST.BEZPRSColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FRST_BEZPRSColumn)

            _FRST_BEZPRSIZColumn = New ModelColumn(Of String, String)("FRST_BEZPRSIZ", FRST.BEZPRSIZColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FRST_BEZPRSIZColumn)

            ' DateTime columns pass DateTime.MinValue, the zero value of that type. The name
            ' string carries the same Ä as the identifier. Any code that finds this column by the
            ' text "FRST_DATUMÄN1" must use exactly that character, because "FRST_DATUMAN1" is a
            ' different string.
            _FRST_DATUMÄN1Column = New ModelColumn(Of DateTime, DateTime)("FRST_DATUMÄN1", FRST.DATUMÄN1Column, Nothing, DateTime.MinValue, New ModelColumnFilter() {})
            Columns.Add(_FRST_DATUMÄN1Column)

            _FRST_DATUMÄN2Column = New ModelColumn(Of DateTime, DateTime)("FRST_DATUMÄN2", FRST.DATUMÄN2Column, Nothing, DateTime.MinValue, New ModelColumnFilter() {})
            Columns.Add(_FRST_DATUMÄN2Column)

            _FRST_DATUMÄN3Column = New ModelColumn(Of DateTime, DateTime)("FRST_DATUMÄN3", FRST.DATUMÄN3Column, Nothing, DateTime.MinValue, New ModelColumnFilter() {})
            Columns.Add(_FRST_DATUMÄN3Column)

            ' DATUMPRF, DATUMPRF2 and DATUMPRF3 are three distinct source columns. Each gets its
            ' own view column, even though the three are built identically apart from the name.
            _FRST_DATUMPRFColumn = New ModelColumn(Of DateTime, DateTime)("FRST_DATUMPRF", FRST.DATUMPRFColumn, Nothing, DateTime.MinValue, New ModelColumnFilter() {})
            Columns.Add(_FRST_DATUMPRFColumn)

            ' Numbered names are derived mechanically, not remapped. FRST.DATUMPRF2Column yields
            ' "FRST_DATUMPRF2", and the field name wraps the same text as _FRST_DATUMPRF2Column.
            _FRST_DATUMPRF2Column = New ModelColumn(Of DateTime, DateTime)("FRST_DATUMPRF2", FRST.DATUMPRF2Column, Nothing, DateTime.MinValue, New ModelColumnFilter() {})
            Columns.Add(_FRST_DATUMPRF2Column)

            _FRST_DATUMPRF3Column = New ModelColumn(Of DateTime, DateTime)("FRST_DATUMPRF3", FRST.DATUMPRF3Column, Nothing, DateTime.MinValue, New ModelColumnFilter() {})
            Columns.Add(_FRST_DATUMPRF3Column)

            _FRST_DATUMZUColumn = New ModelColumn(Of DateTime, DateTime)("FRST_DATUMZU", FRST.DATUMZUColumn, Nothing, DateTime.MinValue, New ModelColumnFilter() {})
            Columns.Add(_FRST_DATUMZUColumn)

            _FRST_EMPFNAMEPOSTColumn = New ModelColumn(Of String, String)("FRST_EMPFNAMEPOST", FRST.EMPFNAMEPOSTColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FRST_EMPFNAMEPOSTColumn)

            _FRST_EMPFNAMEPOSTIZColumn = New ModelColumn(Of String, String)("FRST_EMPFNAMEPOSTIZ", FRST.EMPFNAMEPOSTIZColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FRST_EMPFNAMEPOSTIZColumn)

            ' This DateTime column sits between two String columns only because the sequence is
            ' sorted by name. The type does not affect its position.
            _FRST_ERLDATColumn = New ModelColumn(Of DateTime, DateTime)("FRST_ERLDAT", FRST.ERLDATColumn, Nothing, DateTime.MinValue, New ModelColumnFilter() {})
            Columns.Add(_FRST_ERLDATColumn)

            _FRST_ERLUIDColumn = New ModelColumn(Of String, String)("FRST_ERLUID", FRST.ERLUIDColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FRST_ERLUIDColumn)

            _FRST_FRSTMEMOColumn = New ModelColumn(Of String, String)("FRST_FRSTMEMO", FRST.FRSTMEMOColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FRST_FRSTMEMOColumn)

            ' GEBZHL is Int32, so it takes 0 as its fourth argument, unlike its String neighbours.
            _FRST_GEBZHLColumn = New ModelColumn(Of Int32, Int32)("FRST_GEBZHL", FRST.GEBZHLColumn, Nothing, 0, New ModelColumnFilter() {})
            Columns.Add(_FRST_GEBZHLColumn)

            _FRST_GEGIZColumn = New ModelColumn(Of String, String)("FRST_GEGIZ", FRST.GEGIZColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FRST_GEGIZColumn)

            _FRST_GEGNAMEColumn = New ModelColumn(Of String, String)("FRST_GEGNAME", FRST.GEGNAMEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FRST_GEGNAMEColumn)

            _FRST_KWColumn = New ModelColumn(Of Int32, Int32)("FRST_KW", FRST.KWColumn, Nothing, 0, New ModelColumnFilter() {})
            Columns.Add(_FRST_KWColumn)

            _FRST_LANDSLColumn = New ModelColumn(Of String, String)("FRST_LANDSL", FRST.LANDSLColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FRST_LANDSLColumn)

            ' PKEY is built exactly like every other String column: no extra argument marks it,
            ' and its filter array is empty like the rest.
            _FRST_PKEYColumn = New ModelColumn(Of String, String)("FRST_PKEY", FRST.PKEYColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FRST_PKEYColumn)

            ' POSTEIN is the tenth DateTime column in the FRST run, and it takes DateTime.MinValue
            ' like the others.
            _FRST_POSTEINColumn = New ModelColumn(Of DateTime, DateTime)("FRST_POSTEIN", FRST.POSTEINColumn, Nothing, DateTime.MinValue, New ModelColumnFilter() {})
            Columns.Add(_FRST_POSTEINColumn)

            _FRST_PRIOColumn = New ModelColumn(Of String, String)("FRST_PRIO", FRST.PRIOColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FRST_PRIOColumn)

            ' The five SER columns that follow (SERDAY, SERIE, SERKEINFEIERTAG, SERMON, SERWDY)
            ' are all Int32 with 0 as their fourth argument. The only exception in this run is
            ' STIWO, which comes after them.
            _FRST_SERDAYColumn = New ModelColumn(Of Int32, Int32)("FRST_SERDAY", FRST.SERDAYColumn, Nothing, 0, New ModelColumnFilter() {})
            Columns.Add(_FRST_SERDAYColumn)

            _FRST_SERIEColumn = New ModelColumn(Of Int32, Int32)("FRST_SERIE", FRST.SERIEColumn, Nothing, 0, New ModelColumnFilter() {})
            Columns.Add(_FRST_SERIEColumn)

            _FRST_SERKEINFEIERTAGColumn = New ModelColumn(Of Int32, Int32)("FRST_SERKEINFEIERTAG", FRST.SERKEINFEIERTAGColumn, Nothing, 0, New ModelColumnFilter() {})
            Columns.Add(_FRST_SERKEINFEIERTAGColumn)

            _FRST_SERMONColumn = New ModelColumn(Of Int32, Int32)("FRST_SERMON", FRST.SERMONColumn, Nothing, 0, New ModelColumnFilter() {})
            Columns.Add(_FRST_SERMONColumn)

            _FRST_SERWDYColumn = New ModelColumn(Of Int32, Int32)("FRST_SERWDY", FRST.SERWDYColumn, Nothing, 0, New ModelColumnFilter() {})
            Columns.Add(_FRST_SERWDYColumn)

            ' STIWO and STIWO2 are separate String source columns. The second keeps its digit in
            ' both the field name and the view name.
            _FRST_STIWOColumn = New ModelColumn(Of String, String)("FRST_STIWO", FRST.STIWOColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FRST_STIWOColumn)

            _FRST_STIWO2Column = New ModelColumn(Of String, String)("FRST_STIWO2", FRST.STIWO2Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FRST_STIWO2Column)

            _FRST_STRANMColumn = New ModelColumn(Of String, String)("FRST_STRANM", FRST.STRANMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FRST_STRANMColumn)

            _FRST_STRDATColumn = New ModelColumn(Of DateTime, DateTime)("FRST_STRDAT", FRST.STRDATColumn, Nothing, DateTime.MinValue, New ModelColumnFilter() {})
            Columns.Add(_FRST_STRDATColumn)

            _FRST_STRUIDColumn = New ModelColumn(Of String, String)("FRST_STRUID", FRST.STRUIDColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FRST_STRUIDColumn)

            ' TERBIS and TERMIN are the last two DateTime columns of FRST. After TERMIN, every
            ' remaining FRST column is a String.
            _FRST_TERBISColumn = New ModelColumn(Of DateTime, DateTime)("FRST_TERBIS", FRST.TERBISColumn, Nothing, DateTime.MinValue, New ModelColumnFilter() {})
            Columns.Add(_FRST_TERBISColumn)

            _FRST_TERMINColumn = New ModelColumn(Of DateTime, DateTime)("FRST_TERMIN", FRST.TERMINColumn, Nothing, DateTime.MinValue, New ModelColumnFilter() {})
            Columns.Add(_FRST_TERMINColumn)

            _FRST_TERTXTColumn = New ModelColumn(Of String, String)("FRST_TERTXT", FRST.TERTXTColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FRST_TERTXTColumn)

            _FRST_UNIFLDColumn = New ModelColumn(Of String, String)("FRST_UNIFLD", FRST.UNIFLDColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FRST_UNIFLDColumn)

            ' The USERÄN1 to USERÄN3 names carry the Ä character in the same way as the DATUMÄN
            ' columns. Lookups by name string have to match it exactly.
            _FRST_USERÄN1Column = New ModelColumn(Of String, String)("FRST_USERÄN1", FRST.USERÄN1Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FRST_USERÄN1Column)

            _FRST_USERÄN2Column = New ModelColumn(Of String, String)("FRST_USERÄN2", FRST.USERÄN2Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FRST_USERÄN2Column)

            _FRST_USERÄN3Column = New ModelColumn(Of String, String)("FRST_USERÄN3", FRST.USERÄN3Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FRST_USERÄN3Column)

            _FRST_USERPRFColumn = New ModelColumn(Of String, String)("FRST_USERPRF", FRST.USERPRFColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FRST_USERPRFColumn)

            _FRST_USERPRF2Column = New ModelColumn(Of String, String)("FRST_USERPRF2", FRST.USERPRF2Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FRST_USERPRF2Column)

            _FRST_USERPRF3Column = New ModelColumn(Of String, String)("FRST_USERPRF3", FRST.USERPRF3Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FRST_USERPRF3Column)

            _FRST_USERZUColumn = New ModelColumn(Of String, String)("FRST_USERZU", FRST.USERZUColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FRST_USERZUColumn)

            ' VNRE, WEIVON and ZTAUFW end the alphabetical FRST run.
            _FRST_VNREColumn = New ModelColumn(Of String, String)("FRST_VNRE", FRST.VNREColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FRST_VNREColumn)

            _FRST_WEIVONColumn = New ModelColumn(Of String, String)("FRST_WEIVON", FRST.WEIVONColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FRST_WEIVONColumn)

            ' This is the 49th and last FRST column. From here on, the source columns come from
            ' the sixteen other tables, and the prefix of each name switches to that table's key.
            _FRST_ZTAUFWColumn = New ModelColumn(Of String, String)("FRST_ZTAUFW", FRST.ZTAUFWColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FRST_ZTAUFWColumn)

            ' Every one of the sixteen other tables contributes at least the same five columns:
            ' VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE. Some tables add
            ' numbered VALUEn columns, which are placed between VALUE and VALUEDB to keep the
            ' order alphabetical. AMTAZID has only the five.
            _AMTAZID_VALUEColumn = New ModelColumn(Of String, String)("AMTAZID_VALUE", AMTAZID.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            ' Apart from FRINST_VALUE4, every column taken from these sixteen tables is
            ' String-typed with Nothing as its fourth argument.
            Columns.Add(_AMTAZID_VALUEColumn)

            _AMTAZID_VALUEDBColumn = New ModelColumn(Of String, String)("AMTAZID_VALUEDB", AMTAZID.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_AMTAZID_VALUEDBColumn)

            _AMTAZID_VALUEFICColumn = New ModelColumn(Of String, String)("AMTAZID_VALUEFIC", AMTAZID.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_AMTAZID_VALUEFICColumn)

            _AMTAZID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("AMTAZID_VALUEINFOCONDPARAM", AMTAZID.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_AMTAZID_VALUEINFOCONDPARAMColumn)

            _AMTAZID_VALUEQMODEColumn = New ModelColumn(Of String, String)("AMTAZID_VALUEQMODE", AMTAZID.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_AMTAZID_VALUEQMODEColumn)

            ' ANLASS has the same five-column shape as AMTAZID. Only the source table and the name
            ' prefix differ.
            _ANLASS_VALUEColumn = New ModelColumn(Of String, String)("ANLASS_VALUE", ANLASS.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ANLASS_VALUEColumn)

            _ANLASS_VALUEDBColumn = New ModelColumn(Of String, String)("ANLASS_VALUEDB", ANLASS.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ANLASS_VALUEDBColumn)

            _ANLASS_VALUEFICColumn = New ModelColumn(Of String, String)("ANLASS_VALUEFIC", ANLASS.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ANLASS_VALUEFICColumn)

            _ANLASS_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ANLASS_VALUEINFOCONDPARAM", ANLASS.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ANLASS_VALUEINFOCONDPARAMColumn)

            _ANLASS_VALUEQMODEColumn = New ModelColumn(Of String, String)("ANLASS_VALUEQMODE", ANLASS.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ANLASS_VALUEQMODEColumn)

            ' BEZPRSID has only the five shared columns. Its counterpart BEZPRSNR, which follows,
            ' has six.
            _BEZPRSID_VALUEColumn = New ModelColumn(Of String, String)("BEZPRSID_VALUE", BEZPRSID.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_BEZPRSID_VALUEColumn)

            _BEZPRSID_VALUEDBColumn = New ModelColumn(Of String, String)("BEZPRSID_VALUEDB", BEZPRSID.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_BEZPRSID_VALUEDBColumn)

            _BEZPRSID_VALUEFICColumn = New ModelColumn(Of String, String)("BEZPRSID_VALUEFIC", BEZPRSID.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_BEZPRSID_VALUEFICColumn)

            _BEZPRSID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BEZPRSID_VALUEINFOCONDPARAM", BEZPRSID.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_BEZPRSID_VALUEINFOCONDPARAMColumn)

            _BEZPRSID_VALUEQMODEColumn = New ModelColumn(Of String, String)("BEZPRSID_VALUEQMODE", BEZPRSID.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_BEZPRSID_VALUEQMODEColumn)

            ' In each ID and NR pair of tables (BEZPRS, EMPFNAMEPOST, GEG), the NR table
            ' contributes one extra column, VALUE1, that the ID table does not have. Here
            ' BEZPRSNR_VALUE1 is placed directly after BEZPRSNR_VALUE.
            _BEZPRSNR_VALUEColumn = New ModelColumn(Of String, String)("BEZPRSNR_VALUE", BEZPRSNR.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_BEZPRSNR_VALUEColumn)

            _BEZPRSNR_VALUE1Column = New ModelColumn(Of String, String)("BEZPRSNR_VALUE1", BEZPRSNR.VALUE1Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_BEZPRSNR_VALUE1Column)

            _BEZPRSNR_VALUEDBColumn = New ModelColumn(Of String, String)("BEZPRSNR_VALUEDB", BEZPRSNR.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_BEZPRSNR_VALUEDBColumn)

            _BEZPRSNR_VALUEFICColumn = New ModelColumn(Of String, String)("BEZPRSNR_VALUEFIC", BEZPRSNR.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_BEZPRSNR_VALUEFICColumn)

            _BEZPRSNR_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BEZPRSNR_VALUEINFOCONDPARAM", BEZPRSNR.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_BEZPRSNR_VALUEINFOCONDPARAMColumn)

            _BEZPRSNR_VALUEQMODEColumn = New ModelColumn(Of String, String)("BEZPRSNR_VALUEQMODE", BEZPRSNR.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_BEZPRSNR_VALUEQMODEColumn)

            ' C01FELD contributes seven columns: the shared five plus VALUE1 and VALUE2, inserted
            ' after VALUE.
            _C01FELD_VALUEColumn = New ModelColumn(Of String, String)("C01FELD_VALUE", C01FELD.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_C01FELD_VALUEColumn)

            _C01FELD_VALUE1Column = New ModelColumn(Of String, String)("C01FELD_VALUE1", C01FELD.VALUE1Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_C01FELD_VALUE1Column)

            _C01FELD_VALUE2Column = New ModelColumn(Of String, String)("C01FELD_VALUE2", C01FELD.VALUE2Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_C01FELD_VALUE2Column)

            _C01FELD_VALUEDBColumn = New ModelColumn(Of String, String)("C01FELD_VALUEDB", C01FELD.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_C01FELD_VALUEDBColumn)

            _C01FELD_VALUEFICColumn = New ModelColumn(Of String, String)("C01FELD_VALUEFIC", C01FELD.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_C01FELD_VALUEFICColumn)

            _C01FELD_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("C01FELD_VALUEINFOCONDPARAM", C01FELD.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_C01FELD_VALUEINFOCONDPARAMColumn)

            _C01FELD_VALUEQMODEColumn = New ModelColumn(Of String, String)("C01FELD_VALUEQMODE", C01FELD.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_C01FELD_VALUEQMODEColumn)

            ' C01FELD2 has the same seven-column shape as C01FELD. It reads from its own table
            ' object, so all its names carry the C01FELD2_ prefix and never clash with the
            ' C01FELD_ names.
            _C01FELD2_VALUEColumn = New ModelColumn(Of String, String)("C01FELD2_VALUE", C01FELD2.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_C01FELD2_VALUEColumn)

            _C01FELD2_VALUE1Column = New ModelColumn(Of String, String)("C01FELD2_VALUE1", C01FELD2.VALUE1Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_C01FELD2_VALUE1Column)

            _C01FELD2_VALUE2Column = New ModelColumn(Of String, String)("C01FELD2_VALUE2", C01FELD2.VALUE2Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_C01FELD2_VALUE2Column)

            _C01FELD2_VALUEDBColumn = New ModelColumn(Of String, String)("C01FELD2_VALUEDB", C01FELD2.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_C01FELD2_VALUEDBColumn)

            _C01FELD2_VALUEFICColumn = New ModelColumn(Of String, String)("C01FELD2_VALUEFIC", C01FELD2.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_C01FELD2_VALUEFICColumn)

            _C01FELD2_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("C01FELD2_VALUEINFOCONDPARAM", C01FELD2.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_C01FELD2_VALUEINFOCONDPARAMColumn)

            _C01FELD2_VALUEQMODEColumn = New ModelColumn(Of String, String)("C01FELD2_VALUEQMODE", C01FELD2.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_C01FELD2_VALUEQMODEColumn)

            ' EMPFNAMEPOSTID has the five shared columns only, like the other ID tables.
            _EMPFNAMEPOSTID_VALUEColumn = New ModelColumn(Of String, String)("EMPFNAMEPOSTID_VALUE", EMPFNAMEPOSTID.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_EMPFNAMEPOSTID_VALUEColumn)

            _EMPFNAMEPOSTID_VALUEDBColumn = New ModelColumn(Of String, String)("EMPFNAMEPOSTID_VALUEDB", EMPFNAMEPOSTID.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_EMPFNAMEPOSTID_VALUEDBColumn)

            _EMPFNAMEPOSTID_VALUEFICColumn = New ModelColumn(Of String, String)("EMPFNAMEPOSTID_VALUEFIC", EMPFNAMEPOSTID.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_EMPFNAMEPOSTID_VALUEFICColumn)

            _EMPFNAMEPOSTID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("EMPFNAMEPOSTID_VALUEINFOCONDPARAM", EMPFNAMEPOSTID.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_EMPFNAMEPOSTID_VALUEINFOCONDPARAMColumn)

            _EMPFNAMEPOSTID_VALUEQMODEColumn = New ModelColumn(Of String, String)("EMPFNAMEPOSTID_VALUEQMODE", EMPFNAMEPOSTID.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_EMPFNAMEPOSTID_VALUEQMODEColumn)

            ' EMPFNAMEPOSTNR adds VALUE1, giving six columns. This matches the ID and NR pattern
            ' seen with BEZPRS.
            _EMPFNAMEPOSTNR_VALUEColumn = New ModelColumn(Of String, String)("EMPFNAMEPOSTNR_VALUE", EMPFNAMEPOSTNR.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_EMPFNAMEPOSTNR_VALUEColumn)

            _EMPFNAMEPOSTNR_VALUE1Column = New ModelColumn(Of String, String)("EMPFNAMEPOSTNR_VALUE1", EMPFNAMEPOSTNR.VALUE1Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_EMPFNAMEPOSTNR_VALUE1Column)

            _EMPFNAMEPOSTNR_VALUEDBColumn = New ModelColumn(Of String, String)("EMPFNAMEPOSTNR_VALUEDB", EMPFNAMEPOSTNR.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_EMPFNAMEPOSTNR_VALUEDBColumn)

            _EMPFNAMEPOSTNR_VALUEFICColumn = New ModelColumn(Of String, String)("EMPFNAMEPOSTNR_VALUEFIC", EMPFNAMEPOSTNR.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_EMPFNAMEPOSTNR_VALUEFICColumn)

            _EMPFNAMEPOSTNR_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("EMPFNAMEPOSTNR_VALUEINFOCONDPARAM", EMPFNAMEPOSTNR.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_EMPFNAMEPOSTNR_VALUEINFOCONDPARAMColumn)

            _EMPFNAMEPOSTNR_VALUEQMODEColumn = New ModelColumn(Of String, String)("EMPFNAMEPOSTNR_VALUEQMODE", EMPFNAMEPOSTNR.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_EMPFNAMEPOSTNR_VALUEQMODEColumn)

            ' ETID has no NR partner here, yet it still contributes a VALUE1 column, for six in
            ' total.
            _ETID_VALUEColumn = New ModelColumn(Of String, String)("ETID_VALUE", ETID.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ETID_VALUEColumn)

            _ETID_VALUE1Column = New ModelColumn(Of String, String)("ETID_VALUE1", ETID.VALUE1Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ETID_VALUE1Column)

            _ETID_VALUEDBColumn = New ModelColumn(Of String, String)("ETID_VALUEDB", ETID.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ETID_VALUEDBColumn)

            _ETID_VALUEFICColumn = New ModelColumn(Of String, String)("ETID_VALUEFIC", ETID.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ETID_VALUEFICColumn)

            _ETID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ETID_VALUEINFOCONDPARAM", ETID.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ETID_VALUEINFOCONDPARAMColumn)

            _ETID_VALUEQMODEColumn = New ModelColumn(Of String, String)("ETID_VALUEQMODE", ETID.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ETID_VALUEQMODEColumn)

            ' FRINST contributes ten columns, VALUE and VALUE1 to VALUE5 followed by the shared
            ' four. That is the largest group outside FRST.
            _FRINST_VALUEColumn = New ModelColumn(Of String, String)("FRINST_VALUE", FRINST.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FRINST_VALUEColumn)

            _FRINST_VALUE1Column = New ModelColumn(Of String, String)("FRINST_VALUE1", FRINST.VALUE1Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FRINST_VALUE1Column)

            _FRINST_VALUE2Column = New ModelColumn(Of String, String)("FRINST_VALUE2", FRINST.VALUE2Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FRINST_VALUE2Column)

            _FRINST_VALUE3Column = New ModelColumn(Of String, String)("FRINST_VALUE3", FRINST.VALUE3Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FRINST_VALUE3Column)

            ' This is the only Double column in the view and the only non-String column outside
            ' FRST. Its fourth argument is 0.0, which keeps the pattern of passing the type's zero
            ' value. Changing this column's type would also require changing both generic
            ' arguments and that literal.
            _FRINST_VALUE4Column = New ModelColumn(Of Double, Double)("FRINST_VALUE4", FRINST.VALUE4Column, Nothing, 0.0, New ModelColumnFilter() {})
            Columns.Add(_FRINST_VALUE4Column)

            _FRINST_VALUE5Column = New ModelColumn(Of String, String)("FRINST_VALUE5", FRINST.VALUE5Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FRINST_VALUE5Column)

            _FRINST_VALUEDBColumn = New ModelColumn(Of String, String)("FRINST_VALUEDB", FRINST.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FRINST_VALUEDBColumn)

            _FRINST_VALUEFICColumn = New ModelColumn(Of String, String)("FRINST_VALUEFIC", FRINST.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FRINST_VALUEFICColumn)

            _FRINST_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FRINST_VALUEINFOCONDPARAM", FRINST.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FRINST_VALUEINFOCONDPARAMColumn)

            _FRINST_VALUEQMODEColumn = New ModelColumn(Of String, String)("FRINST_VALUEQMODE", FRINST.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FRINST_VALUEQMODEColumn)

            ' GEGID is the third ID table with only the five shared columns.
            _GEGID_VALUEColumn = New ModelColumn(Of String, String)("GEGID_VALUE", GEGID.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_GEGID_VALUEColumn)

            _GEGID_VALUEDBColumn = New ModelColumn(Of String, String)("GEGID_VALUEDB", GEGID.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_GEGID_VALUEDBColumn)

            _GEGID_VALUEFICColumn = New ModelColumn(Of String, String)("GEGID_VALUEFIC", GEGID.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_GEGID_VALUEFICColumn)

            _GEGID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("GEGID_VALUEINFOCONDPARAM", GEGID.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_GEGID_VALUEINFOCONDPARAMColumn)

            _GEGID_VALUEQMODEColumn = New ModelColumn(Of String, String)("GEGID_VALUEQMODE", GEGID.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_GEGID_VALUEQMODEColumn)

            ' GEGNR adds VALUE1 after VALUE, completing the third ID and NR pair with the usual
            ' one-column difference.
            _GEGNR_VALUEColumn = New ModelColumn(Of String, String)("GEGNR_VALUE", GEGNR.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_GEGNR_VALUEColumn)

            _GEGNR_VALUE1Column = New ModelColumn(Of String, String)("GEGNR_VALUE1", GEGNR.VALUE1Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_GEGNR_VALUE1Column)

            _GEGNR_VALUEDBColumn = New ModelColumn(Of String, String)("GEGNR_VALUEDB", GEGNR.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_GEGNR_VALUEDBColumn)

            _GEGNR_VALUEFICColumn = New ModelColumn(Of String, String)("GEGNR_VALUEFIC", GEGNR.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_GEGNR_VALUEFICColumn)

            _GEGNR_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("GEGNR_VALUEINFOCONDPARAM", GEGNR.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_GEGNR_VALUEINFOCONDPARAMColumn)

            _GEGNR_VALUEQMODEColumn = New ModelColumn(Of String, String)("GEGNR_VALUEQMODE", GEGNR.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_GEGNR_VALUEQMODEColumn)

            ' HINWEIS contributes just the five shared columns.
            _HINWEIS_VALUEColumn = New ModelColumn(Of String, String)("HINWEIS_VALUE", HINWEIS.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_HINWEIS_VALUEColumn)

            _HINWEIS_VALUEDBColumn = New ModelColumn(Of String, String)("HINWEIS_VALUEDB", HINWEIS.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_HINWEIS_VALUEDBColumn)

            _HINWEIS_VALUEFICColumn = New ModelColumn(Of String, String)("HINWEIS_VALUEFIC", HINWEIS.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_HINWEIS_VALUEFICColumn)

            _HINWEIS_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("HINWEIS_VALUEINFOCONDPARAM", HINWEIS.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_HINWEIS_VALUEINFOCONDPARAMColumn)

            _HINWEIS_VALUEQMODEColumn = New ModelColumn(Of String, String)("HINWEIS_VALUEQMODE", HINWEIS.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_HINWEIS_VALUEQMODEColumn)

            ' TERSTA adds a VALUE1 column, so it contributes six columns, while TERTYP below
            ' contributes five.
            _TERSTA_VALUEColumn = New ModelColumn(Of String, String)("TERSTA_VALUE", TERSTA.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_TERSTA_VALUEColumn)

            _TERSTA_VALUE1Column = New ModelColumn(Of String, String)("TERSTA_VALUE1", TERSTA.VALUE1Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_TERSTA_VALUE1Column)

            _TERSTA_VALUEDBColumn = New ModelColumn(Of String, String)("TERSTA_VALUEDB", TERSTA.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_TERSTA_VALUEDBColumn)

            _TERSTA_VALUEFICColumn = New ModelColumn(Of String, String)("TERSTA_VALUEFIC", TERSTA.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_TERSTA_VALUEFICColumn)

            _TERSTA_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("TERSTA_VALUEINFOCONDPARAM", TERSTA.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_TERSTA_VALUEINFOCONDPARAMColumn)

            _TERSTA_VALUEQMODEColumn = New ModelColumn(Of String, String)("TERSTA_VALUEQMODE", TERSTA.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_TERSTA_VALUEQMODEColumn)

            ' TERTYP has only the five shared columns.
            _TERTYP_VALUEColumn = New ModelColumn(Of String, String)("TERTYP_VALUE", TERTYP.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_TERTYP_VALUEColumn)

            _TERTYP_VALUEDBColumn = New ModelColumn(Of String, String)("TERTYP_VALUEDB", TERTYP.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_TERTYP_VALUEDBColumn)

            _TERTYP_VALUEFICColumn = New ModelColumn(Of String, String)("TERTYP_VALUEFIC", TERTYP.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_TERTYP_VALUEFICColumn)

            _TERTYP_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("TERTYP_VALUEINFOCONDPARAM", TERTYP.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_TERTYP_VALUEINFOCONDPARAMColumn)

            _TERTYP_VALUEQMODEColumn = New ModelColumn(Of String, String)("TERTYP_VALUEQMODE", TERTYP.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_TERTYP_VALUEQMODEColumn)

            ' UZ is the last table and contributes eight columns: VALUE, VALUE1 to VALUE3, then
            ' the shared four.
            _UZ_VALUEColumn = New ModelColumn(Of String, String)("UZ_VALUE", UZ.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_UZ_VALUEColumn)

            _UZ_VALUE1Column = New ModelColumn(Of String, String)("UZ_VALUE1", UZ.VALUE1Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_UZ_VALUE1Column)

            _UZ_VALUE2Column = New ModelColumn(Of String, String)("UZ_VALUE2", UZ.VALUE2Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_UZ_VALUE2Column)

            _UZ_VALUE3Column = New ModelColumn(Of String, String)("UZ_VALUE3", UZ.VALUE3Column, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_UZ_VALUE3Column)

            _UZ_VALUEDBColumn = New ModelColumn(Of String, String)("UZ_VALUEDB", UZ.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_UZ_VALUEDBColumn)

            _UZ_VALUEFICColumn = New ModelColumn(Of String, String)("UZ_VALUEFIC", UZ.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_UZ_VALUEFICColumn)

            _UZ_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("UZ_VALUEINFOCONDPARAM", UZ.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_UZ_VALUEINFOCONDPARAMColumn)

            ' This is the 146th and final column built by this method. It is the 97th that comes
            ' from a table other than FRST.
            _UZ_VALUEQMODEColumn = New ModelColumn(Of String, String)("UZ_VALUEQMODE", UZ.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            ' Once this Add returns, every field assigned above holds its column and Columns has
            ' received all 146 of them in the order written here. An exception in any earlier
            ' constructor or Add call stops the sequence at that point.
            Columns.Add(_UZ_VALUEQMODEColumn)

        End Sub

    End Class

End Namespace
