' Builds the flat column list of a model view out of eight source tables: FRMOST02, plus seven
' tables whose columns share a repeating VALUE, VALUEn, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and
' VALUEQMODE layout. CreateColumns first takes each table object out of the inherited _tables
' store by its string key. It then visits the column properties of each table in turn. For each
' one it creates a ModelColumn wrapper named "<table key>_<column name>", keeps it in its own
' field and appends it to the inherited Columns collection. _tables must already hold all eight
' keys, with matching table types, before this override runs.
Option Strict Off
Option Explicit On

Imports ObroFen
Imports ObroFen.Collections.Specialized
Imports ObroFen.Data
Imports ObroFen.Data.Exceptions
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports ObroFen.Model.Specialized
Imports PO7DataClassLibrary.Framework.WindowsBase.Core


Namespace BaseTypes.PS.FRMO

Partial Public Class FRMOST02View
    Inherits ObroFen.Data.Specialized.ModelView


#Region "Initialization"


    ''' <summary>
    ''' Works in two phases: all eight table lookups come first, then one create-and-add pair for
    ''' each source column, grouped by table in the same order the tables were fetched. If a lookup
    ''' throws, it does so before the first Columns.Add, so no partial set of columns is left behind
    ''' by this method.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' With Option Strict Off, the value from _tables.Value is converted to FRMOST02Table
        ' implicitly at run time. An entry of another type therefore throws InvalidCastException
        ' on this line instead of failing to compile. A Nothing entry passes the assignment and
        ' fails only at the first ...Column access below. The same holds for all eight lookups, so
        ' each key string must fit the declared type of its variable.
        Dim FRMOST02 As FRMOST02Table = _tables.Value("FRMOST02")
        Dim ADRS_CHKIDINTERNCOM As ADRS_CHKIDINTERNCOMTable = _tables.Value("ADRS_CHKIDINTERNCOM")
        Dim ADRS_COPYTORELA As ADRS_COPYTORELATable = _tables.Value("ADRS_COPYTORELA")
        ' ADRS_EMAIL is the smallest table here, along with ADRS_LOGINIDSBER. Both contribute only
        ' the unnumbered VALUE column and its four suffixed siblings.
        Dim ADRS_EMAIL As ADRS_EMAILTable = _tables.Value("ADRS_EMAIL")
        Dim ADRS_GROUPRELA As ADRS_GROUPRELATable = _tables.Value("ADRS_GROUPRELA")
        ' Unlike FRMOST02Table and the other top-level table types used here, this table and
        ' RELAFAML_DEFAULTIDBER are typed as classes nested inside ADRS_LOGINIDSBERView and
        ' RELAFAML_DEFAULTIDBERView. The wrapping code below treats them exactly like the others
        ' and reads the same kind of ...Column properties from them.
        Dim ADRS_LOGINIDSBER As ADRS_LOGINIDSBERView.ADRS_LOGINIDSBERTable = _tables.Value("ADRS_LOGINIDSBER")
        Dim KOMU_CHKIDLINK As KOMU_CHKIDLINKTable = _tables.Value("KOMU_CHKIDLINK")
        ' Nothing derives the column name prefixes below from these keys; each prefix is written
        ' out as its own string literal. Renaming a key in _tables therefore leaves every
        ' registered column name unchanged unless those literals are edited as well.
        Dim RELAFAML_DEFAULTIDBER As RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable = _tables.Value("RELAFAML_DEFAULTIDBER")

        'columns for table FRMOST02
        _FRMOST02_AKTE_SHOWLASTPROCESSSTATECOUNTColumn = New ModelColumn(Of Integer, Integer)("FRMOST02_AKTE_SHOWLASTPROCESSSTATECOUNT", FRMOST02.AKTE_SHOWLASTPROCESSSTATECOUNTColumn, Nothing, 0)
        ' The field is set before Columns.Add receives the same object, so the field already holds
        ' the new column when the collection sees it. This create-then-add pair repeats for all
        ' 110 columns in the method.
        Columns.Add(_FRMOST02_AKTE_SHOWLASTPROCESSSTATECOUNTColumn)
        ' ANWENDUNGSART is the only String column of FRMOST02. Like every column in this method,
        ' it passes Nothing as the third constructor argument. As a String column it also passes
        ' Nothing as the last one.
        _FRMOST02_ANWENDUNGSARTColumn = New ModelColumn(Of String, String)("FRMOST02_ANWENDUNGSART", FRMOST02.ANWENDUNGSARTColumn, Nothing, Nothing)
        Columns.Add(_FRMOST02_ANWENDUNGSARTColumn)
        ' Like FRMOST02_AKTE_SHOWLASTPROCESSSTATECOUNT above, this column uses Integer for both
        ' type arguments and 0 as its last argument. These two are the only non-String columns
        ' here. All 108 others are ModelColumn(Of String, String) with Nothing in that last
        ' position.
        _FRMOST02_KOMU_SENDMAILColumn = New ModelColumn(Of Integer, Integer)("FRMOST02_KOMU_SENDMAIL", FRMOST02.KOMU_SENDMAILColumn, Nothing, 0)
        Columns.Add(_FRMOST02_KOMU_SENDMAILColumn)

        ' Columns for table ADRS_CHKIDINTERNCOM
        _ADRS_CHKIDINTERNCOM_VALUEColumn = New ModelColumn(Of String, String)("ADRS_CHKIDINTERNCOM_VALUE",
           ADRS_CHKIDINTERNCOM.VALUEColumn, Nothing, Nothing)
        ' The registered name joins the table key and the column property name with an underscore:
        ' table "ADRS_CHKIDINTERNCOM" plus VALUEColumn gives "ADRS_CHKIDINTERNCOM_VALUE". The
        ' prefix keeps the names apart. ADRS_COPYTORELA, ADRS_EMAIL, ADRS_GROUPRELA,
        ' ADRS_LOGINIDSBER, KOMU_CHKIDLINK and RELAFAML_DEFAULTIDBER also expose a VALUEColumn,
        ' and without the prefix all seven would be registered as plain "VALUE".
        Columns.Add(_ADRS_CHKIDINTERNCOM_VALUEColumn)
        _ADRS_CHKIDINTERNCOM_VALUE1Column = New ModelColumn(Of String, String)("ADRS_CHKIDINTERNCOM_VALUE1",
           ADRS_CHKIDINTERNCOM.VALUE1Column, Nothing, Nothing)
        Columns.Add(_ADRS_CHKIDINTERNCOM_VALUE1Column)
        ' The numbered columns follow the text order of their names, not numeric order. VALUE1 is
        ' followed by VALUE10 through VALUE19, then VALUE2, VALUE20 through VALUE23, and finally
        ' VALUE3 through VALUE9. KOMU_CHKIDLINK further down repeats exactly this sequence.
        _ADRS_CHKIDINTERNCOM_VALUE10Column = New ModelColumn(Of String, String)("ADRS_CHKIDINTERNCOM_VALUE10",
           ADRS_CHKIDINTERNCOM.VALUE10Column, Nothing, Nothing)
        Columns.Add(_ADRS_CHKIDINTERNCOM_VALUE10Column)
        _ADRS_CHKIDINTERNCOM_VALUE11Column = New ModelColumn(Of String, String)("ADRS_CHKIDINTERNCOM_VALUE11",
           ADRS_CHKIDINTERNCOM.VALUE11Column, Nothing, Nothing)
        Columns.Add(_ADRS_CHKIDINTERNCOM_VALUE11Column)
        _ADRS_CHKIDINTERNCOM_VALUE12Column = New ModelColumn(Of String, String)("ADRS_CHKIDINTERNCOM_VALUE12",
           ADRS_CHKIDINTERNCOM.VALUE12Column, Nothing, Nothing)
        Columns.Add(_ADRS_CHKIDINTERNCOM_VALUE12Column)
        _ADRS_CHKIDINTERNCOM_VALUE13Column = New ModelColumn(Of String, String)("ADRS_CHKIDINTERNCOM_VALUE13",
           ADRS_CHKIDINTERNCOM.VALUE13Column, Nothing, Nothing)
        Columns.Add(_ADRS_CHKIDINTERNCOM_VALUE13Column)
        _ADRS_CHKIDINTERNCOM_VALUE14Column = New ModelColumn(Of String, String)("ADRS_CHKIDINTERNCOM_VALUE14",
           ADRS_CHKIDINTERNCOM.VALUE14Column, Nothing, Nothing)
        Columns.Add(_ADRS_CHKIDINTERNCOM_VALUE14Column)
        _ADRS_CHKIDINTERNCOM_VALUE15Column = New ModelColumn(Of String, String)("ADRS_CHKIDINTERNCOM_VALUE15",
           ADRS_CHKIDINTERNCOM.VALUE15Column, Nothing, Nothing)
        Columns.Add(_ADRS_CHKIDINTERNCOM_VALUE15Column)
        _ADRS_CHKIDINTERNCOM_VALUE16Column = New ModelColumn(Of String, String)("ADRS_CHKIDINTERNCOM_VALUE16",
           ADRS_CHKIDINTERNCOM.VALUE16Column, Nothing, Nothing)
        Columns.Add(_ADRS_CHKIDINTERNCOM_VALUE16Column)
        _ADRS_CHKIDINTERNCOM_VALUE17Column = New ModelColumn(Of String, String)("ADRS_CHKIDINTERNCOM_VALUE17",
           ADRS_CHKIDINTERNCOM.VALUE17Column, Nothing, Nothing)
        Columns.Add(_ADRS_CHKIDINTERNCOM_VALUE17Column)
        _ADRS_CHKIDINTERNCOM_VALUE18Column = New ModelColumn(Of String, String)("ADRS_CHKIDINTERNCOM_VALUE18",
           ADRS_CHKIDINTERNCOM.VALUE18Column, Nothing, Nothing)
        Columns.Add(_ADRS_CHKIDINTERNCOM_VALUE18Column)
        _ADRS_CHKIDINTERNCOM_VALUE19Column = New ModelColumn(Of String, String)("ADRS_CHKIDINTERNCOM_VALUE19",
           ADRS_CHKIDINTERNCOM.VALUE19Column, Nothing, Nothing)
        Columns.Add(_ADRS_CHKIDINTERNCOM_VALUE19Column)
        ' VALUE2 appears only here, after VALUE19, because "VALUE19" sorts before "VALUE2"
        ' character by character. By the same rule VALUE20 through VALUE23 follow immediately,
        ' ahead of VALUE3.
        _ADRS_CHKIDINTERNCOM_VALUE2Column = New ModelColumn(Of String, String)("ADRS_CHKIDINTERNCOM_VALUE2",
           ADRS_CHKIDINTERNCOM.VALUE2Column, Nothing, Nothing)
        Columns.Add(_ADRS_CHKIDINTERNCOM_VALUE2Column)
        _ADRS_CHKIDINTERNCOM_VALUE20Column = New ModelColumn(Of String, String)("ADRS_CHKIDINTERNCOM_VALUE20",
           ADRS_CHKIDINTERNCOM.VALUE20Column, Nothing, Nothing)
        Columns.Add(_ADRS_CHKIDINTERNCOM_VALUE20Column)
        _ADRS_CHKIDINTERNCOM_VALUE21Column = New ModelColumn(Of String, String)("ADRS_CHKIDINTERNCOM_VALUE21",
           ADRS_CHKIDINTERNCOM.VALUE21Column, Nothing, Nothing)
        Columns.Add(_ADRS_CHKIDINTERNCOM_VALUE21Column)
        _ADRS_CHKIDINTERNCOM_VALUE22Column = New ModelColumn(Of String, String)("ADRS_CHKIDINTERNCOM_VALUE22",
           ADRS_CHKIDINTERNCOM.VALUE22Column, Nothing, Nothing)
        Columns.Add(_ADRS_CHKIDINTERNCOM_VALUE22Column)
        _ADRS_CHKIDINTERNCOM_VALUE23Column = New ModelColumn(Of String, String)("ADRS_CHKIDINTERNCOM_VALUE23",
           ADRS_CHKIDINTERNCOM.VALUE23Column, Nothing, Nothing)
        Columns.Add(_ADRS_CHKIDINTERNCOM_VALUE23Column)
        ' VALUE3 through VALUE9 close the numbered run. Together with the unnumbered VALUE and
        ' VALUE1 to VALUE23, this table has 24 VALUE columns before the four suffixed ones.
        _ADRS_CHKIDINTERNCOM_VALUE3Column = New ModelColumn(Of String, String)("ADRS_CHKIDINTERNCOM_VALUE3",
           ADRS_CHKIDINTERNCOM.VALUE3Column, Nothing, Nothing)
        Columns.Add(_ADRS_CHKIDINTERNCOM_VALUE3Column)
        _ADRS_CHKIDINTERNCOM_VALUE4Column = New ModelColumn(Of String, String)("ADRS_CHKIDINTERNCOM_VALUE4",
           ADRS_CHKIDINTERNCOM.VALUE4Column, Nothing, Nothing)
        Columns.Add(_ADRS_CHKIDINTERNCOM_VALUE4Column)
        _ADRS_CHKIDINTERNCOM_VALUE5Column = New ModelColumn(Of String, String)("ADRS_CHKIDINTERNCOM_VALUE5",
           ADRS_CHKIDINTERNCOM.VALUE5Column, Nothing, Nothing)
        Columns.Add(_ADRS_CHKIDINTERNCOM_VALUE5Column)
        _ADRS_CHKIDINTERNCOM_VALUE6Column = New ModelColumn(Of String, String)("ADRS_CHKIDINTERNCOM_VALUE6",
           ADRS_CHKIDINTERNCOM.VALUE6Column, Nothing, Nothing)
        Columns.Add(_ADRS_CHKIDINTERNCOM_VALUE6Column)
        _ADRS_CHKIDINTERNCOM_VALUE7Column = New ModelColumn(Of String, String)("ADRS_CHKIDINTERNCOM_VALUE7",
           ADRS_CHKIDINTERNCOM.VALUE7Column, Nothing, Nothing)
        Columns.Add(_ADRS_CHKIDINTERNCOM_VALUE7Column)
        _ADRS_CHKIDINTERNCOM_VALUE8Column = New ModelColumn(Of String, String)("ADRS_CHKIDINTERNCOM_VALUE8",
           ADRS_CHKIDINTERNCOM.VALUE8Column, Nothing, Nothing)
        Columns.Add(_ADRS_CHKIDINTERNCOM_VALUE8Column)
        _ADRS_CHKIDINTERNCOM_VALUE9Column = New ModelColumn(Of String, String)("ADRS_CHKIDINTERNCOM_VALUE9",
           ADRS_CHKIDINTERNCOM.VALUE9Column, Nothing, Nothing)
        Columns.Add(_ADRS_CHKIDINTERNCOM_VALUE9Column)
        ' The last four columns of this table are VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and
        ' VALUEQMODE. The same four suffixes recur on every table except FRMOST02.
        ' RELAFAML_DEFAULTIDBER carries them twice, once on its ID family and once on its VALUE
        ' family.
        _ADRS_CHKIDINTERNCOM_VALUEDBColumn = New ModelColumn(Of String, String)("ADRS_CHKIDINTERNCOM_VALUEDB",
           ADRS_CHKIDINTERNCOM.VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_ADRS_CHKIDINTERNCOM_VALUEDBColumn)
        _ADRS_CHKIDINTERNCOM_VALUEFICColumn = New ModelColumn(Of String, String)("ADRS_CHKIDINTERNCOM_VALUEFIC",
           ADRS_CHKIDINTERNCOM.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_ADRS_CHKIDINTERNCOM_VALUEFICColumn)
        _ADRS_CHKIDINTERNCOM_VALUEINFOCONDPARAMColumn =
           New ModelColumn(Of String, String)("ADRS_CHKIDINTERNCOM_VALUEINFOCONDPARAM", ADRS_CHKIDINTERNCOM.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_ADRS_CHKIDINTERNCOM_VALUEINFOCONDPARAMColumn)
        _ADRS_CHKIDINTERNCOM_VALUEQMODEColumn = New ModelColumn(Of String, String)("ADRS_CHKIDINTERNCOM_VALUEQMODE",
           ADRS_CHKIDINTERNCOM.VALUEQMODEColumn, Nothing, Nothing)
        ' This Add completes ADRS_CHKIDINTERNCOM with 28 columns. It ties with KOMU_CHKIDLINK as
        ' the widest table in the view.
        Columns.Add(_ADRS_CHKIDINTERNCOM_VALUEQMODEColumn)

        ' Columns for table ADRS_COPYTORELA
        _ADRS_COPYTORELA_VALUEColumn = New ModelColumn(Of String, String)("ADRS_COPYTORELA_VALUE",
           ADRS_COPYTORELA.VALUEColumn, Nothing, Nothing)
        ' ADRS_COPYTORELA has a shorter run, VALUE1 to VALUE8, with no two-digit numbers. Text
        ' order and numeric order therefore coincide, and the block reads straight through. With
        ' VALUE and the four suffixed columns it totals 13 entries.
        Columns.Add(_ADRS_COPYTORELA_VALUEColumn)
        _ADRS_COPYTORELA_VALUE1Column = New ModelColumn(Of String, String)("ADRS_COPYTORELA_VALUE1",
           ADRS_COPYTORELA.VALUE1Column, Nothing, Nothing)
        Columns.Add(_ADRS_COPYTORELA_VALUE1Column)
        _ADRS_COPYTORELA_VALUE2Column = New ModelColumn(Of String, String)("ADRS_COPYTORELA_VALUE2",
           ADRS_COPYTORELA.VALUE2Column, Nothing, Nothing)
        Columns.Add(_ADRS_COPYTORELA_VALUE2Column)
        _ADRS_COPYTORELA_VALUE3Column = New ModelColumn(Of String, String)("ADRS_COPYTORELA_VALUE3",
           ADRS_COPYTORELA.VALUE3Column, Nothing, Nothing)
        Columns.Add(_ADRS_COPYTORELA_VALUE3Column)
        _ADRS_COPYTORELA_VALUE4Column = New ModelColumn(Of String, String)("ADRS_COPYTORELA_VALUE4",
           ADRS_COPYTORELA.VALUE4Column, Nothing, Nothing)
        Columns.Add(_ADRS_COPYTORELA_VALUE4Column)
        _ADRS_COPYTORELA_VALUE5Column = New ModelColumn(Of String, String)("ADRS_COPYTORELA_VALUE5",
           ADRS_COPYTORELA.VALUE5Column, Nothing, Nothing)
        Columns.Add(_ADRS_COPYTORELA_VALUE5Column)
        _ADRS_COPYTORELA_VALUE6Column = New ModelColumn(Of String, String)("ADRS_COPYTORELA_VALUE6",
           ADRS_COPYTORELA.VALUE6Column, Nothing, Nothing)
        Columns.Add(_ADRS_COPYTORELA_VALUE6Column)
        _ADRS_COPYTORELA_VALUE7Column = New ModelColumn(Of String, String)("ADRS_COPYTORELA_VALUE7",
           ADRS_COPYTORELA.VALUE7Column, Nothing, Nothing)
        Columns.Add(_ADRS_COPYTORELA_VALUE7Column)
        _ADRS_COPYTORELA_VALUE8Column = New ModelColumn(Of String, String)("ADRS_COPYTORELA_VALUE8",
           ADRS_COPYTORELA.VALUE8Column, Nothing, Nothing)
        Columns.Add(_ADRS_COPYTORELA_VALUE8Column)
        _ADRS_COPYTORELA_VALUEDBColumn = New ModelColumn(Of String, String)("ADRS_COPYTORELA_VALUEDB",
           ADRS_COPYTORELA.VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_ADRS_COPYTORELA_VALUEDBColumn)
        ' The suffixed columns of ADRS_COPYTORELA come in the same order as those of
        ' ADRS_CHKIDINTERNCOM: DB, FIC, INFOCONDPARAM, QMODE. That order holds in every table
        ' here, which makes it easy to compare the blocks line by line.
        _ADRS_COPYTORELA_VALUEFICColumn = New ModelColumn(Of String, String)("ADRS_COPYTORELA_VALUEFIC",
           ADRS_COPYTORELA.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_ADRS_COPYTORELA_VALUEFICColumn)
        _ADRS_COPYTORELA_VALUEINFOCONDPARAMColumn =
           New ModelColumn(Of String, String)("ADRS_COPYTORELA_VALUEINFOCONDPARAM", ADRS_COPYTORELA.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_ADRS_COPYTORELA_VALUEINFOCONDPARAMColumn)
        _ADRS_COPYTORELA_VALUEQMODEColumn = New ModelColumn(Of String, String)("ADRS_COPYTORELA_VALUEQMODE",
           ADRS_COPYTORELA.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_ADRS_COPYTORELA_VALUEQMODEColumn)

        ' Columns for table ADRS_EMAIL
        _ADRS_EMAIL_VALUEColumn = New ModelColumn(Of String, String)("ADRS_EMAIL_VALUE",
           ADRS_EMAIL.VALUEColumn, Nothing, Nothing)
        ' ADRS_EMAIL has no numbered VALUE columns, only VALUE and the four suffixed ones, five in
        ' all. The block must still use its own ADRS_EMAIL_ prefix, because its bare column names
        ' are identical to those of ADRS_LOGINIDSBER.
        Columns.Add(_ADRS_EMAIL_VALUEColumn)
        _ADRS_EMAIL_VALUEDBColumn = New ModelColumn(Of String, String)("ADRS_EMAIL_VALUEDB",
           ADRS_EMAIL.VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_ADRS_EMAIL_VALUEDBColumn)
        _ADRS_EMAIL_VALUEFICColumn = New ModelColumn(Of String, String)("ADRS_EMAIL_VALUEFIC",
           ADRS_EMAIL.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_ADRS_EMAIL_VALUEFICColumn)
        _ADRS_EMAIL_VALUEINFOCONDPARAMColumn =
           New ModelColumn(Of String, String)("ADRS_EMAIL_VALUEINFOCONDPARAM", ADRS_EMAIL.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_ADRS_EMAIL_VALUEINFOCONDPARAMColumn)
        _ADRS_EMAIL_VALUEQMODEColumn = New ModelColumn(Of String, String)("ADRS_EMAIL_VALUEQMODE",
           ADRS_EMAIL.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_ADRS_EMAIL_VALUEQMODEColumn)

        ' Columns for table ADRS_GROUPRELA
        _ADRS_GROUPRELA_VALUEColumn = New ModelColumn(Of String, String)("ADRS_GROUPRELA_VALUE",
           ADRS_GROUPRELA.VALUEColumn, Nothing, Nothing)
        ' ADRS_GROUPRELA mirrors ADRS_COPYTORELA column for column: VALUE, VALUE1 to VALUE8, then
        ' DB, FIC, INFOCONDPARAM and QMODE, 13 entries. The two blocks differ only in the table
        ' variable and the name prefix.
        Columns.Add(_ADRS_GROUPRELA_VALUEColumn)
        _ADRS_GROUPRELA_VALUE1Column = New ModelColumn(Of String, String)("ADRS_GROUPRELA_VALUE1",
           ADRS_GROUPRELA.VALUE1Column, Nothing, Nothing)
        Columns.Add(_ADRS_GROUPRELA_VALUE1Column)
        _ADRS_GROUPRELA_VALUE2Column = New ModelColumn(Of String, String)("ADRS_GROUPRELA_VALUE2",
           ADRS_GROUPRELA.VALUE2Column, Nothing, Nothing)
        Columns.Add(_ADRS_GROUPRELA_VALUE2Column)
        _ADRS_GROUPRELA_VALUE3Column = New ModelColumn(Of String, String)("ADRS_GROUPRELA_VALUE3",
           ADRS_GROUPRELA.VALUE3Column, Nothing, Nothing)
        Columns.Add(_ADRS_GROUPRELA_VALUE3Column)
        _ADRS_GROUPRELA_VALUE4Column = New ModelColumn(Of String, String)("ADRS_GROUPRELA_VALUE4",
           ADRS_GROUPRELA.VALUE4Column, Nothing, Nothing)
        Columns.Add(_ADRS_GROUPRELA_VALUE4Column)
        _ADRS_GROUPRELA_VALUE5Column = New ModelColumn(Of String, String)("ADRS_GROUPRELA_VALUE5",
           ADRS_GROUPRELA.VALUE5Column, Nothing, Nothing)
        Columns.Add(_ADRS_GROUPRELA_VALUE5Column)
        _ADRS_GROUPRELA_VALUE6Column = New ModelColumn(Of String, String)("ADRS_GROUPRELA_VALUE6",
           ADRS_GROUPRELA.VALUE6Column, Nothing, Nothing)
        Columns.Add(_ADRS_GROUPRELA_VALUE6Column)
        _ADRS_GROUPRELA_VALUE7Column = New ModelColumn(Of String, String)("ADRS_GROUPRELA_VALUE7",
           ADRS_GROUPRELA.VALUE7Column, Nothing, Nothing)
        Columns.Add(_ADRS_GROUPRELA_VALUE7Column)
        _ADRS_GROUPRELA_VALUE8Column = New ModelColumn(Of String, String)("ADRS_GROUPRELA_VALUE8",
           ADRS_GROUPRELA.VALUE8Column, Nothing, Nothing)
        Columns.Add(_ADRS_GROUPRELA_VALUE8Column)
        _ADRS_GROUPRELA_VALUEDBColumn = New ModelColumn(Of String, String)("ADRS_GROUPRELA_VALUEDB",
           ADRS_GROUPRELA.VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_ADRS_GROUPRELA_VALUEDBColumn)
        _ADRS_GROUPRELA_VALUEFICColumn = New ModelColumn(Of String, String)("ADRS_GROUPRELA_VALUEFIC",
           ADRS_GROUPRELA.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_ADRS_GROUPRELA_VALUEFICColumn)
        _ADRS_GROUPRELA_VALUEINFOCONDPARAMColumn =
           New ModelColumn(Of String, String)("ADRS_GROUPRELA_VALUEINFOCONDPARAM", ADRS_GROUPRELA.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_ADRS_GROUPRELA_VALUEINFOCONDPARAMColumn)
        _ADRS_GROUPRELA_VALUEQMODEColumn = New ModelColumn(Of String, String)("ADRS_GROUPRELA_VALUEQMODE",
           ADRS_GROUPRELA.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_ADRS_GROUPRELA_VALUEQMODEColumn)

        'columns for table ADRS_LOGINIDSBER
        _ADRS_LOGINIDSBER_VALUEColumn = New ModelColumn(Of String, String)("ADRS_LOGINIDSBER_VALUE",
           ADRS_LOGINIDSBER.VALUEColumn, Nothing, Nothing)
        ' ADRS_LOGINIDSBER is read through the nested table type fetched above, but its columns
        ' are wrapped the same way as the top-level tables. It yields five String columns under
        ' the ADRS_LOGINIDSBER_ prefix, matching the shape of ADRS_EMAIL.
        Columns.Add(_ADRS_LOGINIDSBER_VALUEColumn)
        _ADRS_LOGINIDSBER_VALUEDBColumn = New ModelColumn(Of String, String)("ADRS_LOGINIDSBER_VALUEDB",
           ADRS_LOGINIDSBER.VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_ADRS_LOGINIDSBER_VALUEDBColumn)
        _ADRS_LOGINIDSBER_VALUEFICColumn = New ModelColumn(Of String, String)("ADRS_LOGINIDSBER_VALUEFIC",
           ADRS_LOGINIDSBER.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_ADRS_LOGINIDSBER_VALUEFICColumn)
        _ADRS_LOGINIDSBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ADRS_LOGINIDSBER_VALUEINFOCONDPARAM",
           ADRS_LOGINIDSBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_ADRS_LOGINIDSBER_VALUEINFOCONDPARAMColumn)
        _ADRS_LOGINIDSBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ADRS_LOGINIDSBER_VALUEQMODE",
           ADRS_LOGINIDSBER.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_ADRS_LOGINIDSBER_VALUEQMODEColumn)

        ' Columns for table KOMU_CHKIDLINK
        _KOMU_CHKIDLINK_VALUEColumn = New ModelColumn(Of String, String)("KOMU_CHKIDLINK_VALUE", KOMU_CHKIDLINK.VALUEColumn, Nothing, Nothing)
        ' KOMU_CHKIDLINK uses the same 28-column layout and text ordering as ADRS_CHKIDINTERNCOM,
        ' so VALUE10 to VALUE19 again come right after VALUE1. Only the prefix differs, giving
        ' names such as "KOMU_CHKIDLINK_VALUE10". Its first constructor call fits on one line, but
        ' the arguments are the same as in the wrapped calls.
        Columns.Add(_KOMU_CHKIDLINK_VALUEColumn)
        _KOMU_CHKIDLINK_VALUE1Column = New ModelColumn(Of String, String)("KOMU_CHKIDLINK_VALUE1",
           KOMU_CHKIDLINK.VALUE1Column, Nothing, Nothing)
        Columns.Add(_KOMU_CHKIDLINK_VALUE1Column)
        _KOMU_CHKIDLINK_VALUE10Column = New ModelColumn(Of String, String)("KOMU_CHKIDLINK_VALUE10",
           KOMU_CHKIDLINK.VALUE10Column, Nothing, Nothing)
        Columns.Add(_KOMU_CHKIDLINK_VALUE10Column)
        _KOMU_CHKIDLINK_VALUE11Column = New ModelColumn(Of String, String)("KOMU_CHKIDLINK_VALUE11",
           KOMU_CHKIDLINK.VALUE11Column, Nothing, Nothing)
        Columns.Add(_KOMU_CHKIDLINK_VALUE11Column)
        _KOMU_CHKIDLINK_VALUE12Column = New ModelColumn(Of String, String)("KOMU_CHKIDLINK_VALUE12",
           KOMU_CHKIDLINK.VALUE12Column, Nothing, Nothing)
        Columns.Add(_KOMU_CHKIDLINK_VALUE12Column)
        _KOMU_CHKIDLINK_VALUE13Column = New ModelColumn(Of String, String)("KOMU_CHKIDLINK_VALUE13",
           KOMU_CHKIDLINK.VALUE13Column, Nothing, Nothing)
        Columns.Add(_KOMU_CHKIDLINK_VALUE13Column)
        _KOMU_CHKIDLINK_VALUE14Column = New ModelColumn(Of String, String)("KOMU_CHKIDLINK_VALUE14",
           KOMU_CHKIDLINK.VALUE14Column, Nothing, Nothing)
        Columns.Add(_KOMU_CHKIDLINK_VALUE14Column)
        _KOMU_CHKIDLINK_VALUE15Column = New ModelColumn(Of String, String)("KOMU_CHKIDLINK_VALUE15",
           KOMU_CHKIDLINK.VALUE15Column, Nothing, Nothing)
        Columns.Add(_KOMU_CHKIDLINK_VALUE15Column)
        _KOMU_CHKIDLINK_VALUE16Column = New ModelColumn(Of String, String)("KOMU_CHKIDLINK_VALUE16",
           KOMU_CHKIDLINK.VALUE16Column, Nothing, Nothing)
        Columns.Add(_KOMU_CHKIDLINK_VALUE16Column)
        _KOMU_CHKIDLINK_VALUE17Column = New ModelColumn(Of String, String)("KOMU_CHKIDLINK_VALUE17",
           KOMU_CHKIDLINK.VALUE17Column, Nothing, Nothing)
        Columns.Add(_KOMU_CHKIDLINK_VALUE17Column)
        _KOMU_CHKIDLINK_VALUE18Column = New ModelColumn(Of String, String)("KOMU_CHKIDLINK_VALUE18",
           KOMU_CHKIDLINK.VALUE18Column, Nothing, Nothing)
        Columns.Add(_KOMU_CHKIDLINK_VALUE18Column)
        _KOMU_CHKIDLINK_VALUE19Column = New ModelColumn(Of String, String)("KOMU_CHKIDLINK_VALUE19",
           KOMU_CHKIDLINK.VALUE19Column, Nothing, Nothing)
        Columns.Add(_KOMU_CHKIDLINK_VALUE19Column)
        ' As in ADRS_CHKIDINTERNCOM, VALUE2 sits after VALUE19 here. VALUE20 to VALUE23 follow
        ' next, and VALUE3 to VALUE9 close the numbered run.
        _KOMU_CHKIDLINK_VALUE2Column = New ModelColumn(Of String, String)("KOMU_CHKIDLINK_VALUE2",
           KOMU_CHKIDLINK.VALUE2Column, Nothing, Nothing)
        Columns.Add(_KOMU_CHKIDLINK_VALUE2Column)
        _KOMU_CHKIDLINK_VALUE20Column = New ModelColumn(Of String, String)("KOMU_CHKIDLINK_VALUE20",
           KOMU_CHKIDLINK.VALUE20Column, Nothing, Nothing)
        Columns.Add(_KOMU_CHKIDLINK_VALUE20Column)
        _KOMU_CHKIDLINK_VALUE21Column = New ModelColumn(Of String, String)("KOMU_CHKIDLINK_VALUE21",
           KOMU_CHKIDLINK.VALUE21Column, Nothing, Nothing)
        Columns.Add(_KOMU_CHKIDLINK_VALUE21Column)
        _KOMU_CHKIDLINK_VALUE22Column = New ModelColumn(Of String, String)("KOMU_CHKIDLINK_VALUE22",
           KOMU_CHKIDLINK.VALUE22Column, Nothing, Nothing)
        Columns.Add(_KOMU_CHKIDLINK_VALUE22Column)
        _KOMU_CHKIDLINK_VALUE23Column = New ModelColumn(Of String, String)("KOMU_CHKIDLINK_VALUE23",
           KOMU_CHKIDLINK.VALUE23Column, Nothing, Nothing)
        Columns.Add(_KOMU_CHKIDLINK_VALUE23Column)
        _KOMU_CHKIDLINK_VALUE3Column = New ModelColumn(Of String, String)("KOMU_CHKIDLINK_VALUE3",
           KOMU_CHKIDLINK.VALUE3Column, Nothing, Nothing)
        Columns.Add(_KOMU_CHKIDLINK_VALUE3Column)
        _KOMU_CHKIDLINK_VALUE4Column = New ModelColumn(Of String, String)("KOMU_CHKIDLINK_VALUE4",
           KOMU_CHKIDLINK.VALUE4Column, Nothing, Nothing)
        Columns.Add(_KOMU_CHKIDLINK_VALUE4Column)
        _KOMU_CHKIDLINK_VALUE5Column = New ModelColumn(Of String, String)("KOMU_CHKIDLINK_VALUE5",
           KOMU_CHKIDLINK.VALUE5Column, Nothing, Nothing)
        Columns.Add(_KOMU_CHKIDLINK_VALUE5Column)
        _KOMU_CHKIDLINK_VALUE6Column = New ModelColumn(Of String, String)("KOMU_CHKIDLINK_VALUE6",
           KOMU_CHKIDLINK.VALUE6Column, Nothing, Nothing)
        Columns.Add(_KOMU_CHKIDLINK_VALUE6Column)
        _KOMU_CHKIDLINK_VALUE7Column = New ModelColumn(Of String, String)("KOMU_CHKIDLINK_VALUE7",
           KOMU_CHKIDLINK.VALUE7Column, Nothing, Nothing)
        Columns.Add(_KOMU_CHKIDLINK_VALUE7Column)
        _KOMU_CHKIDLINK_VALUE8Column = New ModelColumn(Of String, String)("KOMU_CHKIDLINK_VALUE8",
           KOMU_CHKIDLINK.VALUE8Column, Nothing, Nothing)
        Columns.Add(_KOMU_CHKIDLINK_VALUE8Column)
        _KOMU_CHKIDLINK_VALUE9Column = New ModelColumn(Of String, String)("KOMU_CHKIDLINK_VALUE9",
           KOMU_CHKIDLINK.VALUE9Column, Nothing, Nothing)
        Columns.Add(_KOMU_CHKIDLINK_VALUE9Column)
        ' The suffixed columns of KOMU_CHKIDLINK close the table at 28 entries. The count and
        ' order match ADRS_CHKIDINTERNCOM exactly, so a change to one of these two blocks usually
        ' has a counterpart in the other.
        _KOMU_CHKIDLINK_VALUEDBColumn = New ModelColumn(Of String, String)("KOMU_CHKIDLINK_VALUEDB",
           KOMU_CHKIDLINK.VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_KOMU_CHKIDLINK_VALUEDBColumn)
        _KOMU_CHKIDLINK_VALUEFICColumn = New ModelColumn(Of String, String)("KOMU_CHKIDLINK_VALUEFIC",
           KOMU_CHKIDLINK.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_KOMU_CHKIDLINK_VALUEFICColumn)
        _KOMU_CHKIDLINK_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("KOMU_CHKIDLINK_VALUEINFOCONDPARAM",
           KOMU_CHKIDLINK.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_KOMU_CHKIDLINK_VALUEINFOCONDPARAMColumn)
        _KOMU_CHKIDLINK_VALUEQMODEColumn = New ModelColumn(Of String, String)("KOMU_CHKIDLINK_VALUEQMODE",
           KOMU_CHKIDLINK.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_KOMU_CHKIDLINK_VALUEQMODEColumn)

        'columns for table RELAFAML_DEFAULTIDBER
        _RELAFAML_DEFAULTIDBER_IDColumn = New ModelColumn(Of String, String)("RELAFAML_DEFAULTIDBER_ID", RELAFAML_DEFAULTIDBER.IDColumn, Nothing, Nothing)
        ' RELAFAML_DEFAULTIDBER is the only table with an ID family beside its VALUE family. ID,
        ' ID1, ID2 and the four ID-suffixed columns come first. VALUE, VALUE1 to VALUE3 and the
        ' four VALUE-suffixed ones follow, for 15 columns in all.
        Columns.Add(_RELAFAML_DEFAULTIDBER_IDColumn)
        _RELAFAML_DEFAULTIDBER_ID1Column = New ModelColumn(Of String, String)("RELAFAML_DEFAULTIDBER_ID1", RELAFAML_DEFAULTIDBER.ID1Column, Nothing, Nothing)
        Columns.Add(_RELAFAML_DEFAULTIDBER_ID1Column)
        _RELAFAML_DEFAULTIDBER_ID2Column = New ModelColumn(Of String, String)("RELAFAML_DEFAULTIDBER_ID2", RELAFAML_DEFAULTIDBER.ID2Column, Nothing, Nothing)
        Columns.Add(_RELAFAML_DEFAULTIDBER_ID2Column)
        ' The suffixed ID columns take the same order as the suffixed VALUE columns elsewhere:
        ' IDDB, IDFIC, IDINFOCONDPARAM, IDQMODE. Registered names such as
        ' "RELAFAML_DEFAULTIDBER_IDDB" keep the table prefix like every other column.
        _RELAFAML_DEFAULTIDBER_IDDBColumn = New ModelColumn(Of String, String)("RELAFAML_DEFAULTIDBER_IDDB", RELAFAML_DEFAULTIDBER.IDDBColumn, Nothing, Nothing)
        Columns.Add(_RELAFAML_DEFAULTIDBER_IDDBColumn)
        _RELAFAML_DEFAULTIDBER_IDFICColumn = New ModelColumn(Of String, String)("RELAFAML_DEFAULTIDBER_IDFIC", RELAFAML_DEFAULTIDBER.IDFICColumn, Nothing, Nothing)
        Columns.Add(_RELAFAML_DEFAULTIDBER_IDFICColumn)
        _RELAFAML_DEFAULTIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RELAFAML_DEFAULTIDBER_IDINFOCONDPARAM", RELAFAML_DEFAULTIDBER.IDINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_RELAFAML_DEFAULTIDBER_IDINFOCONDPARAMColumn)
        _RELAFAML_DEFAULTIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("RELAFAML_DEFAULTIDBER_IDQMODE", RELAFAML_DEFAULTIDBER.IDQMODEColumn, Nothing, Nothing)
        Columns.Add(_RELAFAML_DEFAULTIDBER_IDQMODEColumn)
        ' The VALUE family of RELAFAML_DEFAULTIDBER starts here. Its names, such as
        ' "RELAFAML_DEFAULTIDBER_VALUE1", differ from the ID names only after the table prefix.
        ' The numbered run stops at VALUE3, so text order and numeric order again agree.
        _RELAFAML_DEFAULTIDBER_VALUEColumn = New ModelColumn(Of String, String)("RELAFAML_DEFAULTIDBER_VALUE", RELAFAML_DEFAULTIDBER.VALUEColumn, Nothing, Nothing)
        Columns.Add(_RELAFAML_DEFAULTIDBER_VALUEColumn)
        _RELAFAML_DEFAULTIDBER_VALUE1Column = New ModelColumn(Of String, String)("RELAFAML_DEFAULTIDBER_VALUE1", RELAFAML_DEFAULTIDBER.VALUE1Column, Nothing, Nothing)
        Columns.Add(_RELAFAML_DEFAULTIDBER_VALUE1Column)
        _RELAFAML_DEFAULTIDBER_VALUE2Column = New ModelColumn(Of String, String)("RELAFAML_DEFAULTIDBER_VALUE2", RELAFAML_DEFAULTIDBER.VALUE2Column, Nothing, Nothing)
        Columns.Add(_RELAFAML_DEFAULTIDBER_VALUE2Column)
        _RELAFAML_DEFAULTIDBER_VALUE3Column = New ModelColumn(Of String, String)("RELAFAML_DEFAULTIDBER_VALUE3", RELAFAML_DEFAULTIDBER.VALUE3Column, Nothing, Nothing)
        Columns.Add(_RELAFAML_DEFAULTIDBER_VALUE3Column)
        _RELAFAML_DEFAULTIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("RELAFAML_DEFAULTIDBER_VALUEDB", RELAFAML_DEFAULTIDBER.VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_RELAFAML_DEFAULTIDBER_VALUEDBColumn)
        _RELAFAML_DEFAULTIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("RELAFAML_DEFAULTIDBER_VALUEFIC", RELAFAML_DEFAULTIDBER.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_RELAFAML_DEFAULTIDBER_VALUEFICColumn)
        _RELAFAML_DEFAULTIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RELAFAML_DEFAULTIDBER_VALUEINFOCONDPARAM", RELAFAML_DEFAULTIDBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_RELAFAML_DEFAULTIDBER_VALUEINFOCONDPARAMColumn)
        ' This is the last column the method creates. The full set is 110 columns: 3 from
        ' FRMOST02, 28 each from ADRS_CHKIDINTERNCOM and KOMU_CHKIDLINK, 13 each from
        ' ADRS_COPYTORELA and ADRS_GROUPRELA, 5 each from ADRS_EMAIL and ADRS_LOGINIDSBER, and 15
        ' from RELAFAML_DEFAULTIDBER.
        _RELAFAML_DEFAULTIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("RELAFAML_DEFAULTIDBER_VALUEQMODE", RELAFAML_DEFAULTIDBER.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_RELAFAML_DEFAULTIDBER_VALUEQMODEColumn)
    End Sub

#End Region

End Class

End Namespace
