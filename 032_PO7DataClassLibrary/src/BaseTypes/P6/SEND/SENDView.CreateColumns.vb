' Builds the column set of SENDView by binding one typed model column to each chosen column of
' seven source tables: the SEND table and the tables keyed ADRS, LEADINGDOC, PARENT, RICHTUNG,
' STATUS and VIA. CreateColumns looks up each table in _tables.Value by its string key and casts
' it to its concrete table class. For every bound source column it then creates a ModelColumn,
' keeps it in a backing field and appends it to the inherited Columns collection. Each view column
' name is the table key, an underscore and the source column name without its Column suffix, so
' names stay distinct across tables that share column names such as VALUE. The method adds 58
' columns in all.
Namespace BaseTypes.P6.SEND


  Partial Public Class SENDView
    Inherits Global.ObroFen.Data.Specialized.ModelView

#Region "CreateColumns"

    ''' <summary>
    ''' Overrides the base hook so that the view's columns come from this fixed list. Every table
    ''' key used below must be present in _tables with the matching table type, because each lookup
    ''' result is cast before it is used.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      ' DirectCast does no conversion. If the entry under "SEND" is not a SENDTable, an
      ' InvalidCastException is thrown here and no column of this view is created. The same holds
      ' for the six casts that follow.
      Dim tSEND = DirectCast(_tables.Value("SEND"), SENDTable)
      Dim tADRS = DirectCast(_tables.Value("ADRS"), ADRSTable)
      Dim tLEADINGDOC = DirectCast(_tables.Value("LEADINGDOC"), LEADINGDOCTable)
      Dim tPARENT = DirectCast(_tables.Value("PARENT"), PARENTTable)
      Dim tRICHTUNG = DirectCast(_tables.Value("RICHTUNG"), RICHTUNGTable)
      Dim tSTATUS = DirectCast(_tables.Value("STATUS"), STATUSTable)
      ' All seven tables are resolved before the first Columns.Add, so a wrong entry makes the
      ' method fail before the Columns collection is touched rather than partway through it.
      Dim tVIA = DirectCast(_tables.Value("VIA"), VIATable)

      ' The field and the Columns entry refer to the same ModelColumn instance, so code that reads
      ' the field sees the object the view holds. Both type arguments are String here, as for
      ' every text column in this method.
      _SEND_BEZEICHNUNGColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("SEND_BEZEICHNUNG", tSEND.BEZEICHNUNGColumn)
      Columns.Add(_SEND_BEZEICHNUNGColumn)

      ' Six SEND columns use Date for both type arguments: the three DATUMÄN columns, DATUMSEND,
      ' DATUMZU and STATUSDATUM. The other seven SEND columns use String.
      _SEND_DATUMÄN1Column = New Global.ObroFen.Data.Generic.ModelColumn(Of Date, Date)("SEND_DATUMÄN1", tSEND.DATUMÄN1Column)
      Columns.Add(_SEND_DATUMÄN1Column)

      _SEND_DATUMÄN2Column = New Global.ObroFen.Data.Generic.ModelColumn(Of Date, Date)("SEND_DATUMÄN2", tSEND.DATUMÄN2Column)
      Columns.Add(_SEND_DATUMÄN2Column)

      _SEND_DATUMÄN3Column = New Global.ObroFen.Data.Generic.ModelColumn(Of Date, Date)("SEND_DATUMÄN3", tSEND.DATUMÄN3Column)
      Columns.Add(_SEND_DATUMÄN3Column)

      _SEND_DATUMSENDColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Date, Date)("SEND_DATUMSEND", tSEND.DATUMSENDColumn)
      Columns.Add(_SEND_DATUMSENDColumn)

      _SEND_DATUMZUColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Date, Date)("SEND_DATUMZU", tSEND.DATUMZUColumn)
      Columns.Add(_SEND_DATUMZUColumn)

      ' An example of the naming rule: tSEND.PKEYColumn becomes "SEND_PKEY", which is the key
      ' "SEND", then "_", then "PKEY".
      _SEND_PKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("SEND_PKEY", tSEND.PKEYColumn)
      Columns.Add(_SEND_PKEYColumn)

      _SEND_SENDNRColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("SEND_SENDNR", tSEND.SENDNRColumn)
      Columns.Add(_SEND_SENDNRColumn)

      _SEND_STATUSDATUMColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Date, Date)("SEND_STATUSDATUM", tSEND.STATUSDATUMColumn)
      Columns.Add(_SEND_STATUSDATUMColumn)

      _SEND_USERÄN1Column = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("SEND_USERÄN1", tSEND.USERÄN1Column)
      Columns.Add(_SEND_USERÄN1Column)

      _SEND_USERÄN2Column = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("SEND_USERÄN2", tSEND.USERÄN2Column)
      Columns.Add(_SEND_USERÄN2Column)

      _SEND_USERÄN3Column = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("SEND_USERÄN3", tSEND.USERÄN3Column)
      Columns.Add(_SEND_USERÄN3Column)

      _SEND_USERZUColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("SEND_USERZU", tSEND.USERZUColumn)
      Columns.Add(_SEND_USERZUColumn)

      ' ADRS, LEADINGDOC and PARENT each contribute the same five String columns: VALUE, VALUEDB,
      ' VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE. The table prefix is what keeps "ADRS_VALUE"
      ' apart from "PARENT_VALUE".
      _ADRS_VALUEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRS_VALUE", tADRS.VALUEColumn)
      Columns.Add(_ADRS_VALUEColumn)

      _ADRS_VALUEDBColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRS_VALUEDB", tADRS.VALUEDBColumn)
      Columns.Add(_ADRS_VALUEDBColumn)

      _ADRS_VALUEFICColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRS_VALUEFIC", tADRS.VALUEFICColumn)
      Columns.Add(_ADRS_VALUEFICColumn)

      _ADRS_VALUEINFOCONDPARAMColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRS_VALUEINFOCONDPARAM", tADRS.VALUEINFOCONDPARAMColumn)
      Columns.Add(_ADRS_VALUEINFOCONDPARAMColumn)

      _ADRS_VALUEQMODEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRS_VALUEQMODE", tADRS.VALUEQMODEColumn)
      Columns.Add(_ADRS_VALUEQMODEColumn)

      ' LEADINGDOC follows the same five-column pattern as ADRS. Only the key prefix and the
      ' source table change.
      _LEADINGDOC_VALUEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("LEADINGDOC_VALUE", tLEADINGDOC.VALUEColumn)
      Columns.Add(_LEADINGDOC_VALUEColumn)

      _LEADINGDOC_VALUEDBColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("LEADINGDOC_VALUEDB", tLEADINGDOC.VALUEDBColumn)
      Columns.Add(_LEADINGDOC_VALUEDBColumn)

      _LEADINGDOC_VALUEFICColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("LEADINGDOC_VALUEFIC", tLEADINGDOC.VALUEFICColumn)
      Columns.Add(_LEADINGDOC_VALUEFICColumn)

      _LEADINGDOC_VALUEINFOCONDPARAMColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("LEADINGDOC_VALUEINFOCONDPARAM", tLEADINGDOC.VALUEINFOCONDPARAMColumn)
      Columns.Add(_LEADINGDOC_VALUEINFOCONDPARAMColumn)

      _LEADINGDOC_VALUEQMODEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("LEADINGDOC_VALUEQMODE", tLEADINGDOC.VALUEQMODEColumn)
      Columns.Add(_LEADINGDOC_VALUEQMODEColumn)

      ' PARENT is the last of the three tables with five columns each, which brings the count so
      ' far to 28: 13 from SEND plus 3 times 5.
      _PARENT_VALUEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("PARENT_VALUE", tPARENT.VALUEColumn)
      Columns.Add(_PARENT_VALUEColumn)

      _PARENT_VALUEDBColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("PARENT_VALUEDB", tPARENT.VALUEDBColumn)
      Columns.Add(_PARENT_VALUEDBColumn)

      _PARENT_VALUEFICColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("PARENT_VALUEFIC", tPARENT.VALUEFICColumn)
      Columns.Add(_PARENT_VALUEFICColumn)

      _PARENT_VALUEINFOCONDPARAMColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("PARENT_VALUEINFOCONDPARAM", tPARENT.VALUEINFOCONDPARAMColumn)
      Columns.Add(_PARENT_VALUEINFOCONDPARAMColumn)

      _PARENT_VALUEQMODEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("PARENT_VALUEQMODE", tPARENT.VALUEQMODEColumn)
      Columns.Add(_PARENT_VALUEQMODEColumn)

      ' RICHTUNG, STATUS and VIA each contribute ten String columns in this order: VALUE, VALUE1
      ' to VALUE5, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE.
      _RICHTUNG_VALUEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("RICHTUNG_VALUE", tRICHTUNG.VALUEColumn)
      Columns.Add(_RICHTUNG_VALUEColumn)

      ' In this view, the numbered columns VALUE1 to VALUE5 are bound only for RICHTUNG, STATUS
      ' and VIA. ADRS, LEADINGDOC and PARENT stop at the five unnumbered columns.
      _RICHTUNG_VALUE1Column = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("RICHTUNG_VALUE1", tRICHTUNG.VALUE1Column)
      Columns.Add(_RICHTUNG_VALUE1Column)

      _RICHTUNG_VALUE2Column = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("RICHTUNG_VALUE2", tRICHTUNG.VALUE2Column)
      Columns.Add(_RICHTUNG_VALUE2Column)

      _RICHTUNG_VALUE3Column = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("RICHTUNG_VALUE3", tRICHTUNG.VALUE3Column)
      Columns.Add(_RICHTUNG_VALUE3Column)

      _RICHTUNG_VALUE4Column = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("RICHTUNG_VALUE4", tRICHTUNG.VALUE4Column)
      Columns.Add(_RICHTUNG_VALUE4Column)

      _RICHTUNG_VALUE5Column = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("RICHTUNG_VALUE5", tRICHTUNG.VALUE5Column)
      Columns.Add(_RICHTUNG_VALUE5Column)

      _RICHTUNG_VALUEDBColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("RICHTUNG_VALUEDB", tRICHTUNG.VALUEDBColumn)
      Columns.Add(_RICHTUNG_VALUEDBColumn)

      _RICHTUNG_VALUEFICColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("RICHTUNG_VALUEFIC", tRICHTUNG.VALUEFICColumn)
      Columns.Add(_RICHTUNG_VALUEFICColumn)

      _RICHTUNG_VALUEINFOCONDPARAMColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("RICHTUNG_VALUEINFOCONDPARAM", tRICHTUNG.VALUEINFOCONDPARAMColumn)
      Columns.Add(_RICHTUNG_VALUEINFOCONDPARAMColumn)

      _RICHTUNG_VALUEQMODEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("RICHTUNG_VALUEQMODE", tRICHTUNG.VALUEQMODEColumn)
      Columns.Add(_RICHTUNG_VALUEQMODEColumn)

      ' These columns come from the table keyed "STATUS". They are separate from SEND_STATUSDATUM,
      ' which is a Date column bound to the SEND table itself.
      _STATUS_VALUEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("STATUS_VALUE", tSTATUS.VALUEColumn)
      Columns.Add(_STATUS_VALUEColumn)

      _STATUS_VALUE1Column = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("STATUS_VALUE1", tSTATUS.VALUE1Column)
      Columns.Add(_STATUS_VALUE1Column)

      _STATUS_VALUE2Column = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("STATUS_VALUE2", tSTATUS.VALUE2Column)
      Columns.Add(_STATUS_VALUE2Column)

      _STATUS_VALUE3Column = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("STATUS_VALUE3", tSTATUS.VALUE3Column)
      Columns.Add(_STATUS_VALUE3Column)

      _STATUS_VALUE4Column = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("STATUS_VALUE4", tSTATUS.VALUE4Column)
      Columns.Add(_STATUS_VALUE4Column)

      _STATUS_VALUE5Column = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("STATUS_VALUE5", tSTATUS.VALUE5Column)
      Columns.Add(_STATUS_VALUE5Column)

      _STATUS_VALUEDBColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("STATUS_VALUEDB", tSTATUS.VALUEDBColumn)
      Columns.Add(_STATUS_VALUEDBColumn)

      _STATUS_VALUEFICColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("STATUS_VALUEFIC", tSTATUS.VALUEFICColumn)
      Columns.Add(_STATUS_VALUEFICColumn)

      _STATUS_VALUEINFOCONDPARAMColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("STATUS_VALUEINFOCONDPARAM", tSTATUS.VALUEINFOCONDPARAMColumn)
      Columns.Add(_STATUS_VALUEINFOCONDPARAMColumn)

      _STATUS_VALUEQMODEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("STATUS_VALUEQMODE", tSTATUS.VALUEQMODEColumn)
      Columns.Add(_STATUS_VALUEQMODEColumn)

      ' VIA is the last table bound. A column from any other table would need its own lookup and
      ' cast among those at the top of the method, since only the seven table variables declared
      ' there are in scope.
      _VIA_VALUEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("VIA_VALUE", tVIA.VALUEColumn)
      Columns.Add(_VIA_VALUEColumn)

      _VIA_VALUE1Column = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("VIA_VALUE1", tVIA.VALUE1Column)
      Columns.Add(_VIA_VALUE1Column)

      _VIA_VALUE2Column = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("VIA_VALUE2", tVIA.VALUE2Column)
      Columns.Add(_VIA_VALUE2Column)

      _VIA_VALUE3Column = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("VIA_VALUE3", tVIA.VALUE3Column)
      Columns.Add(_VIA_VALUE3Column)

      _VIA_VALUE4Column = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("VIA_VALUE4", tVIA.VALUE4Column)
      Columns.Add(_VIA_VALUE4Column)

      _VIA_VALUE5Column = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("VIA_VALUE5", tVIA.VALUE5Column)
      Columns.Add(_VIA_VALUE5Column)

      _VIA_VALUEDBColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("VIA_VALUEDB", tVIA.VALUEDBColumn)
      Columns.Add(_VIA_VALUEDBColumn)

      _VIA_VALUEFICColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("VIA_VALUEFIC", tVIA.VALUEFICColumn)
      Columns.Add(_VIA_VALUEFICColumn)

      _VIA_VALUEINFOCONDPARAMColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("VIA_VALUEINFOCONDPARAM", tVIA.VALUEINFOCONDPARAMColumn)
      Columns.Add(_VIA_VALUEINFOCONDPARAMColumn)

      ' This is the last of the 58 columns: 13 from SEND, 5 each from ADRS, LEADINGDOC and PARENT,
      ' and 10 each from RICHTUNG, STATUS and VIA.
      _VIA_VALUEQMODEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("VIA_VALUEQMODE", tVIA.VALUEQMODEColumn)
      Columns.Add(_VIA_VALUEQMODEColumn)

    End Sub

#End Region

  End Class

End Namespace
