' Builds the column list of the BV_BTRCODEIDBERView model view by overriding CreateColumns. The
' method first takes thirteen table objects out of _tables by key. Then, for each source column,
' it makes a ModelColumn(Of String, String), stores it in a field of the view and appends it to
' Columns. Each view column is named by joining the source table name and the source column name.
' Eleven tables supply five columns each (a base column plus FIC, QMODE, INFOCONDPARAM and DB
' variants), and ABRCODEIDBER and UIDBEAIDBER add VALUE1, which gives 67 columns in all.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PO7DataClassLibrary.BaseTypes.P6.TAXA

Namespace BaseTypes.P6.TAXA

    Partial Public Class BV_BTRCODEIDBERView
        Inherits ObroFen.Data.Specialized.ModelView

#Region " Model definition "
        ''' <summary>
        ''' creating columns
        ''' </summary>
        Protected Overrides Sub CreateColumns()

            ' get tables
            Dim te_BV As BV_BTRCODEIDBERView.BV_BTRCODEIDBERTable = _tables("BV_BTRCODEIDBER")
            ' Each lookup is assigned to a variable of one nested table type, so the object under
            ' that key must convert to that type or the assignment fails at run time. A key that
            ' yields Nothing fails later instead, at the first column property read from that
            ' variable.
            Dim te_BB As BV_BTRCODEIDBERView.BTRCODEIDBERTable = _tables("BTRCODEIDBER")
            ' te_Code reads the ABRCODEIDBER entry and supplies six columns below, one more than
            ' most tables, because VALUE1Column is also read from it.
            Dim te_Code As BV_BTRCODEIDBERView.ABRCODEIDBERTable = _tables("ABRCODEIDBER")
            Dim te_Fak As BV_BTRCODEIDBERView.FAKTORIDBERTable = _tables("FAKTORIDBER")
            ' te_FBTR and te_FSL come from separate keys and separate nested types, although the
            ' same five column properties are read from both.
            Dim te_FBTR As BV_BTRCODEIDBERView.FREMDWBTRIDBERTable = _tables("FREMDWBTRIDBER")
            Dim te_FSL As BV_BTRCODEIDBERView.FREMDWSLIDBERTable = _tables("FREMDWSLIDBER")
            ' te_ID holds the IDCODEIDBER table, which is not the source of BV_BTRCODEIDBER_ID;
            ' that column comes from te_BV.IDColumn.
            Dim te_ID As BV_BTRCODEIDBERView.IDCODEIDBERTable = _tables("IDCODEIDBER")
            Dim te_RGW As BV_BTRCODEIDBERView.RGWBTRIDBERTable = _tables("RGWBTRIDBER")
            ' te_UID reads the UIDBEAIDBER entry and, like te_Code, supplies a sixth VALUE1
            ' column.
            Dim te_UID As BV_BTRCODEIDBERView.UIDBEAIDBERTable = _tables("UIDBEAIDBER")
            ' te_WFVE holds the WFAKTORNACHEUROIDBER table and te_WFNA holds WFAKTORVONEUROIDBER,
            ' so check the declared type rather than the abbreviation to know which table a
            ' variable refers to.
            Dim te_WFVE As BV_BTRCODEIDBERView.WFAKTORNACHEUROIDBERTable = _tables("WFAKTORNACHEUROIDBER")
            Dim te_WFNA As BV_BTRCODEIDBERView.WFAKTORVONEUROIDBERTable = _tables("WFAKTORVONEUROIDBER")
            ' Likewise, te_WKVE holds WKURSNACHEUROIDBER and te_WKNA holds WKURSVONEUROIDBER; the
            ' column names below follow the table type, not the variable name.
            Dim te_WKVE As BV_BTRCODEIDBERView.WKURSNACHEUROIDBERTable = _tables("WKURSNACHEUROIDBER")
            ' The string keys must match exactly the keys under which the tables were stored in
            ' _tables; renaming one side alone breaks this method before any column is created.
            Dim te_WKNA As BV_BTRCODEIDBERView.WKURSVONEUROIDBERTable = _tables("WKURSVONEUROIDBER")

            ' BV_BTRCODEIDBER_ID
            _BV_BTRCODEIDBER_IDColumn = New ModelColumn(Of String, String)("BV_BTRCODEIDBER_ID", te_BV.IDColumn)
            ' The view-level name puts the source table name, BV_BTRCODEIDBER, in front of the
            ' source column name. For this table the base column is ID rather than VALUE, so its
            ' five names end in ID, IDFIC, IDQMODE, IDINFOCONDPARAM and IDDB.
            Columns.Add(_BV_BTRCODEIDBER_IDColumn)

            ' BV_BTRCODEIDBER_IDFIC
            _BV_BTRCODEIDBER_IDFICColumn = New ModelColumn(Of String, String)("BV_BTRCODEIDBER_IDFIC", te_BV.IDFICColumn)
            ' The same te_BV object backs all five BV_BTRCODEIDBER columns; only the column
            ' property read from it changes from step to step.
            Columns.Add(_BV_BTRCODEIDBER_IDFICColumn)

            ' BV_BTRCODEIDBER_IDQMODE
            _BV_BTRCODEIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("BV_BTRCODEIDBER_IDQMODE", te_BV.IDQMODEColumn)
            ' FIC, QMODE, INFOCONDPARAM and DB are separate properties on each table object, so
            ' each variant becomes its own ModelColumn rather than something computed from the
            ' base column.
            Columns.Add(_BV_BTRCODEIDBER_IDQMODEColumn)

            ' BV_BTRCODEIDBER_IDINFOCONDPARAM
            _BV_BTRCODEIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BV_BTRCODEIDBER_IDINFOCONDPARAM", te_BV.IDINFOCONDPARAMColumn)
            Columns.Add(_BV_BTRCODEIDBER_IDINFOCONDPARAMColumn)

            ' BV_BTRCODEIDBER_IDDB
            _BV_BTRCODEIDBER_IDDBColumn = New ModelColumn(Of String, String)("BV_BTRCODEIDBER_IDDB", te_BV.IDDBColumn)
            ' Closes the BV group. Every later group repeats the same construct, assign and Add
            ' pattern on a VALUE base column, with only the table variable and the name prefix
            ' changing.
            Columns.Add(_BV_BTRCODEIDBER_IDDBColumn)

            ' BTRCODEIDBER_VALUE
            _BTRCODEIDBER_VALUEColumn = New ModelColumn(Of String, String)("BTRCODEIDBER_VALUE", te_BB.VALUEColumn)
            ' Naming example: te_BB.VALUEColumn becomes BTRCODEIDBER_VALUE, while
            ' te_Code.VALUEColumn below becomes ABRCODEIDBER_VALUE. The source column name VALUE
            ' appears in twelve tables but never clashes inside the view.
            Columns.Add(_BTRCODEIDBER_VALUEColumn)

            ' BTRCODEIDBER_VALUEFIC
            _BTRCODEIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("BTRCODEIDBER_VALUEFIC", te_BB.VALUEFICColumn)
            Columns.Add(_BTRCODEIDBER_VALUEFICColumn)

            ' BTRCODEIDBER_VALUEQMODE
            _BTRCODEIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("BTRCODEIDBER_VALUEQMODE", te_BB.VALUEQMODEColumn)
            ' The field is assigned before Add, so after this call the field and the Columns entry
            ' refer to the same ModelColumn instance.
            Columns.Add(_BTRCODEIDBER_VALUEQMODEColumn)

            ' BTRCODEIDBER_VALUEINFOCONDPARAM
            _BTRCODEIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BTRCODEIDBER_VALUEINFOCONDPARAM", te_BB.VALUEINFOCONDPARAMColumn)
            Columns.Add(_BTRCODEIDBER_VALUEINFOCONDPARAMColumn)

            ' BTRCODEIDBER_VALUEDB
            _BTRCODEIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("BTRCODEIDBER_VALUEDB", te_BB.VALUEDBColumn)
            Columns.Add(_BTRCODEIDBER_VALUEDBColumn)

            ' ABRCODEIDBER_VALUE
            _ABRCODEIDBER_VALUEColumn = New ModelColumn(Of String, String)("ABRCODEIDBER_VALUE", te_Code.VALUEColumn)
            ' te_Code comes from the ABRCODEIDBER key, so its columns take the ABRCODEIDBER
            ' prefix, not the local variable name.
            Columns.Add(_ABRCODEIDBER_VALUEColumn)

            ' ABRCODEIDBER_VALUEFIC
            _ABRCODEIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("ABRCODEIDBER_VALUEFIC", te_Code.VALUEFICColumn)
            Columns.Add(_ABRCODEIDBER_VALUEFICColumn)

            ' ABRCODEIDBER_VALUEQMODE
            _ABRCODEIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ABRCODEIDBER_VALUEQMODE", te_Code.VALUEQMODEColumn)
            Columns.Add(_ABRCODEIDBER_VALUEQMODEColumn)

            ' ABRCODEIDBER_VALUEINFOCONDPARAM
            _ABRCODEIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ABRCODEIDBER_VALUEINFOCONDPARAM", te_Code.VALUEINFOCONDPARAMColumn)
            Columns.Add(_ABRCODEIDBER_VALUEINFOCONDPARAMColumn)

            ' ABRCODEIDBER_VALUEDB
            _ABRCODEIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("ABRCODEIDBER_VALUEDB", te_Code.VALUEDBColumn)
            Columns.Add(_ABRCODEIDBER_VALUEDBColumn)

            ' ABRCODEIDBER_VALUE1
            _ABRCODEIDBER_VALUE1Column = New ModelColumn(Of String, String)("ABRCODEIDBER_VALUE1", te_Code.VALUE1Column)
            ' VALUE1 makes ABRCODEIDBER a six-column group. Only this table and UIDBEAIDBER have
            ' VALUE1Column read from them here.
            Columns.Add(_ABRCODEIDBER_VALUE1Column)

            ' FAKTORIDBER_VALUE
            _FAKTORIDBER_VALUEColumn = New ModelColumn(Of String, String)("FAKTORIDBER_VALUE", te_Fak.VALUEColumn)
            ' The FAKTORIDBER columns use the same String, String type arguments as every other
            ' column in this method, whatever the values hold.
            Columns.Add(_FAKTORIDBER_VALUEColumn)

            ' FAKTORIDBER_VALUEFIC
            _FAKTORIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("FAKTORIDBER_VALUEFIC", te_Fak.VALUEFICColumn)
            Columns.Add(_FAKTORIDBER_VALUEFICColumn)

            ' FAKTORIDBER_VALUEQMODE
            _FAKTORIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("FAKTORIDBER_VALUEQMODE", te_Fak.VALUEQMODEColumn)
            Columns.Add(_FAKTORIDBER_VALUEQMODEColumn)

            ' FAKTORIDBER_VALUEINFOCONDPARAM
            _FAKTORIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FAKTORIDBER_VALUEINFOCONDPARAM", te_Fak.VALUEINFOCONDPARAMColumn)
            Columns.Add(_FAKTORIDBER_VALUEINFOCONDPARAMColumn)

            ' FAKTORIDBER_VALUEDB
            _FAKTORIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("FAKTORIDBER_VALUEDB", te_Fak.VALUEDBColumn)
            ' The DB variant is the fifth column taken from each table and ends the group, except
            ' for ABRCODEIDBER and UIDBEAIDBER, whose groups end with VALUE1.
            Columns.Add(_FAKTORIDBER_VALUEDBColumn)

            ' FREMDWBTRIDBER_VALUE
            _FREMDWBTRIDBER_VALUEColumn = New ModelColumn(Of String, String)("FREMDWBTRIDBER_VALUE", te_FBTR.VALUEColumn)
            ' The first FREMDWBTRIDBER column; its prefix keeps it apart from the FREMDWSLIDBER
            ' group below, which reads the same property names from a different table.
            Columns.Add(_FREMDWBTRIDBER_VALUEColumn)

            ' FREMDWBTRIDBER_VALUEFIC
            _FREMDWBTRIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("FREMDWBTRIDBER_VALUEFIC", te_FBTR.VALUEFICColumn)
            Columns.Add(_FREMDWBTRIDBER_VALUEFICColumn)

            ' FREMDWBTRIDBER_VALUEQMODE
            _FREMDWBTRIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("FREMDWBTRIDBER_VALUEQMODE", te_FBTR.VALUEQMODEColumn)
            Columns.Add(_FREMDWBTRIDBER_VALUEQMODEColumn)

            ' FREMDWBTRIDBER_VALUEINFOCONDPARAM
            _FREMDWBTRIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FREMDWBTRIDBER_VALUEINFOCONDPARAM", te_FBTR.VALUEINFOCONDPARAMColumn)
            Columns.Add(_FREMDWBTRIDBER_VALUEINFOCONDPARAMColumn)

            ' FREMDWBTRIDBER_VALUEDB
            _FREMDWBTRIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("FREMDWBTRIDBER_VALUEDB", te_FBTR.VALUEDBColumn)
            Columns.Add(_FREMDWBTRIDBER_VALUEDBColumn)

            ' FREMDWSLIDBER_VALUE
            _FREMDWSLIDBER_VALUEColumn = New ModelColumn(Of String, String)("FREMDWSLIDBER_VALUE", te_FSL.VALUEColumn)
            ' FREMDWSLIDBER_VALUE comes from te_FSL. Swapping te_FBTR and te_FSL here would
            ' quietly bind these names to the other table's columns.
            Columns.Add(_FREMDWSLIDBER_VALUEColumn)

            ' FREMDWSLIDBER_VALUEFIC
            _FREMDWSLIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("FREMDWSLIDBER_VALUEFIC", te_FSL.VALUEFICColumn)
            Columns.Add(_FREMDWSLIDBER_VALUEFICColumn)

            ' FREMDWSLIDBER_VALUEQMODE
            _FREMDWSLIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("FREMDWSLIDBER_VALUEQMODE", te_FSL.VALUEQMODEColumn)
            Columns.Add(_FREMDWSLIDBER_VALUEQMODEColumn)

            ' FREMDWSLIDBER_VALUEINFOCONDPARAM
            _FREMDWSLIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FREMDWSLIDBER_VALUEINFOCONDPARAM", te_FSL.VALUEINFOCONDPARAMColumn)
            Columns.Add(_FREMDWSLIDBER_VALUEINFOCONDPARAMColumn)

            ' FREMDWSLIDBER_VALUEDB
            _FREMDWSLIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("FREMDWSLIDBER_VALUEDB", te_FSL.VALUEDBColumn)
            Columns.Add(_FREMDWSLIDBER_VALUEDBColumn)

            ' IDCODEIDBER_VALUE
            _IDCODEIDBER_VALUEColumn = New ModelColumn(Of String, String)("IDCODEIDBER_VALUE", te_ID.VALUEColumn)
            ' IDCODEIDBER_VALUE reads VALUEColumn of the IDCODEIDBER table and is separate from
            ' BV_BTRCODEIDBER_ID, which reads the IDColumn of the BV table.
            Columns.Add(_IDCODEIDBER_VALUEColumn)

            ' IDCODEIDBER_VALUEFIC
            _IDCODEIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("IDCODEIDBER_VALUEFIC", te_ID.VALUEFICColumn)
            Columns.Add(_IDCODEIDBER_VALUEFICColumn)

            ' IDCODEIDBER_VALUEQMODE
            _IDCODEIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("IDCODEIDBER_VALUEQMODE", te_ID.VALUEQMODEColumn)
            Columns.Add(_IDCODEIDBER_VALUEQMODEColumn)

            ' IDCODEIDBER_VALUEINFOCONDPARAM
            _IDCODEIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("IDCODEIDBER_VALUEINFOCONDPARAM", te_ID.VALUEINFOCONDPARAMColumn)
            Columns.Add(_IDCODEIDBER_VALUEINFOCONDPARAMColumn)

            ' IDCODEIDBER_VALUEDB
            _IDCODEIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("IDCODEIDBER_VALUEDB", te_ID.VALUEDBColumn)
            Columns.Add(_IDCODEIDBER_VALUEDBColumn)

            ' RGWBTRIDBER_VALUE
            _RGWBTRIDBER_VALUEColumn = New ModelColumn(Of String, String)("RGWBTRIDBER_VALUE", te_RGW.VALUEColumn)
            ' The RGWBTRIDBER group follows the standard five-column pattern from te_RGW.
            Columns.Add(_RGWBTRIDBER_VALUEColumn)

            ' RGWBTRIDBER_VALUEFIC
            _RGWBTRIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("RGWBTRIDBER_VALUEFIC", te_RGW.VALUEFICColumn)
            Columns.Add(_RGWBTRIDBER_VALUEFICColumn)

            ' RGWBTRIDBER_VALUEQMODE
            _RGWBTRIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("RGWBTRIDBER_VALUEQMODE", te_RGW.VALUEQMODEColumn)
            Columns.Add(_RGWBTRIDBER_VALUEQMODEColumn)

            ' RGWBTRIDBER_VALUEINFOCONDPARAM
            _RGWBTRIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RGWBTRIDBER_VALUEINFOCONDPARAM", te_RGW.VALUEINFOCONDPARAMColumn)
            Columns.Add(_RGWBTRIDBER_VALUEINFOCONDPARAMColumn)

            ' RGWBTRIDBER_VALUEDB
            _RGWBTRIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("RGWBTRIDBER_VALUEDB", te_RGW.VALUEDBColumn)
            Columns.Add(_RGWBTRIDBER_VALUEDBColumn)

            ' UIDBEAIDBER_VALUE
            _UIDBEAIDBER_VALUEColumn = New ModelColumn(Of String, String)("UIDBEAIDBER_VALUE", te_UID.VALUEColumn)
            ' UIDBEAIDBER_VALUE opens the second six-column group, built from te_UID.
            Columns.Add(_UIDBEAIDBER_VALUEColumn)

            ' UIDBEAIDBER_VALUEFIC
            _UIDBEAIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("UIDBEAIDBER_VALUEFIC", te_UID.VALUEFICColumn)
            Columns.Add(_UIDBEAIDBER_VALUEFICColumn)

            ' UIDBEAIDBER_VALUEQMODE
            _UIDBEAIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("UIDBEAIDBER_VALUEQMODE", te_UID.VALUEQMODEColumn)
            Columns.Add(_UIDBEAIDBER_VALUEQMODEColumn)

            ' UIDBEAIDBER_VALUEINFOCONDPARAM
            _UIDBEAIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("UIDBEAIDBER_VALUEINFOCONDPARAM", te_UID.VALUEINFOCONDPARAMColumn)
            Columns.Add(_UIDBEAIDBER_VALUEINFOCONDPARAMColumn)

            ' UIDBEAIDBER_VALUEDB
            _UIDBEAIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("UIDBEAIDBER_VALUEDB", te_UID.VALUEDBColumn)
            Columns.Add(_UIDBEAIDBER_VALUEDBColumn)

            ' UIDBEAIDBER_VALUE1
            _UIDBEAIDBER_VALUE1Column = New ModelColumn(Of String, String)("UIDBEAIDBER_VALUE1", te_UID.VALUE1Column)
            ' VALUE1 is the extra sixth column for UIDBEAIDBER, matching the extra
            ' ABRCODEIDBER_VALUE1 column above.
            Columns.Add(_UIDBEAIDBER_VALUE1Column)

            ' WFAKTORNACHEUROIDBER_VALUE
            _WFAKTORNACHEUROIDBER_VALUEColumn = New ModelColumn(Of String, String)("WFAKTORNACHEUROIDBER_VALUE", te_WFVE.VALUEColumn)
            ' The WFAKTORNACHEUROIDBER columns are built from te_WFVE, whose declared type is
            ' WFAKTORNACHEUROIDBERTable.
            Columns.Add(_WFAKTORNACHEUROIDBER_VALUEColumn)

            ' WFAKTORNACHEUROIDBER_VALUEFIC
            _WFAKTORNACHEUROIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("WFAKTORNACHEUROIDBER_VALUEFIC", te_WFVE.VALUEFICColumn)
            Columns.Add(_WFAKTORNACHEUROIDBER_VALUEFICColumn)

            ' WFAKTORNACHEUROIDBER_VALUEQMODE
            _WFAKTORNACHEUROIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("WFAKTORNACHEUROIDBER_VALUEQMODE", te_WFVE.VALUEQMODEColumn)
            Columns.Add(_WFAKTORNACHEUROIDBER_VALUEQMODEColumn)

            ' WFAKTORNACHEUROIDBER_VALUEINFOCONDPARAM
            _WFAKTORNACHEUROIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("WFAKTORNACHEUROIDBER_VALUEINFOCONDPARAM", te_WFVE.VALUEINFOCONDPARAMColumn)
            Columns.Add(_WFAKTORNACHEUROIDBER_VALUEINFOCONDPARAMColumn)

            ' WFAKTORNACHEUROIDBER_VALUEDB
            _WFAKTORNACHEUROIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("WFAKTORNACHEUROIDBER_VALUEDB", te_WFVE.VALUEDBColumn)
            Columns.Add(_WFAKTORNACHEUROIDBER_VALUEDBColumn)

            ' WFAKTORVONEUROIDBER_VALUE
            _WFAKTORVONEUROIDBER_VALUEColumn = New ModelColumn(Of String, String)("WFAKTORVONEUROIDBER_VALUE", te_WFNA.VALUEColumn)
            ' The WFAKTORVONEUROIDBER columns are built from te_WFNA, whose declared type is
            ' WFAKTORVONEUROIDBERTable.
            Columns.Add(_WFAKTORVONEUROIDBER_VALUEColumn)

            ' WFAKTORVONEUROIDBER_VALUEFIC
            _WFAKTORVONEUROIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("WFAKTORVONEUROIDBER_VALUEFIC", te_WFNA.VALUEFICColumn)
            Columns.Add(_WFAKTORVONEUROIDBER_VALUEFICColumn)

            ' WFAKTORVONEUROIDBER_VALUEQMODE
            _WFAKTORVONEUROIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("WFAKTORVONEUROIDBER_VALUEQMODE", te_WFNA.VALUEQMODEColumn)
            Columns.Add(_WFAKTORVONEUROIDBER_VALUEQMODEColumn)

            ' WFAKTORVONEUROIDBER_VALUEINFOCONDPARAM
            _WFAKTORVONEUROIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("WFAKTORVONEUROIDBER_VALUEINFOCONDPARAM", te_WFNA.VALUEINFOCONDPARAMColumn)
            Columns.Add(_WFAKTORVONEUROIDBER_VALUEINFOCONDPARAMColumn)

            ' WFAKTORVONEUROIDBER_VALUEDB
            _WFAKTORVONEUROIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("WFAKTORVONEUROIDBER_VALUEDB", te_WFNA.VALUEDBColumn)
            Columns.Add(_WFAKTORVONEUROIDBER_VALUEDBColumn)

            ' WKURSNACHEUROIDBER_VALUE
            _WKURSNACHEUROIDBER_VALUEColumn = New ModelColumn(Of String, String)("WKURSNACHEUROIDBER_VALUE", te_WKVE.VALUEColumn)
            ' The WKURSNACHEUROIDBER columns are built from te_WKVE, whose declared type is
            ' WKURSNACHEUROIDBERTable.
            Columns.Add(_WKURSNACHEUROIDBER_VALUEColumn)

            ' WKURSNACHEUROIDBER_VALUEFIC
            _WKURSNACHEUROIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("WKURSNACHEUROIDBER_VALUEFIC", te_WKVE.VALUEFICColumn)
            Columns.Add(_WKURSNACHEUROIDBER_VALUEFICColumn)

            ' WKURSNACHEUROIDBER_VALUEQMODE
            _WKURSNACHEUROIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("WKURSNACHEUROIDBER_VALUEQMODE", te_WKVE.VALUEQMODEColumn)
            Columns.Add(_WKURSNACHEUROIDBER_VALUEQMODEColumn)

            ' WKURSNACHEUROIDBER_VALUEINFOCONDPARAM
            _WKURSNACHEUROIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("WKURSNACHEUROIDBER_VALUEINFOCONDPARAM", te_WKVE.VALUEINFOCONDPARAMColumn)
            Columns.Add(_WKURSNACHEUROIDBER_VALUEINFOCONDPARAMColumn)

            ' WKURSNACHEUROIDBER_VALUEDB
            _WKURSNACHEUROIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("WKURSNACHEUROIDBER_VALUEDB", te_WKVE.VALUEDBColumn)
            Columns.Add(_WKURSNACHEUROIDBER_VALUEDBColumn)

            ' WKURSVONEUROIDBER_VALUE
            _WKURSVONEUROIDBER_VALUEColumn = New ModelColumn(Of String, String)("WKURSVONEUROIDBER_VALUE", te_WKNA.VALUEColumn)
            ' The WKURSVONEUROIDBER columns are built from te_WKNA, whose declared type is
            ' WKURSVONEUROIDBERTable.
            Columns.Add(_WKURSVONEUROIDBER_VALUEColumn)

            ' WKURSVONEUROIDBER_VALUEFIC
            _WKURSVONEUROIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("WKURSVONEUROIDBER_VALUEFIC", te_WKNA.VALUEFICColumn)
            Columns.Add(_WKURSVONEUROIDBER_VALUEFICColumn)

            ' WKURSVONEUROIDBER_VALUEQMODE
            _WKURSVONEUROIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("WKURSVONEUROIDBER_VALUEQMODE", te_WKNA.VALUEQMODEColumn)
            Columns.Add(_WKURSVONEUROIDBER_VALUEQMODEColumn)

            ' WKURSVONEUROIDBER_VALUEINFOCONDPARAM
            _WKURSVONEUROIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("WKURSVONEUROIDBER_VALUEINFOCONDPARAM", te_WKNA.VALUEINFOCONDPARAMColumn)
            Columns.Add(_WKURSVONEUROIDBER_VALUEINFOCONDPARAMColumn)

            ' WKURSVONEUROIDBER_VALUEDB
            _WKURSVONEUROIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("WKURSVONEUROIDBER_VALUEDB", te_WKNA.VALUEDBColumn)
            ' This is the final Add. Once it returns, all 67 fields set in this method refer to
            ' objects that are also in Columns: eleven groups of five plus two of six.
            Columns.Add(_WKURSVONEUROIDBER_VALUEDBColumn)

        End Sub ' CreateColumns
#End Region

    End Class 'BV_BTRCODEIDBERView

End Namespace
