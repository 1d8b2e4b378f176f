' Builds the column set of BV_ADRSBERView, a ModelView over nine tables that are fetched by key
' from _tables. CreateColumns first casts each table to its typed class. It then wraps selected
' source columns of each table in a string-to-string ModelColumn, stores that column in a field
' and adds it to MyBase.Columns. Tables are handled in a fixed order, and within each table the
' columns follow the same suffix order (base, DB, FIC, INFOCONDPARAM, QMODE), so the order of the
' added columns is fixed by this code. FKTBER and IDPABER supply an ID group before their VALUE
' group, while the other seven supply only a VALUE group, giving 55 columns in all.
Namespace BaseTypes.PW.AKTEFHG

    Partial Public Class BV_ADRSBERView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Runs top to bottom with no branches. All nine tables are fetched and cast first, then
        ''' the columns are created and added one at a time, each creation followed at once by its
        ''' Add.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' DirectCast does no conversion. If the stored entry is not an ADRSANGBERTable, it
            ' throws InvalidCastException here, and because all nine casts run before any Add,
            ' such a mismatch means this method has added nothing. If the entry is Nothing, the
            ' cast yields Nothing and the failure only appears as a NullReferenceException at the
            ' first column built from that table, after earlier groups have already been added.
            Dim angberTable As ADRSANGBERTable = DirectCast(_tables.Value("ADRSANGBER"), ADRSANGBERTable)
            Dim apberTable As ADRSAPBERTable = DirectCast(_tables.Value("ADRSAPBER"), ADRSAPBERTable)
            Dim berTable As ADRSBERTable = DirectCast(_tables.Value("ADRSBER"), ADRSBERTable)
            Dim fktberTable As ADRSFKTBERTable = DirectCast(_tables.Value("ADRSFKTBER"), ADRSFKTBERTable)
            Dim idpaberTable As ADRSIDPABERTable = DirectCast(_tables.Value("ADRSIDPABER"), ADRSIDPABERTable)
            Dim postartberTable As ADRSPOSTARTBERTable = DirectCast(_tables.Value("ADRSPOSTARTBER"), ADRSPOSTARTBERTable)
            Dim raberTable As ADRSRABERTable = DirectCast(_tables.Value("ADRSRABER"), ADRSRABERTable)
            Dim szberTable As ADRSSZBERTable = DirectCast(_tables.Value("ADRSSZBER"), ADRSSZBERTable)
            ' Unlike the other eight, this key and type carry the RT_ prefix, and that prefix is
            ' kept in the names of the columns built from it, for example
            ' RT_ADRSKRZNAMEIDSBER_VALUE.
            Dim krznameidsberTable As RT_ADRSKRZNAMEIDSBERTable = DirectCast(_tables.Value("RT_ADRSKRZNAMEIDSBER"), RT_ADRSKRZNAMEIDSBERTable)

            ' The name is the table key, an underscore and the source member without its Column
            ' suffix: key ADRSANGBER with angberTable.VALUEColumn gives ADRSANGBER_VALUE. The
            ' prefix keeps names distinct, since all nine tables expose a member called
            ' VALUEColumn. Every column in this method gets the same two Nothing arguments and its
            ' own new, empty ModelColumnFilter array, so no column here is given a filter.
            _ADRSANGBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSANGBER_VALUE", angberTable.VALUEColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            ' The field is set first and the same instance is then added, so the field and
            ' MyBase.Columns refer to one object. Replacing the column in only one of the two
            ' places would leave them pointing at different objects.
            MyBase.Columns.Add(_ADRSANGBER_VALUEColumn)
            _ADRSANGBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSANGBER_VALUEDB", angberTable.VALUEDBColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(_ADRSANGBER_VALUEDBColumn)
            _ADRSANGBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSANGBER_VALUEFIC", angberTable.VALUEFICColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(_ADRSANGBER_VALUEFICColumn)
            _ADRSANGBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSANGBER_VALUEINFOCONDPARAM", angberTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(_ADRSANGBER_VALUEINFOCONDPARAMColumn)
            _ADRSANGBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSANGBER_VALUEQMODE", angberTable.VALUEQMODEColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(_ADRSANGBER_VALUEQMODEColumn)

            ' The APBER group repeats the five-suffix pattern and becomes the sixth to tenth
            ' columns added by this method, because it follows the five ANGBER columns.
            _ADRSAPBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSAPBER_VALUE", apberTable.VALUEColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(_ADRSAPBER_VALUEColumn)
            _ADRSAPBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSAPBER_VALUEDB", apberTable.VALUEDBColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(_ADRSAPBER_VALUEDBColumn)
            _ADRSAPBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSAPBER_VALUEFIC", apberTable.VALUEFICColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(_ADRSAPBER_VALUEFICColumn)
            _ADRSAPBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSAPBER_VALUEINFOCONDPARAM", apberTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(_ADRSAPBER_VALUEINFOCONDPARAMColumn)
            _ADRSAPBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSAPBER_VALUEQMODE", apberTable.VALUEQMODEColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(_ADRSAPBER_VALUEQMODEColumn)

            ' The key ADRSBER is also the start of other keys such as ADRSANGBER, but the
            ' underscore after the full key keeps ADRSBER_VALUE apart from ADRSANGBER_VALUE. This
            ' group holds the 11th to 15th columns added.
            _ADRSBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSBER_VALUE", berTable.VALUEColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(_ADRSBER_VALUEColumn)
            _ADRSBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSBER_VALUEDB", berTable.VALUEDBColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(_ADRSBER_VALUEDBColumn)
            _ADRSBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSBER_VALUEFIC", berTable.VALUEFICColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(_ADRSBER_VALUEFICColumn)
            _ADRSBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSBER_VALUEINFOCONDPARAM", berTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(_ADRSBER_VALUEINFOCONDPARAMColumn)
            _ADRSBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSBER_VALUEQMODE", berTable.VALUEQMODEColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(_ADRSBER_VALUEQMODEColumn)

            ' FKTBER is one of the two tables that also supply an ID group. Its five ID columns
            ' (ID, IDDB, IDFIC, IDINFOCONDPARAM, IDQMODE) mirror the VALUE suffixes and come
            ' before the VALUE group, so this table contributes ten columns, the 16th to 25th
            ' added here.
            _ADRSFKTBER_IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSFKTBER_ID", fktberTable.IDColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(_ADRSFKTBER_IDColumn)
            _ADRSFKTBER_IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSFKTBER_IDDB", fktberTable.IDDBColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(_ADRSFKTBER_IDDBColumn)
            _ADRSFKTBER_IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSFKTBER_IDFIC", fktberTable.IDFICColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(_ADRSFKTBER_IDFICColumn)
            _ADRSFKTBER_IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSFKTBER_IDINFOCONDPARAM", fktberTable.IDINFOCONDPARAMColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(_ADRSFKTBER_IDINFOCONDPARAMColumn)
            _ADRSFKTBER_IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSFKTBER_IDQMODE", fktberTable.IDQMODEColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(_ADRSFKTBER_IDQMODEColumn)
            ' The VALUE group reads from the same fktberTable reference as the ID group above. ID
            ' and VALUE columns of one table share the ADRSFKTBER_ prefix and differ only in the
            ' base part of the name, for example ADRSFKTBER_IDDB and ADRSFKTBER_VALUEDB.
            _ADRSFKTBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSFKTBER_VALUE", fktberTable.VALUEColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(_ADRSFKTBER_VALUEColumn)
            _ADRSFKTBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSFKTBER_VALUEDB", fktberTable.VALUEDBColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(_ADRSFKTBER_VALUEDBColumn)
            _ADRSFKTBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSFKTBER_VALUEFIC", fktberTable.VALUEFICColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(_ADRSFKTBER_VALUEFICColumn)
            _ADRSFKTBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSFKTBER_VALUEINFOCONDPARAM", fktberTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(_ADRSFKTBER_VALUEINFOCONDPARAMColumn)
            _ADRSFKTBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSFKTBER_VALUEQMODE", fktberTable.VALUEQMODEColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(_ADRSFKTBER_VALUEQMODEColumn)

            ' IDPABER follows the same ID-then-VALUE layout as FKTBER and fills the 26th to 35th
            ' positions. Its names use the ADRSIDPABER_ prefix, so they cannot clash with the
            ' FKTBER ID columns even though the source members have the same names.
            _ADRSIDPABER_IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSIDPABER_ID", idpaberTable.IDColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(_ADRSIDPABER_IDColumn)
            _ADRSIDPABER_IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSIDPABER_IDDB", idpaberTable.IDDBColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(_ADRSIDPABER_IDDBColumn)
            _ADRSIDPABER_IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSIDPABER_IDFIC", idpaberTable.IDFICColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(_ADRSIDPABER_IDFICColumn)
            _ADRSIDPABER_IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSIDPABER_IDINFOCONDPARAM", idpaberTable.IDINFOCONDPARAMColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(_ADRSIDPABER_IDINFOCONDPARAMColumn)
            _ADRSIDPABER_IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSIDPABER_IDQMODE", idpaberTable.IDQMODEColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(_ADRSIDPABER_IDQMODEColumn)
            ' As in FKTBER, the VALUE group starts only after all five ID columns of this table
            ' have been added.
            _ADRSIDPABER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSIDPABER_VALUE", idpaberTable.VALUEColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(_ADRSIDPABER_VALUEColumn)
            _ADRSIDPABER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSIDPABER_VALUEDB", idpaberTable.VALUEDBColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(_ADRSIDPABER_VALUEDBColumn)
            _ADRSIDPABER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSIDPABER_VALUEFIC", idpaberTable.VALUEFICColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(_ADRSIDPABER_VALUEFICColumn)
            _ADRSIDPABER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSIDPABER_VALUEINFOCONDPARAM", idpaberTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(_ADRSIDPABER_VALUEINFOCONDPARAMColumn)
            _ADRSIDPABER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSIDPABER_VALUEQMODE", idpaberTable.VALUEQMODEColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(_ADRSIDPABER_VALUEQMODEColumn)

            ' POSTARTBER returns to the VALUE-only pattern and contributes the 36th to 40th
            ' columns.
            _ADRSPOSTARTBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSPOSTARTBER_VALUE", postartberTable.VALUEColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(_ADRSPOSTARTBER_VALUEColumn)
            _ADRSPOSTARTBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSPOSTARTBER_VALUEDB", postartberTable.VALUEDBColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(_ADRSPOSTARTBER_VALUEDBColumn)
            _ADRSPOSTARTBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSPOSTARTBER_VALUEFIC", postartberTable.VALUEFICColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(_ADRSPOSTARTBER_VALUEFICColumn)
            _ADRSPOSTARTBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSPOSTARTBER_VALUEINFOCONDPARAM", postartberTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(_ADRSPOSTARTBER_VALUEINFOCONDPARAMColumn)
            _ADRSPOSTARTBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSPOSTARTBER_VALUEQMODE", postartberTable.VALUEQMODEColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(_ADRSPOSTARTBER_VALUEQMODEColumn)

            ' RABER supplies the 41st to 45th columns, again only the five VALUE suffixes.
            _ADRSRABER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSRABER_VALUE", raberTable.VALUEColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(_ADRSRABER_VALUEColumn)
            _ADRSRABER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSRABER_VALUEDB", raberTable.VALUEDBColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(_ADRSRABER_VALUEDBColumn)
            _ADRSRABER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSRABER_VALUEFIC", raberTable.VALUEFICColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(_ADRSRABER_VALUEFICColumn)
            _ADRSRABER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSRABER_VALUEINFOCONDPARAM", raberTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(_ADRSRABER_VALUEINFOCONDPARAMColumn)
            _ADRSRABER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSRABER_VALUEQMODE", raberTable.VALUEQMODEColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(_ADRSRABER_VALUEQMODEColumn)

            ' SZBER supplies the 46th to 50th columns. Like every VALUE-only table here, it reads
            ' no ID members from its table object.
            _ADRSSZBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSSZBER_VALUE", szberTable.VALUEColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(_ADRSSZBER_VALUEColumn)
            _ADRSSZBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSSZBER_VALUEDB", szberTable.VALUEDBColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(_ADRSSZBER_VALUEDBColumn)
            _ADRSSZBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSSZBER_VALUEFIC", szberTable.VALUEFICColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(_ADRSSZBER_VALUEFICColumn)
            _ADRSSZBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSSZBER_VALUEINFOCONDPARAM", szberTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(_ADRSSZBER_VALUEINFOCONDPARAMColumn)
            _ADRSSZBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSSZBER_VALUEQMODE", szberTable.VALUEQMODEColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(_ADRSSZBER_VALUEQMODEColumn)

            ' The RT_ table is handled last and provides the 51st to 55th columns. Its names start
            ' with the full key, RT_ included, and not with ADRSKRZNAMEIDSBER alone.
            _RT_ADRSKRZNAMEIDSBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_ADRSKRZNAMEIDSBER_VALUE", krznameidsberTable.VALUEColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(_RT_ADRSKRZNAMEIDSBER_VALUEColumn)
            _RT_ADRSKRZNAMEIDSBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_ADRSKRZNAMEIDSBER_VALUEDB", krznameidsberTable.VALUEDBColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(_RT_ADRSKRZNAMEIDSBER_VALUEDBColumn)
            _RT_ADRSKRZNAMEIDSBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_ADRSKRZNAMEIDSBER_VALUEFIC", krznameidsberTable.VALUEFICColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(_RT_ADRSKRZNAMEIDSBER_VALUEFICColumn)
            _RT_ADRSKRZNAMEIDSBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_ADRSKRZNAMEIDSBER_VALUEINFOCONDPARAM", krznameidsberTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(_RT_ADRSKRZNAMEIDSBER_VALUEINFOCONDPARAMColumn)
            ' This is the last column added, bringing the total to 55. A column appended after
            ' this line leaves every earlier position unchanged, but one inserted earlier in the
            ' method shifts all the columns that follow it.
            _RT_ADRSKRZNAMEIDSBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_ADRSKRZNAMEIDSBER_VALUEQMODE", krznameidsberTable.VALUEQMODEColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(_RT_ADRSKRZNAMEIDSBER_VALUEQMODEColumn)
        End Sub

    End Class

End Namespace
