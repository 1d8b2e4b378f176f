' Builds the column set of BV_ADRSBERView by wrapping columns of nine source tables kept in
' _tables as its own columns. CreateColumns overrides the ModelView hook. It first fetches each
' typed table object by its string key. Then, for every wrapped source column, it creates a
' ModelColumn, stores it in a matching backing field and appends it to Columns. Each view column
' is named by the table key, an underscore and the source column name without its Column suffix,
' so ADRSBER's VALUEDBColumn becomes ADRSBER_VALUEDB. _tables must already hold all nine keys when
' this method runs.
Imports ObroFen.Data
Imports ObroFen.Collections.Generic

Namespace BaseTypes.PW.AKTE
Partial Public Class BV_ADRSBERView

    Inherits ObroFen.Data.Specialized.ModelView

#Region "Column Creation Logic"
    ''' <summary>
    ''' Creates the columns.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' All nine table objects are resolved up front, before any column is built. Each string
        ' key is also the prefix of that table's view column names below, so a key and its names
        ' should be changed together to keep every view column traceable to its table.
        Dim tADRSANGBER As BV_ADRSBERView.ADRSANGBERTable = _tables.Value("ADRSANGBER")
        Dim tADRSAPBER As BV_ADRSBERView.ADRSAPBERTable = _tables.Value("ADRSAPBER")
        Dim tADRSBER As BV_ADRSBERView.ADRSBERTable = _tables.Value("ADRSBER")
        Dim tADRSFKTBER As BV_ADRSBERView.ADRSFKTBERTable = _tables.Value("ADRSFKTBER")
        Dim tADRSIDPABER As BV_ADRSBERView.ADRSIDPABERTable = _tables.Value("ADRSIDPABER")
        Dim tADRSPOSTARTBER As BV_ADRSBERView.ADRSPOSTARTBERTable = _tables.Value("ADRSPOSTARTBER")
        Dim tADRSRABER As BV_ADRSBERView.ADRSRABERTable = _tables.Value("ADRSRABER")
        Dim tADRSSZBER As BV_ADRSBERView.ADRSSZBERTable = _tables.Value("ADRSSZBER")
        ' This is the only key with an RT_ prefix, and its view columns keep that prefix:
        ' RT_ADRSKRZNAMEIDSBER plus VALUE gives RT_ADRSKRZNAMEIDSBER_VALUE.
        Dim tRT_ADRSKRZNAMEIDSBER As BV_ADRSBERView.RT_ADRSKRZNAMEIDSBERTable = _tables.Value("RT_ADRSKRZNAMEIDSBER")
        ' Each wrapped source column is handled as a group of five: the plain column followed by
        ' its DB, FIC, INFOCONDPARAM and QMODE companions, always in that order. Every ModelColumn
        ' here uses String for both type arguments, and its second constructor argument is the
        ' table column it wraps.
        Me._ADRSANGBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSANGBER_VALUE", tADRSANGBER.VALUEColumn)
        ' The field is assigned before Add, so the backing field and the Columns entry are the
        ' same instance. The order of the Add calls is the order in which the columns appear in
        ' Columns.
        Me.Columns.Add(_ADRSANGBER_VALUEColumn)
        Me._ADRSANGBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSANGBER_VALUEDB", tADRSANGBER.VALUEDBColumn)
        Me.Columns.Add(_ADRSANGBER_VALUEDBColumn)
        Me._ADRSANGBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSANGBER_VALUEFIC", tADRSANGBER.VALUEFICColumn)
        Me.Columns.Add(_ADRSANGBER_VALUEFICColumn)
        Me._ADRSANGBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSANGBER_VALUEINFOCONDPARAM", tADRSANGBER.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(_ADRSANGBER_VALUEINFOCONDPARAMColumn)
        Me._ADRSANGBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSANGBER_VALUEQMODE", tADRSANGBER.VALUEQMODEColumn)
        Me.Columns.Add(_ADRSANGBER_VALUEQMODEColumn)
        ' The ADRSAPBER group repeats the five-suffix pattern. If Columns was empty when the
        ' method began, the ADRSANGBER group has filled positions one to five, so ADRSAPBER_VALUE
        ' is the sixth entry.
        Me._ADRSAPBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSAPBER_VALUE", tADRSAPBER.VALUEColumn)
        Me.Columns.Add(_ADRSAPBER_VALUEColumn)
        Me._ADRSAPBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSAPBER_VALUEDB", tADRSAPBER.VALUEDBColumn)
        Me.Columns.Add(_ADRSAPBER_VALUEDBColumn)
        Me._ADRSAPBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSAPBER_VALUEFIC", tADRSAPBER.VALUEFICColumn)
        Me.Columns.Add(_ADRSAPBER_VALUEFICColumn)
        Me._ADRSAPBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSAPBER_VALUEINFOCONDPARAM", tADRSAPBER.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(_ADRSAPBER_VALUEINFOCONDPARAMColumn)
        Me._ADRSAPBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSAPBER_VALUEQMODE", tADRSAPBER.VALUEQMODEColumn)
        Me.Columns.Add(_ADRSAPBER_VALUEQMODEColumn)
        ' ADRSBER follows the same single VALUE group. Its five columns come after the ten from
        ' the two tables above, so they are entries eleven to fifteen in that case.
        Me._ADRSBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSBER_VALUE", tADRSBER.VALUEColumn)
        Me.Columns.Add(_ADRSBER_VALUEColumn)
        Me._ADRSBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSBER_VALUEDB", tADRSBER.VALUEDBColumn)
        Me.Columns.Add(_ADRSBER_VALUEDBColumn)
        Me._ADRSBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSBER_VALUEFIC", tADRSBER.VALUEFICColumn)
        Me.Columns.Add(_ADRSBER_VALUEFICColumn)
        Me._ADRSBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSBER_VALUEINFOCONDPARAM", tADRSBER.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(_ADRSBER_VALUEINFOCONDPARAMColumn)
        Me._ADRSBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSBER_VALUEQMODE", tADRSBER.VALUEQMODEColumn)
        Me.Columns.Add(_ADRSBER_VALUEQMODEColumn)
        ' ADRSFKTBER is one of two tables that contribute two groups, ID and then VALUE. That
        ' gives it ten view columns instead of five, and all ten read from the same tADRSFKTBER
        ' object.
        Me._ADRSFKTBER_IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSFKTBER_ID", tADRSFKTBER.IDColumn)
        Me.Columns.Add(_ADRSFKTBER_IDColumn)
        Me._ADRSFKTBER_IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSFKTBER_IDDB", tADRSFKTBER.IDDBColumn)
        Me.Columns.Add(_ADRSFKTBER_IDDBColumn)
        Me._ADRSFKTBER_IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSFKTBER_IDFIC", tADRSFKTBER.IDFICColumn)
        Me.Columns.Add(_ADRSFKTBER_IDFICColumn)
        Me._ADRSFKTBER_IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSFKTBER_IDINFOCONDPARAM", tADRSFKTBER.IDINFOCONDPARAMColumn)
        Me.Columns.Add(_ADRSFKTBER_IDINFOCONDPARAMColumn)
        Me._ADRSFKTBER_IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSFKTBER_IDQMODE", tADRSFKTBER.IDQMODEColumn)
        Me.Columns.Add(_ADRSFKTBER_IDQMODEColumn)
        ' The VALUE group of ADRSFKTBER starts here. It uses the same five suffixes as the ID
        ' group above, so ADRSFKTBER_VALUEQMODE pairs with ADRSFKTBER_IDQMODE.
        Me._ADRSFKTBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSFKTBER_VALUE", tADRSFKTBER.VALUEColumn)
        Me.Columns.Add(_ADRSFKTBER_VALUEColumn)
        Me._ADRSFKTBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSFKTBER_VALUEDB", tADRSFKTBER.VALUEDBColumn)
        Me.Columns.Add(_ADRSFKTBER_VALUEDBColumn)
        Me._ADRSFKTBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSFKTBER_VALUEFIC", tADRSFKTBER.VALUEFICColumn)
        Me.Columns.Add(_ADRSFKTBER_VALUEFICColumn)
        Me._ADRSFKTBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSFKTBER_VALUEINFOCONDPARAM", tADRSFKTBER.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(_ADRSFKTBER_VALUEINFOCONDPARAMColumn)
        Me._ADRSFKTBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSFKTBER_VALUEQMODE", tADRSFKTBER.VALUEQMODEColumn)
        Me.Columns.Add(_ADRSFKTBER_VALUEQMODEColumn)
        ' ADRSIDPABER is the second two-group table. Its ID group comes first, mirroring the order
        ' used for ADRSFKTBER.
        Me._ADRSIDPABER_IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSIDPABER_ID", tADRSIDPABER.IDColumn)
        Me.Columns.Add(_ADRSIDPABER_IDColumn)
        Me._ADRSIDPABER_IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSIDPABER_IDDB", tADRSIDPABER.IDDBColumn)
        Me.Columns.Add(_ADRSIDPABER_IDDBColumn)
        Me._ADRSIDPABER_IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSIDPABER_IDFIC", tADRSIDPABER.IDFICColumn)
        Me.Columns.Add(_ADRSIDPABER_IDFICColumn)
        Me._ADRSIDPABER_IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSIDPABER_IDINFOCONDPARAM", tADRSIDPABER.IDINFOCONDPARAMColumn)
        Me.Columns.Add(_ADRSIDPABER_IDINFOCONDPARAMColumn)
        Me._ADRSIDPABER_IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSIDPABER_IDQMODE", tADRSIDPABER.IDQMODEColumn)
        Me.Columns.Add(_ADRSIDPABER_IDQMODEColumn)
        ' The VALUE group of ADRSIDPABER completes that table's ten columns before the remaining
        ' single-group tables.
        Me._ADRSIDPABER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSIDPABER_VALUE", tADRSIDPABER.VALUEColumn)
        Me.Columns.Add(_ADRSIDPABER_VALUEColumn)
        Me._ADRSIDPABER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSIDPABER_VALUEDB", tADRSIDPABER.VALUEDBColumn)
        Me.Columns.Add(_ADRSIDPABER_VALUEDBColumn)
        Me._ADRSIDPABER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSIDPABER_VALUEFIC", tADRSIDPABER.VALUEFICColumn)
        Me.Columns.Add(_ADRSIDPABER_VALUEFICColumn)
        Me._ADRSIDPABER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSIDPABER_VALUEINFOCONDPARAM", tADRSIDPABER.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(_ADRSIDPABER_VALUEINFOCONDPARAMColumn)
        Me._ADRSIDPABER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSIDPABER_VALUEQMODE", tADRSIDPABER.VALUEQMODEColumn)
        Me.Columns.Add(_ADRSIDPABER_VALUEQMODEColumn)
        ' ADRSPOSTARTBER returns to the single VALUE group of five columns.
        Me._ADRSPOSTARTBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSPOSTARTBER_VALUE", tADRSPOSTARTBER.VALUEColumn)
        Me.Columns.Add(_ADRSPOSTARTBER_VALUEColumn)
        Me._ADRSPOSTARTBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSPOSTARTBER_VALUEDB", tADRSPOSTARTBER.VALUEDBColumn)
        Me.Columns.Add(_ADRSPOSTARTBER_VALUEDBColumn)
        Me._ADRSPOSTARTBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSPOSTARTBER_VALUEFIC", tADRSPOSTARTBER.VALUEFICColumn)
        Me.Columns.Add(_ADRSPOSTARTBER_VALUEFICColumn)
        Me._ADRSPOSTARTBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSPOSTARTBER_VALUEINFOCONDPARAM", tADRSPOSTARTBER.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(_ADRSPOSTARTBER_VALUEINFOCONDPARAMColumn)
        Me._ADRSPOSTARTBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSPOSTARTBER_VALUEQMODE", tADRSPOSTARTBER.VALUEQMODEColumn)
        Me.Columns.Add(_ADRSPOSTARTBER_VALUEQMODEColumn)
        ' ADRSRABER contributes its five VALUE-based columns in the standard suffix order.
        Me._ADRSRABER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSRABER_VALUE", tADRSRABER.VALUEColumn)
        Me.Columns.Add(_ADRSRABER_VALUEColumn)
        Me._ADRSRABER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSRABER_VALUEDB", tADRSRABER.VALUEDBColumn)
        Me.Columns.Add(_ADRSRABER_VALUEDBColumn)
        Me._ADRSRABER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSRABER_VALUEFIC", tADRSRABER.VALUEFICColumn)
        Me.Columns.Add(_ADRSRABER_VALUEFICColumn)
        Me._ADRSRABER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSRABER_VALUEINFOCONDPARAM", tADRSRABER.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(_ADRSRABER_VALUEINFOCONDPARAMColumn)
        Me._ADRSRABER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSRABER_VALUEQMODE", tADRSRABER.VALUEQMODEColumn)
        Me.Columns.Add(_ADRSRABER_VALUEQMODEColumn)
        ' ADRSSZBER is the last table without the RT_ prefix, again with one VALUE group of five.
        Me._ADRSSZBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSSZBER_VALUE", tADRSSZBER.VALUEColumn)
        Me.Columns.Add(_ADRSSZBER_VALUEColumn)
        Me._ADRSSZBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSSZBER_VALUEDB", tADRSSZBER.VALUEDBColumn)
        Me.Columns.Add(_ADRSSZBER_VALUEDBColumn)
        Me._ADRSSZBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSSZBER_VALUEFIC", tADRSSZBER.VALUEFICColumn)
        Me.Columns.Add(_ADRSSZBER_VALUEFICColumn)
        Me._ADRSSZBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSSZBER_VALUEINFOCONDPARAM", tADRSSZBER.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(_ADRSSZBER_VALUEINFOCONDPARAMColumn)
        Me._ADRSSZBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSSZBER_VALUEQMODE", tADRSSZBER.VALUEQMODEColumn)
        Me.Columns.Add(_ADRSSZBER_VALUEQMODEColumn)
        ' The final group wraps RT_ADRSKRZNAMEIDSBER. The view column names keep the full key,
        ' including RT_, as their prefix.
        Me._RT_ADRSKRZNAMEIDSBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_ADRSKRZNAMEIDSBER_VALUE", tRT_ADRSKRZNAMEIDSBER.VALUEColumn)
        Me.Columns.Add(_RT_ADRSKRZNAMEIDSBER_VALUEColumn)
        Me._RT_ADRSKRZNAMEIDSBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_ADRSKRZNAMEIDSBER_VALUEDB", tRT_ADRSKRZNAMEIDSBER.VALUEDBColumn)
        Me.Columns.Add(_RT_ADRSKRZNAMEIDSBER_VALUEDBColumn)
        Me._RT_ADRSKRZNAMEIDSBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_ADRSKRZNAMEIDSBER_VALUEFIC", tRT_ADRSKRZNAMEIDSBER.VALUEFICColumn)
        Me.Columns.Add(_RT_ADRSKRZNAMEIDSBER_VALUEFICColumn)
        Me._RT_ADRSKRZNAMEIDSBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_ADRSKRZNAMEIDSBER_VALUEINFOCONDPARAM", tRT_ADRSKRZNAMEIDSBER.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(_RT_ADRSKRZNAMEIDSBER_VALUEINFOCONDPARAMColumn)
        ' Totals: seven tables with one group each give 7 × 5 = 35 columns, and two tables with
        ' two groups give 2 × 10 = 20, so the method adds 55 columns. When a table or group is
        ' added, it needs its lookup above, five fields and five Add calls in the same suffix
        ' order.
        Me._RT_ADRSKRZNAMEIDSBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_ADRSKRZNAMEIDSBER_VALUEQMODE", tRT_ADRSKRZNAMEIDSBER.VALUEQMODEColumn)
        Me.Columns.Add(_RT_ADRSKRZNAMEIDSBER_VALUEQMODEColumn)
    End Sub
#End Region

End Class
End Namespace
