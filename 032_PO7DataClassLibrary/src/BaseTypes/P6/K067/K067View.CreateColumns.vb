' Builds the flat column list of the K067 model view. It takes seven source tables from the shared
' _tables lookup by key, then creates one ModelColumn for each exposed source column, stores it in
' a typed field and adds it to Columns. The K067 table supplies 23 columns first. Six lookup
' tables follow (ADRSID, AMTLVOLLM, FUNKTION, KSTNR, RANGKE, REINPKEY), for 60 columns in all.
' Each view column name is the table key, an underscore and the source column's name, so names
' stay distinct across tables that share field names such as VALUE. All seven tables must already
' be in _tables under exactly these keys when CreateColumns runs.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces

Namespace BaseTypes.P6.K067
Partial Public Class K067View
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' No column here depends on another, so entries can be moved or added on their own. Each new
    ''' entry only needs the matching table local fetched at the top.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' DirectCast performs no conversion. If the object stored under "K067" is not a K067Table,
        ' this line throws InvalidCastException before any column is created. The key string must
        ' match the one used when the table was placed in _tables.
        Dim tabK067 As K067Table = DirectCast(_tables.Value("K067"), K067Table)
        Dim tabADRSID As ADRSIDTable = DirectCast(_tables.Value("ADRSID"), ADRSIDTable)
        ' The AMTLVOLLM table type is nested inside AMTLVOLLMView, unlike the other six table
        ' types, so the cast has to name it through that view type.
        Dim tabAMTLVOLLM As AMTLVOLLMView.AMTLVOLLMTable = DirectCast(_tables.Value("AMTLVOLLM"), AMTLVOLLMView.AMTLVOLLMTable)
        Dim tabFUNKTION As FUNKTIONTable = DirectCast(_tables.Value("FUNKTION"), FUNKTIONTable)
        Dim tabKSTNR As KSTNRTable = DirectCast(_tables.Value("KSTNR"), KSTNRTable)
        Dim tabRANGKE As RANGKETable = DirectCast(_tables.Value("RANGKE"), RANGKETable)
        Dim tabREINPKEY As REINPKEYTable = DirectCast(_tables.Value("REINPKEY"), REINPKEYTable)

        ' Every column below follows one pattern. The first argument is the view's column name,
        ' built as table key plus underscore plus source name: here "K067_" + "BEAGRU" for
        ' BEAGRUColumn. The second argument is the source column it reads from. Both type
        ' arguments are the same type in every call in this method.
        _K067_BEAGRUColumn = New ModelColumn(Of String, String)("K067_BEAGRU", tabK067.BEAGRUColumn)
        Columns.Add(_K067_BEAGRUColumn)

        _K067_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("K067_BEZEICHNUNG", tabK067.BEZEICHNUNGColumn)
        Columns.Add(_K067_BEZEICHNUNGColumn)

        _K067_BÜROBEREICHColumn = New ModelColumn(Of String, String)("K067_BÜROBEREICH", tabK067.BÜROBEREICHColumn)
        Columns.Add(_K067_BÜROBEREICHColumn)

        ' Names containing Ä or Ü are plain VB identifiers, and the name strings must carry those
        ' characters exactly. "K067_DATUMAN1" would be a different name from "K067_DATUMÄN1", even
        ' though the source column reference would still compile.
        _K067_DATUMÄN1Column = New ModelColumn(Of DateTime, DateTime)("K067_DATUMÄN1", tabK067.DATUMÄN1Column)
        Columns.Add(_K067_DATUMÄN1Column)

        _K067_DATUMÄN2Column = New ModelColumn(Of DateTime, DateTime)("K067_DATUMÄN2", tabK067.DATUMÄN2Column)
        Columns.Add(_K067_DATUMÄN2Column)

        _K067_DATUMÄN3Column = New ModelColumn(Of DateTime, DateTime)("K067_DATUMÄN3", tabK067.DATUMÄN3Column)
        Columns.Add(_K067_DATUMÄN3Column)

        _K067_DATUMZUColumn = New ModelColumn(Of DateTime, DateTime)("K067_DATUMZU", tabK067.DATUMZUColumn)
        Columns.Add(_K067_DATUMZUColumn)

        ' ERLAUBTINC01 is the only column built with the four-argument constructor, passing
        ' Nothing and 0 after the source column. Every other column in this method uses the
        ' two-argument form.
        _K067_ERLAUBTINC01Column = New ModelColumn(Of Integer, Integer)("K067_ERLAUBTINC01", tabK067.ERLAUBTINC01Column, Nothing, 0)
        Columns.Add(_K067_ERLAUBTINC01Column)

        _K067_EXTERNIDColumn = New ModelColumn(Of String, String)("K067_EXTERNID", tabK067.EXTERNIDColumn)
        Columns.Add(_K067_EXTERNIDColumn)

        _K067_PKEYColumn = New ModelColumn(Of String, String)("K067_PKEY", tabK067.PKEYColumn)
        Columns.Add(_K067_PKEYColumn)

        _K067_RT_FIPACURRENCYBEZEICHNUNGColumn = New ModelColumn(Of String, String)("K067_RT_FIPACURRENCYBEZEICHNUNG", tabK067.RT_FIPACURRENCYBEZEICHNUNGColumn)
        Columns.Add(_K067_RT_FIPACURRENCYBEZEICHNUNGColumn)

        _K067_RT_FIPACURRENCYIDColumn = New ModelColumn(Of String, String)("K067_RT_FIPACURRENCYID", tabK067.RT_FIPACURRENCYIDColumn)
        Columns.Add(_K067_RT_FIPACURRENCYIDColumn)

        _K067_STANDORTColumn = New ModelColumn(Of String, String)("K067_STANDORT", tabK067.STANDORTColumn)
        Columns.Add(_K067_STANDORTColumn)

        _K067_STATUSColumn = New ModelColumn(Of String, String)("K067_STATUS", tabK067.STATUSColumn)
        Columns.Add(_K067_STATUSColumn)

        ' STUNDENSATZ1 to STUNDENSATZ4 are the only Decimal columns, just as DATUMÄN1 to DATUMÄN3
        ' and DATUMZU are the only DateTime ones. All remaining columns are String apart from the
        ' Integer ERLAUBTINC01.
        _K067_STUNDENSATZ1Column = New ModelColumn(Of Decimal, Decimal)("K067_STUNDENSATZ1", tabK067.STUNDENSATZ1Column)
        Columns.Add(_K067_STUNDENSATZ1Column)

        _K067_STUNDENSATZ2Column = New ModelColumn(Of Decimal, Decimal)("K067_STUNDENSATZ2", tabK067.STUNDENSATZ2Column)
        Columns.Add(_K067_STUNDENSATZ2Column)

        _K067_STUNDENSATZ3Column = New ModelColumn(Of Decimal, Decimal)("K067_STUNDENSATZ3", tabK067.STUNDENSATZ3Column)
        Columns.Add(_K067_STUNDENSATZ3Column)

        _K067_STUNDENSATZ4Column = New ModelColumn(Of Decimal, Decimal)("K067_STUNDENSATZ4", tabK067.STUNDENSATZ4Column)
        Columns.Add(_K067_STUNDENSATZ4Column)

        _K067_USERÄN1Column = New ModelColumn(Of String, String)("K067_USERÄN1", tabK067.USERÄN1Column)
        Columns.Add(_K067_USERÄN1Column)

        _K067_USERÄN2Column = New ModelColumn(Of String, String)("K067_USERÄN2", tabK067.USERÄN2Column)
        Columns.Add(_K067_USERÄN2Column)

        _K067_USERÄN3Column = New ModelColumn(Of String, String)("K067_USERÄN3", tabK067.USERÄN3Column)
        Columns.Add(_K067_USERÄN3Column)

        _K067_USERZUColumn = New ModelColumn(Of String, String)("K067_USERZU", tabK067.USERZUColumn)
        Columns.Add(_K067_USERZUColumn)

        _K067_VERTRETERColumn = New ModelColumn(Of String, String)("K067_VERTRETER", tabK067.VERTRETERColumn)
        Columns.Add(_K067_VERTRETERColumn)

        ' From here on, the columns come from the lookup tables. ADRSID, FUNKTION, KSTNR and
        ' RANGKE each contribute the same five String suffixes: VALUE, VALUEDB, VALUEFIC,
        ' VALUEINFOCONDPARAM and VALUEQMODE. Only the table-key prefix keeps names such as
        ' ADRSID_VALUE and FUNKTION_VALUE apart.
        _ADRSID_VALUEColumn = New ModelColumn(Of String, String)("ADRSID_VALUE", tabADRSID.VALUEColumn)
        Columns.Add(_ADRSID_VALUEColumn)

        _ADRSID_VALUEDBColumn = New ModelColumn(Of String, String)("ADRSID_VALUEDB", tabADRSID.VALUEDBColumn)
        Columns.Add(_ADRSID_VALUEDBColumn)

        _ADRSID_VALUEFICColumn = New ModelColumn(Of String, String)("ADRSID_VALUEFIC", tabADRSID.VALUEFICColumn)
        Columns.Add(_ADRSID_VALUEFICColumn)

        _ADRSID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ADRSID_VALUEINFOCONDPARAM", tabADRSID.VALUEINFOCONDPARAMColumn)
        Columns.Add(_ADRSID_VALUEINFOCONDPARAMColumn)

        _ADRSID_VALUEQMODEColumn = New ModelColumn(Of String, String)("ADRSID_VALUEQMODE", tabADRSID.VALUEQMODEColumn)
        Columns.Add(_ADRSID_VALUEQMODEColumn)

        ' AMTLVOLLM contributes that five-suffix set twice, once based on ID and once on VALUE,
        ' giving ten columns.
        _AMTLVOLLM_IDColumn = New ModelColumn(Of String, String)("AMTLVOLLM_ID", tabAMTLVOLLM.IDColumn)
        Columns.Add(_AMTLVOLLM_IDColumn)

        _AMTLVOLLM_IDDBColumn = New ModelColumn(Of String, String)("AMTLVOLLM_IDDB", tabAMTLVOLLM.IDDBColumn)
        Columns.Add(_AMTLVOLLM_IDDBColumn)

        _AMTLVOLLM_IDFICColumn = New ModelColumn(Of String, String)("AMTLVOLLM_IDFIC", tabAMTLVOLLM.IDFICColumn)
        Columns.Add(_AMTLVOLLM_IDFICColumn)

        _AMTLVOLLM_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("AMTLVOLLM_IDINFOCONDPARAM", tabAMTLVOLLM.IDINFOCONDPARAMColumn)
        Columns.Add(_AMTLVOLLM_IDINFOCONDPARAMColumn)

        _AMTLVOLLM_IDQMODEColumn = New ModelColumn(Of String, String)("AMTLVOLLM_IDQMODE", tabAMTLVOLLM.IDQMODEColumn)
        Columns.Add(_AMTLVOLLM_IDQMODEColumn)

        ' This second AMTLVOLLM group repeats the suffix set on VALUE. AMTLVOLLM_VALUE would clash
        ' with the ID group only if the prefix or base name were dropped.
        _AMTLVOLLM_VALUEColumn = New ModelColumn(Of String, String)("AMTLVOLLM_VALUE", tabAMTLVOLLM.VALUEColumn)
        Columns.Add(_AMTLVOLLM_VALUEColumn)

        _AMTLVOLLM_VALUEDBColumn = New ModelColumn(Of String, String)("AMTLVOLLM_VALUEDB", tabAMTLVOLLM.VALUEDBColumn)
        Columns.Add(_AMTLVOLLM_VALUEDBColumn)

        _AMTLVOLLM_VALUEFICColumn = New ModelColumn(Of String, String)("AMTLVOLLM_VALUEFIC", tabAMTLVOLLM.VALUEFICColumn)
        Columns.Add(_AMTLVOLLM_VALUEFICColumn)

        _AMTLVOLLM_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("AMTLVOLLM_VALUEINFOCONDPARAM", tabAMTLVOLLM.VALUEINFOCONDPARAMColumn)
        Columns.Add(_AMTLVOLLM_VALUEINFOCONDPARAMColumn)

        _AMTLVOLLM_VALUEQMODEColumn = New ModelColumn(Of String, String)("AMTLVOLLM_VALUEQMODE", tabAMTLVOLLM.VALUEQMODEColumn)
        Columns.Add(_AMTLVOLLM_VALUEQMODEColumn)

        _FUNKTION_VALUEColumn = New ModelColumn(Of String, String)("FUNKTION_VALUE", tabFUNKTION.VALUEColumn)
        Columns.Add(_FUNKTION_VALUEColumn)

        _FUNKTION_VALUEDBColumn = New ModelColumn(Of String, String)("FUNKTION_VALUEDB", tabFUNKTION.VALUEDBColumn)
        Columns.Add(_FUNKTION_VALUEDBColumn)

        _FUNKTION_VALUEFICColumn = New ModelColumn(Of String, String)("FUNKTION_VALUEFIC", tabFUNKTION.VALUEFICColumn)
        Columns.Add(_FUNKTION_VALUEFICColumn)

        _FUNKTION_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FUNKTION_VALUEINFOCONDPARAM", tabFUNKTION.VALUEINFOCONDPARAMColumn)
        Columns.Add(_FUNKTION_VALUEINFOCONDPARAMColumn)

        _FUNKTION_VALUEQMODEColumn = New ModelColumn(Of String, String)("FUNKTION_VALUEQMODE", tabFUNKTION.VALUEQMODEColumn)
        Columns.Add(_FUNKTION_VALUEQMODEColumn)

        _KSTNR_VALUEColumn = New ModelColumn(Of String, String)("KSTNR_VALUE", tabKSTNR.VALUEColumn)
        Columns.Add(_KSTNR_VALUEColumn)

        _KSTNR_VALUEDBColumn = New ModelColumn(Of String, String)("KSTNR_VALUEDB", tabKSTNR.VALUEDBColumn)
        Columns.Add(_KSTNR_VALUEDBColumn)

        _KSTNR_VALUEFICColumn = New ModelColumn(Of String, String)("KSTNR_VALUEFIC", tabKSTNR.VALUEFICColumn)
        Columns.Add(_KSTNR_VALUEFICColumn)

        _KSTNR_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("KSTNR_VALUEINFOCONDPARAM", tabKSTNR.VALUEINFOCONDPARAMColumn)
        Columns.Add(_KSTNR_VALUEINFOCONDPARAMColumn)

        _KSTNR_VALUEQMODEColumn = New ModelColumn(Of String, String)("KSTNR_VALUEQMODE", tabKSTNR.VALUEQMODEColumn)
        Columns.Add(_KSTNR_VALUEQMODEColumn)

        _RANGKE_VALUEColumn = New ModelColumn(Of String, String)("RANGKE_VALUE", tabRANGKE.VALUEColumn)
        Columns.Add(_RANGKE_VALUEColumn)

        _RANGKE_VALUEDBColumn = New ModelColumn(Of String, String)("RANGKE_VALUEDB", tabRANGKE.VALUEDBColumn)
        Columns.Add(_RANGKE_VALUEDBColumn)

        _RANGKE_VALUEFICColumn = New ModelColumn(Of String, String)("RANGKE_VALUEFIC", tabRANGKE.VALUEFICColumn)
        Columns.Add(_RANGKE_VALUEFICColumn)

        _RANGKE_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RANGKE_VALUEINFOCONDPARAM", tabRANGKE.VALUEINFOCONDPARAMColumn)
        Columns.Add(_RANGKE_VALUEINFOCONDPARAMColumn)

        _RANGKE_VALUEQMODEColumn = New ModelColumn(Of String, String)("RANGKE_VALUEQMODE", tabRANGKE.VALUEQMODEColumn)
        Columns.Add(_RANGKE_VALUEQMODEColumn)

        ' REINPKEY adds VALUE1 and VALUE2 to the usual five, giving seven columns. The totals are
        ' 23 from K067 plus 5 + 10 + 5 + 5 + 5 + 7 from the lookup tables, which makes the 60
        ' columns this method adds.
        _REINPKEY_VALUEColumn = New ModelColumn(Of String, String)("REINPKEY_VALUE", tabREINPKEY.VALUEColumn)
        Columns.Add(_REINPKEY_VALUEColumn)

        _REINPKEY_VALUE1Column = New ModelColumn(Of String, String)("REINPKEY_VALUE1", tabREINPKEY.VALUE1Column)
        Columns.Add(_REINPKEY_VALUE1Column)

        _REINPKEY_VALUE2Column = New ModelColumn(Of String, String)("REINPKEY_VALUE2", tabREINPKEY.VALUE2Column)
        Columns.Add(_REINPKEY_VALUE2Column)

        _REINPKEY_VALUEDBColumn = New ModelColumn(Of String, String)("REINPKEY_VALUEDB", tabREINPKEY.VALUEDBColumn)
        Columns.Add(_REINPKEY_VALUEDBColumn)

        _REINPKEY_VALUEFICColumn = New ModelColumn(Of String, String)("REINPKEY_VALUEFIC", tabREINPKEY.VALUEFICColumn)
        Columns.Add(_REINPKEY_VALUEFICColumn)

        _REINPKEY_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("REINPKEY_VALUEINFOCONDPARAM", tabREINPKEY.VALUEINFOCONDPARAMColumn)
        Columns.Add(_REINPKEY_VALUEINFOCONDPARAMColumn)

        _REINPKEY_VALUEQMODEColumn = New ModelColumn(Of String, String)("REINPKEY_VALUEQMODE", tabREINPKEY.VALUEQMODEColumn)
        ' This is the last column. If any earlier cast or constructor throws, the method stops at
        ' that point: fields and entries after it are not set by this call.
        Columns.Add(_REINPKEY_VALUEQMODEColumn)

    End Sub

End Class
End Namespace
