Imports ObroFen.Data
Imports ObroFen.Data.Generic



Namespace BaseTypes.P6.K024

    ''' <summary>
    ''' Flat view over BV_AKTIONBERTable. For each of the nine child tables it exposes five columns:
    ''' VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB. That makes 9 × 5 = 45 view
    ''' columns, each named "&lt;child table&gt;_&lt;column&gt;". Every constructor passes the same
    ''' view name, "K024_BV_AKTIONBER".
    ''' </summary>
    Public Class BV_AKTIONBERView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' These fields stay Nothing until CreateColumns assigns them. The public *Column
        ''' properties and every BV_AKTIONBERRowView accessor read them, so none of those has a
        ''' column to work with before then.
        ''' </summary>
        Protected _AKTIONBER_VALUEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM have fields for each of the nine tables, but
        ''' no BV_AKTIONBERRow property reads those three columns. They are reached only through
        ''' these view columns, the row view and the child row classes.
        ''' </summary>
        Protected _AKTIONBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _AKTIONBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _AKTIONBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' _AKTIONBER_VALUEDBColumn wraps the code that BV_AKTIONBERRow.AKTION reads and writes.
        ''' _AKTIONBER_VALUEColumn wraps the text that AKTION_DESC returns. The row view labels them
        ''' "AKTIONBER" and "AKTIONBER_DESC".
        ''' </summary>
        Protected _AKTIONBER_VALUEDBColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' The FZDIFFIDBER fields back the pair FZDIFF and FZDIFF_DESC on BV_AKTIONBERRow. The
        ''' table name and the row property name differ, so a search for FZDIFF alone does not find
        ''' these fields.
        ''' </summary>
        Protected _FZDIFFIDBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _FZDIFFIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _FZDIFFIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _FZDIFFIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _FZDIFFIDBER_VALUEDBColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Of the three child tables whose names start with FZ, FZDIFFBER is the only one whose row
        ''' property keeps the table name: BV_AKTIONBERRow.FZDIFFBER and FZDIFFBER_DESC.
        ''' </summary>
        Protected _FZDIFFBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _FZDIFFBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _FZDIFFBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _FZDIFFBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _FZDIFFBER_VALUEDBColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' The FZDIFFEINHBER fields match FZDIFFEINH and FZDIFFEINH_DESC on the typed row. The row
        ''' property drops the BER suffix, as it does for FZDIFFIDBER.
        ''' </summary>
        Protected _FZDIFFEINHBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _FZDIFFEINHBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _FZDIFFEINHBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _FZDIFFEINHBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _FZDIFFEINHBER_VALUEDBColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' The FRNDSLBER fields match FRNDSL and FRNDSL_DESC. They close the first four child
        ''' tables; the LZ and LRNDSL tables below repeat the same pattern.
        ''' </summary>
        Protected _FRNDSLBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _FRNDSLBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _FRNDSLBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _FRNDSLBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _FRNDSLBER_VALUEDBColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' From here the LZ tables mirror the FZ ones field for field. LZDIFFIDBER pairs with
        ''' LZDIFF and LZDIFF_DESC, just as FZDIFFIDBER pairs with FZDIFF.
        ''' </summary>
        Protected _LZDIFFIDBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _LZDIFFIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _LZDIFFIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _LZDIFFIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _LZDIFFIDBER_VALUEDBColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Like FZDIFFBER, LZDIFFBER has a typed-row property with the same name as the table.
        ''' </summary>
        Protected _LZDIFFBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _LZDIFFBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _LZDIFFBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _LZDIFFBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _LZDIFFBER_VALUEDBColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' The LZDIFFEINHBER fields match LZDIFFEINH and LZDIFFEINH_DESC on the typed row.
        ''' </summary>
        Protected _LZDIFFEINHBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _LZDIFFEINHBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _LZDIFFEINHBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _LZDIFFEINHBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _LZDIFFEINHBER_VALUEDBColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' CreateColumns assigns the LRNDSLBER fields last. If an Add call fails partway through
        ''' that method, these are among the fields left Nothing.
        ''' </summary>
        Protected _LRNDSLBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _LRNDSLBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _LRNDSLBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _LRNDSLBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _LRNDSLBER_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' View over a whole BV_AKTIONBERTable. CreateView uses it when there is no parent row.
        ''' </summary>
        Public Sub New(mt As BV_AKTIONBERTable)
            ' mt goes straight to the base together with the view name. No relation is involved,
            ' so the view is not narrowed to any parent row.
            MyBase.New("K024_BV_AKTIONBER", mt)
        End Sub

        ''' <summary>
        ''' View limited by relation to one parent row. The four parent overloads differ only in the
        ''' parent's type and correspond one to one with the branches of
        ''' BV_AKTIONBERTable.CreateView.
        ''' </summary>
        Public Sub New(parentRow As K024View.K024RowView, relation As ObroFen.Data.ModelRelation)
            ' Each parent overload passes parentRow and relation on unchanged and checks neither.
            ' The caller must therefore supply a relation that fits the parent's table.
            MyBase.New("K024_BV_AKTIONBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' This overload takes the K024 table row instead of its row view. The base receives the
        ''' same three arguments either way; only the overload the compiler binds differs.
        ''' </summary>
        Public Sub New(parentRow As K024View.K024Table.K024Row, relation As ObroFen.Data.ModelRelation)
            MyBase.New("K024_BV_AKTIONBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' A row of this same view or table may be the parent; CreateView routes
        ''' BV_AKTIONBERRowView and BV_AKTIONBERRow here and to the next overload.
        ''' </summary>
        Public Sub New(parentRow As BV_AKTIONBERRowView, relation As ObroFen.Data.ModelRelation)
            MyBase.New("K024_BV_AKTIONBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' The row class is nested inside BV_AKTIONBERTable, so it needs the qualified name here.
        ''' Inside that table, CreateView refers to it unqualified.
        ''' </summary>
        Public Sub New(parentRow As BV_AKTIONBERTable.BV_AKTIONBERRow, relation As ObroFen.Data.ModelRelation)
            MyBase.New("K024_BV_AKTIONBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' All nine child tables are fetched and cast before any column is created. A table of the
        ''' wrong type therefore throws InvalidCastException before this method adds anything to
        ''' Columns. The string keys are the child table names from their constructors; renaming a
        ''' child table means changing its key here too.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' _tables is cast to PeerToPeerDictionary on each of these lines. If it holds another
            ' type, the first line already throws InvalidCastException.
            Dim aktionberTbl = CType(CType(_tables, ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("AKTIONBER"), AKTIONBERTable)
            ' On every line the key and the target type name the same child, here "FZDIFFIDBER"
            ' and FZDIFFIDBERTable. Pairing a key with the wrong table type makes the outer CType
            ' throw.
            Dim fzdiffidberTbl = CType(CType(_tables, ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("FZDIFFIDBER"), FZDIFFIDBERTable)
            Dim fzdiffberTbl = CType(CType(_tables, ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("FZDIFFBER"), FZDIFFBERTable)
            Dim fzdiffeinhberTbl = CType(CType(_tables, ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("FZDIFFEINHBER"), FZDIFFEINHBERTable)
            Dim frndslberTbl = CType(CType(_tables, ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("FRNDSLBER"), FRNDSLBERTable)
            ' The LZ tables are fetched in the same order as their column groups are built below.
            ' The order of these nine lines has no effect beyond that, since all nine run before
            ' any column exists.
            Dim lzdiffidberTbl = CType(CType(_tables, ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("LZDIFFIDBER"), LZDIFFIDBERTable)
            Dim lzdiffberTbl = CType(CType(_tables, ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("LZDIFFBER"), LZDIFFBERTable)
            Dim lzdiffeinhberTbl = CType(CType(_tables, ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("LZDIFFEINHBER"), LZDIFFEINHBERTable)
            ' CType passes Nothing through without error. If Value yields Nothing for a key,
            ' nothing fails here; the failure shows up below as a NullReferenceException when that
            ' table's VALUEColumn is read.
            Dim lrndslberTbl = CType(CType(_tables, ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("LRNDSLBER"), LRNDSLBERTable)
            ' The row view reaches each column through its field, not by name. Changing the name
            ' string alone affects only lookups by name, and the field keeps pointing at the same
            ' column.
            _AKTIONBER_VALUEColumn = New ModelColumn(Of String, String)("AKTIONBER_VALUE", aktionberTbl.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            ' Each pair assigns the field first and calls Add second. If Add throws, the field
            ' already points at a column that Columns does not hold, and every field after it
            ' stays Nothing.
            Columns.Add(_AKTIONBER_VALUEColumn)
            ' Each view column draws on the child table fetched above, through one of that table's
            ' public column fields, for example aktionberTbl.VALUEFICColumn. The two Nothing
            ' arguments and the new, empty filter array are the same on all 45 lines; each line
            ' builds its own array.
            _AKTIONBER_VALUEFICColumn = New ModelColumn(Of String, String)("AKTIONBER_VALUEFIC", aktionberTbl.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_AKTIONBER_VALUEFICColumn)
            _AKTIONBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("AKTIONBER_VALUEQMODE", aktionberTbl.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_AKTIONBER_VALUEQMODEColumn)
            _AKTIONBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("AKTIONBER_VALUEINFOCONDPARAM", aktionberTbl.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_AKTIONBER_VALUEINFOCONDPARAMColumn)
            _AKTIONBER_VALUEDBColumn = New ModelColumn(Of String, String)("AKTIONBER_VALUEDB", aktionberTbl.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            ' After this Add, the five AKTIONBER columns are in Columns in the order VALUE,
            ' VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB. Every later group repeats that
            ' order.
            Columns.Add(_AKTIONBER_VALUEDBColumn)
            ' View column names use the child table name FZDIFFIDBER, not the row property name
            ' FZDIFF. A lookup by name must ask for "FZDIFFIDBER_VALUE" and its siblings.
            _FZDIFFIDBER_VALUEColumn = New ModelColumn(Of String, String)("FZDIFFIDBER_VALUE", fzdiffidberTbl.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FZDIFFIDBER_VALUEColumn)
            _FZDIFFIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("FZDIFFIDBER_VALUEFIC", fzdiffidberTbl.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FZDIFFIDBER_VALUEFICColumn)
            _FZDIFFIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("FZDIFFIDBER_VALUEQMODE", fzdiffidberTbl.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FZDIFFIDBER_VALUEQMODEColumn)
            _FZDIFFIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FZDIFFIDBER_VALUEINFOCONDPARAM", fzdiffidberTbl.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FZDIFFIDBER_VALUEINFOCONDPARAMColumn)
            _FZDIFFIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("FZDIFFIDBER_VALUEDB", fzdiffidberTbl.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            ' After this Add, the method has added ten columns: two tables of five each.
            Columns.Add(_FZDIFFIDBER_VALUEDBColumn)
            ' FZDIFFBER is the third table. Its last Add brings the count of columns added here to
            ' 15.
            _FZDIFFBER_VALUEColumn = New ModelColumn(Of String, String)("FZDIFFBER_VALUE", fzdiffberTbl.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FZDIFFBER_VALUEColumn)
            _FZDIFFBER_VALUEFICColumn = New ModelColumn(Of String, String)("FZDIFFBER_VALUEFIC", fzdiffberTbl.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FZDIFFBER_VALUEFICColumn)
            _FZDIFFBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("FZDIFFBER_VALUEQMODE", fzdiffberTbl.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FZDIFFBER_VALUEQMODEColumn)
            _FZDIFFBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FZDIFFBER_VALUEINFOCONDPARAM", fzdiffberTbl.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FZDIFFBER_VALUEINFOCONDPARAMColumn)
            _FZDIFFBER_VALUEDBColumn = New ModelColumn(Of String, String)("FZDIFFBER_VALUEDB", fzdiffberTbl.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FZDIFFBER_VALUEDBColumn)
            ' The FZDIFFEINHBER group raises the count from 15 to 20.
            _FZDIFFEINHBER_VALUEColumn = New ModelColumn(Of String, String)("FZDIFFEINHBER_VALUE", fzdiffeinhberTbl.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FZDIFFEINHBER_VALUEColumn)
            _FZDIFFEINHBER_VALUEFICColumn = New ModelColumn(Of String, String)("FZDIFFEINHBER_VALUEFIC", fzdiffeinhberTbl.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FZDIFFEINHBER_VALUEFICColumn)
            _FZDIFFEINHBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("FZDIFFEINHBER_VALUEQMODE", fzdiffeinhberTbl.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FZDIFFEINHBER_VALUEQMODEColumn)
            _FZDIFFEINHBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FZDIFFEINHBER_VALUEINFOCONDPARAM", fzdiffeinhberTbl.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FZDIFFEINHBER_VALUEINFOCONDPARAMColumn)
            _FZDIFFEINHBER_VALUEDBColumn = New ModelColumn(Of String, String)("FZDIFFEINHBER_VALUEDB", fzdiffeinhberTbl.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FZDIFFEINHBER_VALUEDBColumn)
            ' FRNDSLBER is the fifth table. After its group, the method has added 25 columns.
            _FRNDSLBER_VALUEColumn = New ModelColumn(Of String, String)("FRNDSLBER_VALUE", frndslberTbl.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FRNDSLBER_VALUEColumn)
            _FRNDSLBER_VALUEFICColumn = New ModelColumn(Of String, String)("FRNDSLBER_VALUEFIC", frndslberTbl.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FRNDSLBER_VALUEFICColumn)
            _FRNDSLBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("FRNDSLBER_VALUEQMODE", frndslberTbl.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FRNDSLBER_VALUEQMODEColumn)
            _FRNDSLBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FRNDSLBER_VALUEINFOCONDPARAM", frndslberTbl.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FRNDSLBER_VALUEINFOCONDPARAMColumn)
            _FRNDSLBER_VALUEDBColumn = New ModelColumn(Of String, String)("FRNDSLBER_VALUEDB", frndslberTbl.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FRNDSLBER_VALUEDBColumn)
            ' The LZ groups must use lzdiffidberTbl and its siblings, not the FZ locals. Every
            ' child table exposes the same column field names, so picking the wrong local here
            ' would still compile and would bind the view column to another table's data.
            _LZDIFFIDBER_VALUEColumn = New ModelColumn(Of String, String)("LZDIFFIDBER_VALUE", lzdiffidberTbl.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_LZDIFFIDBER_VALUEColumn)
            _LZDIFFIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("LZDIFFIDBER_VALUEFIC", lzdiffidberTbl.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_LZDIFFIDBER_VALUEFICColumn)
            _LZDIFFIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("LZDIFFIDBER_VALUEQMODE", lzdiffidberTbl.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_LZDIFFIDBER_VALUEQMODEColumn)
            _LZDIFFIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("LZDIFFIDBER_VALUEINFOCONDPARAM", lzdiffidberTbl.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_LZDIFFIDBER_VALUEINFOCONDPARAMColumn)
            _LZDIFFIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("LZDIFFIDBER_VALUEDB", lzdiffidberTbl.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_LZDIFFIDBER_VALUEDBColumn)
            ' LZDIFFBER, the seventh table, brings the count to 35.
            _LZDIFFBER_VALUEColumn = New ModelColumn(Of String, String)("LZDIFFBER_VALUE", lzdiffberTbl.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_LZDIFFBER_VALUEColumn)
            _LZDIFFBER_VALUEFICColumn = New ModelColumn(Of String, String)("LZDIFFBER_VALUEFIC", lzdiffberTbl.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_LZDIFFBER_VALUEFICColumn)
            _LZDIFFBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("LZDIFFBER_VALUEQMODE", lzdiffberTbl.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_LZDIFFBER_VALUEQMODEColumn)
            _LZDIFFBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("LZDIFFBER_VALUEINFOCONDPARAM", lzdiffberTbl.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_LZDIFFBER_VALUEINFOCONDPARAMColumn)
            _LZDIFFBER_VALUEDBColumn = New ModelColumn(Of String, String)("LZDIFFBER_VALUEDB", lzdiffberTbl.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_LZDIFFBER_VALUEDBColumn)
            ' LZDIFFEINHBER brings the count to 40.
            _LZDIFFEINHBER_VALUEColumn = New ModelColumn(Of String, String)("LZDIFFEINHBER_VALUE", lzdiffeinhberTbl.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_LZDIFFEINHBER_VALUEColumn)
            _LZDIFFEINHBER_VALUEFICColumn = New ModelColumn(Of String, String)("LZDIFFEINHBER_VALUEFIC", lzdiffeinhberTbl.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_LZDIFFEINHBER_VALUEFICColumn)
            _LZDIFFEINHBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("LZDIFFEINHBER_VALUEQMODE", lzdiffeinhberTbl.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_LZDIFFEINHBER_VALUEQMODEColumn)
            _LZDIFFEINHBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("LZDIFFEINHBER_VALUEINFOCONDPARAM", lzdiffeinhberTbl.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_LZDIFFEINHBER_VALUEINFOCONDPARAMColumn)
            _LZDIFFEINHBER_VALUEDBColumn = New ModelColumn(Of String, String)("LZDIFFEINHBER_VALUEDB", lzdiffeinhberTbl.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_LZDIFFEINHBER_VALUEDBColumn)
            ' LRNDSLBER completes the set: 9 tables × 5 columns gives the 45 view columns.
            _LRNDSLBER_VALUEColumn = New ModelColumn(Of String, String)("LRNDSLBER_VALUE", lrndslberTbl.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_LRNDSLBER_VALUEColumn)
            _LRNDSLBER_VALUEFICColumn = New ModelColumn(Of String, String)("LRNDSLBER_VALUEFIC", lrndslberTbl.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_LRNDSLBER_VALUEFICColumn)
            _LRNDSLBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("LRNDSLBER_VALUEQMODE", lrndslberTbl.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_LRNDSLBER_VALUEQMODEColumn)
            _LRNDSLBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("LRNDSLBER_VALUEINFOCONDPARAM", lrndslberTbl.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_LRNDSLBER_VALUEINFOCONDPARAMColumn)
            _LRNDSLBER_VALUEDBColumn = New ModelColumn(Of String, String)("LRNDSLBER_VALUEDB", lrndslberTbl.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            ' The method creates no relations or key columns for the view. The PKEY to REFPKEY
            ' link between parent and child rows is built in BV_AKTIONBERTable's constructor.
            Columns.Add(_LRNDSLBER_VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Read-only access to the 45 columns. Each returns the field set in CreateColumns and is
        ''' Nothing before that method has run.
        ''' </summary>
        Public ReadOnly Property AKTIONBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _AKTIONBER_VALUEColumn
            End Get
        End Property
        ''' <summary>
        ''' None of these properties has a setter and the fields are protected. Only a subclass can
        ''' swap the column that a row view reads.
        ''' </summary>
        Public ReadOnly Property AKTIONBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _AKTIONBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property AKTIONBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _AKTIONBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property AKTIONBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _AKTIONBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        ''' <summary>
        ''' This is the column the row view labels "AKTIONBER"; the VALUE column above is labelled
        ''' "AKTIONBER_DESC".
        ''' </summary>
        Public ReadOnly Property AKTIONBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _AKTIONBER_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' These return the view's own columns, not FZDIFFIDBERTable's columns. Each view column
        ''' was built on the matching column of the table fetched under the key "FZDIFFIDBER" in
        ''' CreateColumns.
        ''' </summary>
        Public ReadOnly Property FZDIFFIDBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _FZDIFFIDBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property FZDIFFIDBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _FZDIFFIDBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property FZDIFFIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _FZDIFFIDBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property FZDIFFIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _FZDIFFIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property FZDIFFIDBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _FZDIFFIDBER_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' Each FZDIFFBER getter returns the view column built from fzdiffberTbl, named
        ''' "FZDIFFBER_" plus the child column name.
        ''' </summary>
        Public ReadOnly Property FZDIFFBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _FZDIFFBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property FZDIFFBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _FZDIFFBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property FZDIFFBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _FZDIFFBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property FZDIFFBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _FZDIFFBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property FZDIFFBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _FZDIFFBER_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' FZDIFFEINHBER_VALUEDBColumn, further down this group, wraps the code that FZDIFFEINH
        ''' reads on the typed row.
        ''' </summary>
        Public ReadOnly Property FZDIFFEINHBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _FZDIFFEINHBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property FZDIFFEINHBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _FZDIFFEINHBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property FZDIFFEINHBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _FZDIFFEINHBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property FZDIFFEINHBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _FZDIFFEINHBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property FZDIFFEINHBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _FZDIFFEINHBER_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' FRNDSLBER_VALUEColumn wraps the text that FRNDSL_DESC returns on the typed row.
        ''' </summary>
        Public ReadOnly Property FRNDSLBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _FRNDSLBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property FRNDSLBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _FRNDSLBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property FRNDSLBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _FRNDSLBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property FRNDSLBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _FRNDSLBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property FRNDSLBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _FRNDSLBER_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' The LZDIFFIDBER getters mirror the FZDIFFIDBER ones above, with the L prefix.
        ''' </summary>
        Public ReadOnly Property LZDIFFIDBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _LZDIFFIDBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property LZDIFFIDBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _LZDIFFIDBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property LZDIFFIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _LZDIFFIDBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property LZDIFFIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _LZDIFFIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property LZDIFFIDBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _LZDIFFIDBER_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' Like their FZ counterparts, the LZDIFFBER getters only return the field and do no lookup
        ''' by name.
        ''' </summary>
        Public ReadOnly Property LZDIFFBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _LZDIFFBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property LZDIFFBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _LZDIFFBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property LZDIFFBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _LZDIFFBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property LZDIFFBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _LZDIFFBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property LZDIFFBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _LZDIFFBER_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' The LZDIFFEINHBER getters, the eighth group of five.
        ''' </summary>
        Public ReadOnly Property LZDIFFEINHBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _LZDIFFEINHBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property LZDIFFEINHBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _LZDIFFEINHBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property LZDIFFEINHBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _LZDIFFEINHBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property LZDIFFEINHBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _LZDIFFEINHBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property LZDIFFEINHBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _LZDIFFEINHBER_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' The LRNDSLBER getters, the last five of the 45.
        ''' </summary>
        Public ReadOnly Property LRNDSLBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _LRNDSLBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property LRNDSLBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _LRNDSLBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property LRNDSLBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _LRNDSLBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property LRNDSLBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _LRNDSLBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        ''' <summary>
        ''' LRNDSLBER_VALUEDBColumn wraps the code that LRNDSL reads; the row view shows it as
        ''' "LRNDSLBER".
        ''' </summary>
        Public ReadOnly Property LRNDSLBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _LRNDSLBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps a table row in a BV_AKTIONBERRowView. innerRow must be a
        ''' BV_AKTIONBERTable.BV_AKTIONBERRow; any other row type makes CType throw
        ''' InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            ' Me becomes the row view's container. That is why every BV_AKTIONBERRowView accessor
            ' can cast _container back to BV_AKTIONBERView and read the column fields.
            Return New BV_AKTIONBERRowView(Me, CType(innerRow, BV_AKTIONBERTable.BV_AKTIONBERRow))
        End Function

        ''' <summary>
        ''' Names the class that NewRow creates. If NewRow wraps rows in a different class, this
        ''' type must change with it.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BV_AKTIONBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Main table of the section. It has three columns of its own and, when built through the
        ''' public constructor, nine child tables linked PKEY to REFPKEY. The child table classes
        ''' are declared beside this class inside BV_AKTIONBERView, not inside it.
        ''' </summary>
        Public Class BV_AKTIONBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Marked as the key. The relations in the constructor start from this column, and
            ''' child rows store its value in REFPKEY.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            ''' <summary>
            ''' The nine relations start from PKEY, not from this REFPKEY. On this table REFPKEY is
            ''' a plain string column that only the typed row's REFPKEY property reads and writes.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            ''' <summary>
            ''' IDX is the only non-string column here. It passes 0 where the string columns pass
            ''' Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})

            ''' <summary>
            ''' Only Clone calls this constructor. It adds the three columns but creates no child
            ''' tables and no relations. The new instance on its own lacks the nine tables that the
            ''' row properties look up.
            ''' </summary>
            Protected Sub New()
                ' Same name as the public constructor uses, so a clone is also named
                ' "BV_AKTIONBER".
                MyBase.New("BV_AKTIONBER")
                ' The column fields are instance initialisers, which VB runs right after
                ' MyBase.New. They therefore already exist when AddColumns adds them, in both
                ' constructors.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Only this constructor builds the full structure. It adds the columns, creates the
            ''' nine child tables and the nine relations, and calls InitClass last.
            ''' </summary>
            Public Sub New(parentTable As K024View.K024Table)
                ' The only place this file accepts a K024Table. The parent goes to the base
                ' together with the table name.
                MyBase.New("BV_AKTIONBER", parentTable)
                ' PKEY has to be in Columns before the relations below fetch it with
                ' Columns.Column("PKEY").
                AddColumns()
                CreateChildTables()
                ' Each relation ties this table's PKEY to the REFPKEY column of one child table,
                ' found by name. CreateChildTables runs first so that the tables named here exist
                ' when Column looks them up. Each of the nine names must match three other places:
                ' the name its child table class passes to its base constructor, the key read in
                ' BV_AKTIONBERView.CreateColumns, and the name passed to
                ' GetSafeChildTableProperties in BV_AKTIONBERRow.
                CreateRelation("BV_AKTIONBER_AKTIONBER", Columns.Column("PKEY"), Column("AKTIONBER", "REFPKEY"), True)
                ' Every relation name is "BV_AKTIONBER_" plus the child table name, and every call
                ' passes True as its last argument.
                CreateRelation("BV_AKTIONBER_FZDIFFIDBER", Columns.Column("PKEY"), Column("FZDIFFIDBER", "REFPKEY"), True)
                CreateRelation("BV_AKTIONBER_FZDIFFBER", Columns.Column("PKEY"), Column("FZDIFFBER", "REFPKEY"), True)
                CreateRelation("BV_AKTIONBER_FZDIFFEINHBER", Columns.Column("PKEY"), Column("FZDIFFEINHBER", "REFPKEY"), True)
                CreateRelation("BV_AKTIONBER_FRNDSLBER", Columns.Column("PKEY"), Column("FRNDSLBER", "REFPKEY"), True)
                CreateRelation("BV_AKTIONBER_LZDIFFIDBER", Columns.Column("PKEY"), Column("LZDIFFIDBER", "REFPKEY"), True)
                CreateRelation("BV_AKTIONBER_LZDIFFBER", Columns.Column("PKEY"), Column("LZDIFFBER", "REFPKEY"), True)
                CreateRelation("BV_AKTIONBER_LZDIFFEINHBER", Columns.Column("PKEY"), Column("LZDIFFEINHBER", "REFPKEY"), True)
                ' LRNDSLBER is the ninth and last relation. A tenth child table would need a line
                ' here, a table class, a line in CreateChildTables, five view columns and the row
                ' accessors.
                CreateRelation("BV_AKTIONBER_LRNDSLBER", Columns.Column("PKEY"), Column("LRNDSLBER", "REFPKEY"), True)
                ' InitClass runs only after the columns, child tables and relations exist. The
                ' protected constructor calls it with just the three columns in place.
                InitClass()
            End Sub

            ''' <summary>
            ''' Starts from the bare protected constructor. Anything beyond the three key columns
            ''' has to come from InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Clone is typed as ModelTable, so callers that need BV_AKTIONBERTable members
                ' must cast the result.
                Return InitClone(New BV_AKTIONBERTable())
            End Function

            ''' <summary>
            ''' Adds the three columns in the order PKEY, REFPKEY, IDX. Each constructor calls it
            ''' exactly once, before anything else is built.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
            End Sub

            ''' <summary>
            ''' The locals are never read. Each child table survives only through the parent it
            ''' receives in its constructor. The method is Overridable: an override that skips the
            ''' base must still create tables under all nine names, or the CreateRelation calls in
            ''' the constructor refer to tables that do not exist.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                ' Each New runs the child's public constructor, which passes Me to its base as the
                ' parent and adds its eight columns. The tables are created in the same order as
                ' the relations that follow.
                Dim aktionberChild As New AKTIONBERTable(Me)
                Dim fzdiffidberChild As New FZDIFFIDBERTable(Me)
                Dim fzdiffberChild As New FZDIFFBERTable(Me)
                Dim fzdiffeinhberChild As New FZDIFFEINHBERTable(Me)
                Dim frndslberChild As New FRNDSLBERTable(Me)
                Dim lzdiffidberChild As New LZDIFFIDBERTable(Me)
                Dim lzdiffberChild As New LZDIFFBERTable(Me)
                Dim lzdiffeinhberChild As New LZDIFFEINHBERTable(Me)
                Dim lrndslberChild As New LRNDSLBERTable(Me)
            End Sub

            ''' <summary>
            ''' Picks the view constructor by the runtime type of parentRow. With no parent row, the
            ''' view covers the whole table. The four known parent kinds give a view tied to that
            ''' parent through parentRelation. Any other type falls to the base implementation.
            ''' TypeOf checks run top to bottom and the first match wins, so a type passing more
            ''' than one check takes the earlier branch.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                Dim view As ObroFen.Data.ModelView
                ' With no parent row, parentRelation is not passed on, so its value, even Nothing,
                ' is ignored.
                If parentRow Is Nothing Then
                    view = New BV_AKTIONBERView(Me)
                ElseIf TypeOf parentRow Is K024View.K024RowView Then
                    ' The cast cannot fail after the TypeOf test. It only makes the compiler pick
                    ' the K024RowView overload.
                    view = New BV_AKTIONBERView(CType(parentRow, K024View.K024RowView), parentRelation)
                ElseIf TypeOf parentRow Is K024View.K024Table.K024Row Then
                    ' The K024 table row is tested after its row view. Both branches give a view
                    ' narrowed by parentRelation.
                    view = New BV_AKTIONBERView(CType(parentRow, K024View.K024Table.K024Row), parentRelation)
                ElseIf TypeOf parentRow Is BV_AKTIONBERRowView Then
                    ' With a row view of this same view as the parent, the result is a
                    ' BV_AKTIONBER view nested under one of its own rows.
                    view = New BV_AKTIONBERView(CType(parentRow, BV_AKTIONBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is BV_AKTIONBERRow Then
                    ' BV_AKTIONBERRow here resolves to the row class nested in this table.
                    view = New BV_AKTIONBERView(CType(parentRow, BV_AKTIONBERRow), parentRelation)
                Else
                    ' Any other row type, for example a child AKTIONBERRow, goes to the base with
                    ' both arguments unchanged.
                    view = MyBase.CreateView(parentRelation, parentRow)
                End If
                ' Every branch above assigns view, so it is never unassigned when returned.
                Return view
            End Function

            ''' <summary>
            ''' Writes RowIdentifier into the primary key as each row is built, so a row is keyed
            ''' before any child lookup uses its PKEY. This override returns without calling
            ''' MyBase.InitRow. Whatever the base does there is not applied to rows of this table,
            ''' unlike the nine child tables, whose InitRow calls it.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                ' The same instance that came in is returned, so NewRow hands back exactly the
                ' object it constructed.
                Return result
            End Function

            ''' <summary>
            ''' Nothing here adds the row to the table; the caller must call AddRow, as the
            ''' child-row getters do for their tables.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' The row gets Me as its container, so the casts in its typed properties succeed.
                ' InitRow keys it before the caller sees it.
                Return InitRow(New BV_AKTIONBERRow(Me))
            End Function

            ''' <summary>
            ''' Names the class NewRow creates, so the two must change together.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(BV_AKTIONBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    ' The literal 1 is cast to the enumeration here, while each child table
                    ' returns the named member Readonly.
                    Return CType(1, PatConstants.enumTableKind)
                End Get
            End Property

            ''' <summary>
            ''' Typed row of BV_AKTIONBERTable. Every accessor casts _container to BV_AKTIONBERTable
            ''' and throws InvalidCastException if the row sits in another container type. Each of
            ''' the nine code and description pairs lives in its own child table. The getters below
            ''' create at most one child row per parent and find it again through REFPKEY.
            ''' </summary>
            Public Class BV_AKTIONBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' table becomes _container; every property below casts it back to
                ''' BV_AKTIONBERTable.
                ''' </summary>
                Public Sub New(table As BV_AKTIONBERTable)
                    MyBase.New(table)
                End Sub
                ''' <summary>
                ''' Changing PKEY on a row that already has child rows cuts them off. The nine _Row
                ''' getters look children up by the current PKEY, so after a change they stop
                ''' finding the old rows and create fresh ones on the next read.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        ' Get(Of String) reads through the column object held by the container
                        ' table, not through the column name "PKEY".
                        Return Me.Get(Of String)(CType(_container, BV_AKTIONBERTable).PKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, BV_AKTIONBERTable).PKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' This row's own REFPKEY plays no part in finding its children. The nine getters
                ''' below match children against PKEY only.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, BV_AKTIONBERTable).REFPKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, BV_AKTIONBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The type argument Integer must match the column's declared type, ModelColumn(Of
                ''' Integer).
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, BV_AKTIONBERTable).IDXColumn)
                    End Get
                    Set
                        Me.Set(Of Integer)(CType(_container, BV_AKTIONBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Lookup-or-create: reading this property can change data. It searches the
                ''' AKTIONBER child table's REFPKEY index for this row's PKEY. When nothing matches,
                ''' it adds a new child row linked to this row and returns it. Any first read of
                ''' AKTION, AKTION_DESC or this property on a row with no child therefore adds one
                ''' row to AKTIONBER. Later reads find that row and add nothing.
                ''' </summary>
                Public ReadOnly Property AKTIONBER_Row() As AKTIONBERTable.AKTIONBERRow
                    Get
                        ' Nothing is cached between reads. Every access looks up the child table
                        ' by name, queries its REFPKEY index and adds a row when the result is
                        ' empty.
                        With CType(MyBase.GetSafeChildTableProperties("AKTIONBER"), AKTIONBERTable)
                            ' Only found(0) is ever used. If several AKTIONBER rows share this
                            ' REFPKEY, the rest are never read or written through this row's
                            ' properties. Which one comes first is decided by the index, not by
                            ' IDX.
                            Dim found = .IndexContainer.GetIndex(.REFPKEYColumn).Rows(PKEY)
                            ' found holds the AKTIONBER rows whose REFPKEY equals this row's PKEY.
                            ' A Count of 0 means no child exists yet.
                            If (found.Count <> 0) Then
                                ' The cast holds for rows made by AKTIONBERTable.NewRow, which
                                ' always creates an AKTIONBERRow.
                                Return CType(found(0), AKTIONBERTable.AKTIONBERRow)
                            Else
                                ' NewRow has already run InitRow, so created arrives keyed with
                                ' its RowIdentifier before the assignments below replace that key.
                                Dim created = CType(.NewRow(), AKTIONBERTable.AKTIONBERRow)
                                ' This replaces the key InitRow just set from RowIdentifier. Rows
                                ' created through this getter carry a GUID key; rows made by
                                ' calling NewRow directly keep RowIdentifier. Format "N" gives 32
                                ' lowercase hex digits without hyphens, e.g.
                                ' "a1b2c3d4e5f64789a0b1c2d3e4f5a6b7", where the default format
                                ' would give 36 characters.
                                created.PKEY = Guid.NewGuid.ToString("N")
                                ' REFPKEY must equal this row's PKEY, or the index lookup above
                                ' will not find the row again and each read would add another one.
                                created.REFPKEY = PKEY
                                ' Both keys are set before AddRow, so the row joins the table
                                ' already carrying its link to this parent.
                                .AddRow(created)
                                ' Example: a parent with PKEY "P1" and no AKTIONBER child. The
                                ' first read finds Count 0, adds a row with REFPKEY "P1" and
                                ' returns it. The next read gets that same row as found(0) and
                                ' adds nothing.
                                Return created
                            End If
                        End With
                    End Get
                End Property
                ''' <summary>
                ''' The code is stored in AKTIONBER's VALUEDB column. Reading it goes through
                ''' AKTIONBER_Row, so a first read can add a child row.
                ''' </summary>
                Public Property AKTION() As String
                    Get
                        ' Each read repeats the lookup. Two reads of AKTION cost two index queries
                        ' but create at most one row.
                        Return AKTIONBER_Row.VALUEDB
                    End Get
                    Set(ByVal Value As String)
                        ' With evaluates AKTIONBER_Row once. The lookup, and any row creation,
                        ' happens once per assignment, and both writes below land on the same
                        ' child row.
                        With AKTIONBER_Row
                            ' In a single-line If, every statement after Then belongs to the
                            ' condition, including the one after the colon. When Compare.String
                            ' reports the stored code equal to Value, nothing is written and VALUE
                            ' keeps its current text. When the code changes, VALUE is overwritten
                            ' with the raw code as well. AKTION_DESC then returns the code itself
                            ' until something writes other text into VALUE.
                            If (Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, Value)) Then .VALUEDB = Value : .VALUE = Value
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Reads VALUE, not VALUEDB. After a change through AKTION both hold the same
                ''' string; they differ only when VALUE is written some other way.
                ''' </summary>
                Public ReadOnly Property AKTION_DESC() As String
                    Get
                        Return AKTIONBER_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Same lookup-or-create as AKTIONBER_Row, against the table named "FZDIFFIDBER".
                ''' The name must match the one FZDIFFIDBERTable passes to its base constructor.
                ''' </summary>
                Public ReadOnly Property FZDIFFIDBER_Row() As FZDIFFIDBERTable.FZDIFFIDBERRow
                    Get
                        With CType(MyBase.GetSafeChildTableProperties("FZDIFFIDBER"), FZDIFFIDBERTable)
                            ' The index is asked for REFPKEY equal to this parent's current PKEY.
                            ' The same key that AKTIONBER_Row uses selects the FZDIFFIDBER child
                            ' here.
                            Dim found = .IndexContainer.GetIndex(.REFPKEYColumn).Rows(PKEY)
                            If (found.Count <> 0) Then
                                Return CType(found(0), FZDIFFIDBERTable.FZDIFFIDBERRow)
                            Else
                                Dim created = CType(.NewRow(), FZDIFFIDBERTable.FZDIFFIDBERRow)
                                ' The GUID only identifies the child row itself. The link back to
                                ' the parent rests on REFPKEY alone.
                                created.PKEY = Guid.NewGuid.ToString("N")
                                created.REFPKEY = PKEY
                                ' AddRow acts on the With target, the FZDIFFIDBER table; nothing
                                ' is added to BV_AKTIONBERTable.
                                .AddRow(created)
                                Return created
                            End If
                        End With
                    End Get
                End Property
                ''' <summary>
                ''' Reads and writes FZDIFFIDBER's VALUEDB; the property name and the table name
                ''' differ. Both get and set may create the child row.
                ''' </summary>
                Public Property FZDIFF() As String
                    Get
                        Return FZDIFFIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal Value As String)
                        With FZDIFFIDBER_Row
                            ' Same guard as AKTION: an equal code writes nothing, and a new code
                            ' overwrites both VALUEDB and VALUE with it.
                            If (Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, Value)) Then .VALUEDB = Value : .VALUE = Value
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Reads VALUE of the same FZDIFFIDBER child whose VALUEDB FZDIFF returns. Both go
                ''' through FZDIFFIDBER_Row, and either read can be the one that creates the child.
                ''' </summary>
                Public ReadOnly Property FZDIFF_DESC() As String
                    Get
                        Return FZDIFFIDBER_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Same lookup-or-create as AKTIONBER_Row, against the table named "FZDIFFBER".
                ''' </summary>
                Public ReadOnly Property FZDIFFBER_Row() As FZDIFFBERTable.FZDIFFBERRow
                    Get
                        ' If a table of another type is registered under "FZDIFFBER", this cast
                        ' throws InvalidCastException before any index query.
                        With CType(MyBase.GetSafeChildTableProperties("FZDIFFBER"), FZDIFFBERTable)
                            Dim found = .IndexContainer.GetIndex(.REFPKEYColumn).Rows(PKEY)
                            If (found.Count <> 0) Then
                                Return CType(found(0), FZDIFFBERTable.FZDIFFBERRow)
                            Else
                                Dim created = CType(.NewRow(), FZDIFFBERTable.FZDIFFBERRow)
                                ' A fresh GUID for each created row. Two parents that each create
                                ' an FZDIFFBER child get different child keys even if the parents'
                                ' own keys match.
                                created.PKEY = Guid.NewGuid.ToString("N")
                                created.REFPKEY = PKEY
                                .AddRow(created)
                                Return created
                            End If
                        End With
                    End Get
                End Property
                ''' <summary>
                ''' The property and the child table share the name FZDIFFBER. In this class,
                ''' FZDIFFBER means this property, FZDIFFBER_Row the child row and FZDIFFBERTable
                ''' the table type.
                ''' </summary>
                Public Property FZDIFFBER() As String
                    Get
                        Return FZDIFFBER_Row.VALUEDB
                    End Get
                    Set(ByVal Value As String)
                        With FZDIFFBER_Row
                            ' An equal code writes nothing; a new code overwrites both VALUEDB and
                            ' VALUE, so FZDIFFBER_DESC shows the code until VALUE is written
                            ' separately.
                            If (Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, Value)) Then .VALUEDB = Value : .VALUE = Value
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' There is no setter. The text changes only through the FZDIFFBER setter's copy,
                ''' the child row's VALUE or the row view's FZDIFFBER_VALUE.
                ''' </summary>
                Public ReadOnly Property FZDIFFBER_DESC() As String
                    Get
                        Return FZDIFFBER_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Same lookup-or-create as AKTIONBER_Row, against the table named "FZDIFFEINHBER".
                ''' </summary>
                Public ReadOnly Property FZDIFFEINHBER_Row() As FZDIFFEINHBERTable.FZDIFFEINHBERRow
                    Get
                        ' Inside the With block a leading dot refers to the FZDIFFEINHBER table:
                        ' .IndexContainer, .REFPKEYColumn, .NewRow and .AddRow all act on it. The
                        ' bare PKEY is this parent row's key.
                        With CType(MyBase.GetSafeChildTableProperties("FZDIFFEINHBER"), FZDIFFEINHBERTable)
                            Dim found = .IndexContainer.GetIndex(.REFPKEYColumn).Rows(PKEY)
                            If (found.Count <> 0) Then
                                Return CType(found(0), FZDIFFEINHBERTable.FZDIFFEINHBERRow)
                            Else
                                Dim created = CType(.NewRow(), FZDIFFEINHBERTable.FZDIFFEINHBERRow)
                                created.PKEY = Guid.NewGuid.ToString("N")
                                created.REFPKEY = PKEY
                                ' Both keys are set before AddRow, as in AKTIONBER_Row, so the
                                ' index already holds the new row under this PKEY when the getter
                                ' returns.
                                .AddRow(created)
                                Return created
                            End If
                        End With
                    End Get
                End Property
                ''' <summary>
                ''' Reads and writes FZDIFFEINHBER's VALUEDB; the property name and the table name
                ''' differ.
                ''' </summary>
                Public Property FZDIFFEINH() As String
                    Get
                        ' Example: the stored code is "A" and FZDIFFEINH = "X" is assigned. If
                        ' Compare.String reports the two as different, FZDIFFEINH and
                        ' FZDIFFEINH_DESC both return "X" afterwards.
                        Return FZDIFFEINHBER_Row.VALUEDB
                    End Get
                    Set(ByVal Value As String)
                        With FZDIFFEINHBER_Row
                            ' An equal code writes nothing; a new code overwrites both VALUEDB and
                            ' VALUE.
                            If (Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, Value)) Then .VALUEDB = Value : .VALUE = Value
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Reads VALUE of the FZDIFFEINHBER child, the column the row view shows as
                ''' "FZDIFFEINHBER_DESC".
                ''' </summary>
                Public ReadOnly Property FZDIFFEINH_DESC() As String
                    Get
                        Return FZDIFFEINHBER_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Same lookup-or-create as AKTIONBER_Row, against the table named "FRNDSLBER".
                ''' </summary>
                Public ReadOnly Property FRNDSLBER_Row() As FRNDSLBERTable.FRNDSLBERRow
                    Get
                        With CType(MyBase.GetSafeChildTableProperties("FRNDSLBER"), FRNDSLBERTable)
                            ' Any FRNDSLBER row whose REFPKEY equals this PKEY is found here,
                            ' whichever code added it. The getter does not require that it created
                            ' the row itself.
                            Dim found = .IndexContainer.GetIndex(.REFPKEYColumn).Rows(PKEY)
                            If (found.Count <> 0) Then
                                Return CType(found(0), FRNDSLBERTable.FRNDSLBERRow)
                            Else
                                Dim created = CType(.NewRow(), FRNDSLBERTable.FRNDSLBERRow)
                                created.PKEY = Guid.NewGuid.ToString("N")
                                created.REFPKEY = PKEY
                                .AddRow(created)
                                ' The returned row is already in the table, so a caller that sets
                                ' its VALUE directly changes stored data at once.
                                Return created
                            End If
                        End With
                    End Get
                End Property
                ''' <summary>
                ''' Reads and writes FRNDSLBER's VALUEDB; the property name and the table name
                ''' differ.
                ''' </summary>
                Public Property FRNDSL() As String
                    Get
                        ' Reads FRNDSLBER's VALUEDB. On a parent without an FRNDSLBER child, this
                        ' read adds one.
                        Return FRNDSLBER_Row.VALUEDB
                    End Get
                    Set(ByVal Value As String)
                        With FRNDSLBER_Row
                            ' An equal code writes nothing; a new code overwrites both VALUEDB and
                            ' VALUE.
                            If (Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, Value)) Then .VALUEDB = Value : .VALUE = Value
                        End With
                    End Set
                End Property
                Public ReadOnly Property FRNDSL_DESC() As String
                    Get
                        ' FRNDSL_DESC reads VALUE of the same child that FRNDSL reads.
                        Return FRNDSLBER_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Same lookup-or-create as AKTIONBER_Row, against the table named "LZDIFFIDBER".
                ''' </summary>
                Public ReadOnly Property LZDIFFIDBER_Row() As LZDIFFIDBERTable.LZDIFFIDBERRow
                    Get
                        ' Because rows are created inside a getter, even code that only displays
                        ' LZDIFF_DESC adds a row to LZDIFFIDBER when none exists yet.
                        With CType(MyBase.GetSafeChildTableProperties("LZDIFFIDBER"), LZDIFFIDBERTable)
                            Dim found = .IndexContainer.GetIndex(.REFPKEYColumn).Rows(PKEY)
                            If (found.Count <> 0) Then
                                Return CType(found(0), LZDIFFIDBERTable.LZDIFFIDBERRow)
                            Else
                                Dim created = CType(.NewRow(), LZDIFFIDBERTable.LZDIFFIDBERRow)
                                ' The new LZDIFFIDBER row gets its own GUID key, independent of
                                ' the keys of this parent's children in the other eight tables.
                                created.PKEY = Guid.NewGuid.ToString("N")
                                created.REFPKEY = PKEY
                                .AddRow(created)
                                Return created
                            End If
                        End With
                    End Get
                End Property
                ''' <summary>
                ''' Reads and writes LZDIFFIDBER's VALUEDB; the property name and the table name
                ''' differ.
                ''' </summary>
                Public Property LZDIFF() As String
                    Get
                        ' LZDIFF reads LZDIFFIDBER's VALUEDB; the table and property names differ,
                        ' just as FZDIFF and FZDIFFIDBER do.
                        Return LZDIFFIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal Value As String)
                        With LZDIFFIDBER_Row
                            ' An equal code writes nothing; a new code overwrites both VALUEDB and
                            ' VALUE.
                            If (Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, Value)) Then .VALUEDB = Value : .VALUE = Value
                        End With
                    End Set
                End Property
                Public ReadOnly Property LZDIFF_DESC() As String
                    Get
                        ' LZDIFF_DESC reads VALUE of the same LZDIFFIDBER child.
                        Return LZDIFFIDBER_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Same lookup-or-create as AKTIONBER_Row, against the table named "LZDIFFBER".
                ''' </summary>
                Public ReadOnly Property LZDIFFBER_Row() As LZDIFFBERTable.LZDIFFBERRow
                    Get
                        ' Same lookup against "LZDIFFBER". The LZDIFFBER property below shares the
                        ' table's name, as FZDIFFBER does.
                        With CType(MyBase.GetSafeChildTableProperties("LZDIFFBER"), LZDIFFBERTable)
                            Dim found = .IndexContainer.GetIndex(.REFPKEYColumn).Rows(PKEY)
                            If (found.Count <> 0) Then
                                Return CType(found(0), LZDIFFBERTable.LZDIFFBERRow)
                            Else
                                Dim created = CType(.NewRow(), LZDIFFBERTable.LZDIFFBERRow)
                                created.PKEY = Guid.NewGuid.ToString("N")
                                created.REFPKEY = PKEY
                                .AddRow(created)
                                Return created
                            End If
                        End With
                    End Get
                End Property
                ''' <summary>
                ''' In this class, LZDIFFBER names the string property, LZDIFFBERTable the table
                ''' type and LZDIFFBER_Row the child row.
                ''' </summary>
                Public Property LZDIFFBER() As String
                    Get
                        Return LZDIFFBER_Row.VALUEDB
                    End Get
                    Set(ByVal Value As String)
                        With LZDIFFBER_Row
                            ' An equal code writes nothing; a new code overwrites both VALUEDB and
                            ' VALUE, so LZDIFFBER_DESC shows the code until VALUE is written
                            ' separately.
                            If (Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, Value)) Then .VALUEDB = Value : .VALUE = Value
                        End With
                    End Set
                End Property
                Public ReadOnly Property LZDIFFBER_DESC() As String
                    Get
                        ' LZDIFFBER_DESC has no setter. Its text changes through LZDIFFBER's copy,
                        ' the child row's VALUE or the row view's LZDIFFBER_VALUE.
                        Return LZDIFFBER_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Same lookup-or-create as AKTIONBER_Row, against the table named "LZDIFFEINHBER".
                ''' </summary>
                Public ReadOnly Property LZDIFFEINHBER_Row() As LZDIFFEINHBERTable.LZDIFFEINHBERRow
                    Get
                        ' Example of scale: reading all nine code properties on a parent with no
                        ' children adds nine rows, one per child table. LZDIFFEINHBER receives one
                        ' of them.
                        With CType(MyBase.GetSafeChildTableProperties("LZDIFFEINHBER"), LZDIFFEINHBERTable)
                            Dim found = .IndexContainer.GetIndex(.REFPKEYColumn).Rows(PKEY)
                            If (found.Count <> 0) Then
                                Return CType(found(0), LZDIFFEINHBERTable.LZDIFFEINHBERRow)
                            Else
                                Dim created = CType(.NewRow(), LZDIFFEINHBERTable.LZDIFFEINHBERRow)
                                created.PKEY = Guid.NewGuid.ToString("N")
                                created.REFPKEY = PKEY
                                .AddRow(created)
                                Return created
                            End If
                        End With
                    End Get
                End Property
                ''' <summary>
                ''' Reads and writes LZDIFFEINHBER's VALUEDB; the property name and the table name
                ''' differ.
                ''' </summary>
                Public Property LZDIFFEINH() As String
                    Get
                        ' LZDIFFEINH reads VALUEDB of LZDIFFEINHBER; the first read on a childless
                        ' parent adds the row.
                        Return LZDIFFEINHBER_Row.VALUEDB
                    End Get
                    Set(ByVal Value As String)
                        With LZDIFFEINHBER_Row
                            ' An equal code writes nothing; a new code overwrites both VALUEDB and
                            ' VALUE.
                            If (Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, Value)) Then .VALUEDB = Value : .VALUE = Value
                        End With
                    End Set
                End Property
                Public ReadOnly Property LZDIFFEINH_DESC() As String
                    Get
                        ' LZDIFFEINH_DESC reads VALUE of the same child.
                        Return LZDIFFEINHBER_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Same lookup-or-create as AKTIONBER_Row, against the table named "LRNDSLBER".
                ''' </summary>
                Public ReadOnly Property LRNDSLBER_Row() As LRNDSLBERTable.LRNDSLBERRow
                    Get
                        ' LRNDSLBER_Row is the last of nine getters that all share this shape. A
                        ' change to the lookup rule has to be made in each of them.
                        With CType(MyBase.GetSafeChildTableProperties("LRNDSLBER"), LRNDSLBERTable)
                            Dim found = .IndexContainer.GetIndex(.REFPKEYColumn).Rows(PKEY)
                            If (found.Count <> 0) Then
                                Return CType(found(0), LRNDSLBERTable.LRNDSLBERRow)
                            Else
                                Dim created = CType(.NewRow(), LRNDSLBERTable.LRNDSLBERRow)
                                created.PKEY = Guid.NewGuid.ToString("N")
                                created.REFPKEY = PKEY
                                .AddRow(created)
                                ' Returns the row just added, so the caller's next read of LRNDSL
                                ' finds it through the index.
                                Return created
                            End If
                        End With
                    End Get
                End Property
                ''' <summary>
                ''' Reads and writes LRNDSLBER's VALUEDB; the property name and the table name
                ''' differ.
                ''' </summary>
                Public Property LRNDSL() As String
                    Get
                        ' LRNDSL reads LRNDSLBER's VALUEDB.
                        Return LRNDSLBER_Row.VALUEDB
                    End Get
                    Set(ByVal Value As String)
                        With LRNDSLBER_Row
                            ' An equal code writes nothing; a new code overwrites both VALUEDB and
                            ' VALUE.
                            If (Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, Value)) Then .VALUEDB = Value : .VALUE = Value
                        End With
                    End Set
                End Property
                Public ReadOnly Property LRNDSL_DESC() As String
                    Get
                        ' Like the other eight _DESC properties, LRNDSL_DESC is read-only on the
                        ' typed row, while the row view's LRNDSLBER_VALUE has a setter.
                        Return LRNDSLBER_Row.VALUE
                    End Get
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Child of BV_AKTIONBERTable. It holds the AKTION code in VALUEDB and its text in VALUE,
        ''' plus three more string columns. REFPKEY carries the PKEY of the parent BV_AKTIONBER row.
        ''' The only constructor that takes a parent accepts a BV_AKTIONBERTable.
        ''' </summary>
        Public Class AKTIONBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' On rows created through the parent's AKTIONBER_Row, PKEY is written twice: first to
            ''' RowIdentifier by InitRow, then to a GUID string.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            ''' <summary>
            ''' Holds the parent's PKEY. BV_AKTIONBERRow.AKTIONBER_Row queries an index on this
            ''' column to find the child.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
            ''' <summary>
            ''' VALUE is the text column. AKTION_DESC returns it, and the AKTION setter overwrites
            ''' it with a new code.
            ''' </summary>
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
            ''' <summary>
            ''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM are reachable only through this table's
            ''' row properties and the view columns AKTIONBER_VALUEFIC and its siblings.
            ''' </summary>
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            ''' <summary>
            ''' VALUEDB holds the code. The AKTION setter compares against it before writing.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

            ''' <summary>
            ''' Used by Clone. The table gets its columns but no parent.
            ''' </summary>
            Protected Sub New()
                ' The table name must equal the public constructor's, so a clone is still named
                ' "AKTIONBER".
                MyBase.New("AKTIONBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' "AKTIONBER" is the name by which the parent's relation,
            ''' BV_AKTIONBERRow.AKTIONBER_Row and BV_AKTIONBERView.CreateColumns find this table;
            ''' all four strings must stay identical.
            ''' </summary>
            Public Sub New(parentTable As BV_AKTIONBERTable)
                ' parentTable is the only link to the parent table. CreateChildTables relies on
                ' it, since it keeps no reference to the new table.
                MyBase.New("AKTIONBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The clone starts as a parentless table with the eight columns; anything else
                ' comes from InitClone.
                Return InitClone(New AKTIONBERTable())
            End Function

            ''' <summary>
            ''' Key columns come first, then the five value columns in the order CreateColumns
            ''' mirrors them.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' The key is set to RowIdentifier before MyBase.InitRow runs.
            ''' BV_AKTIONBERRow.AKTIONBER_Row then overwrites PKEY with a GUID for the rows it
            ''' creates.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                ' Unlike BV_AKTIONBERTable.InitRow, this one passes the row through MyBase.InitRow
                ' and returns whatever the base returns.
                Return MyBase.InitRow(result)
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' The row gets Me as its container, so the casts in AKTIONBERRow's properties
                ' succeed.
                Return InitRow(New AKTIONBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(AKTIONBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    ' All nine child tables return Readonly here.
                    Return PatConstants.enumTableKind.Readonly
                End Get
            End Property
            ''' <summary>
            ''' Accessors cast _container to AKTIONBERTable, so the row only works inside a table of
            ''' that type.
            ''' </summary>
            Public Class AKTIONBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' table becomes _container; each property below casts it to AKTIONBERTable.
                ''' </summary>
                Public Sub New(table As AKTIONBERTable)
                    MyBase.New(table)
                End Sub
                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, AKTIONBERTable).PKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, AKTIONBERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, AKTIONBERTable).REFPKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, AKTIONBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, AKTIONBERTable).IDXColumn)
                    End Get
                    Set
                        Me.Set(Of Integer)(CType(_container, AKTIONBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Writing VALUE directly changes only the text that AKTION_DESC and the row view's
                ''' AKTIONBER_VALUE show. The code in VALUEDB stays as it was.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, AKTIONBERTable).VALUEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, AKTIONBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(CType(_container, AKTIONBERTable).VALUEFICColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, AKTIONBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, AKTIONBERTable).VALUEQMODEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, AKTIONBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(CType(_container, AKTIONBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, AKTIONBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Writing VALUEDB directly skips the parent's compare-and-copy, so VALUE keeps its
                ''' old text.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(CType(_container, AKTIONBERTable).VALUEDBColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, AKTIONBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class


        End Class

        ''' <summary>
        ''' Child of BV_AKTIONBERTable with the same eight columns as AKTIONBERTable. It backs
        ''' FZDIFF and FZDIFF_DESC on BV_AKTIONBERRow.
        ''' </summary>
        Public Class FZDIFFIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Same column definitions as AKTIONBERTable, but each table creates its own
            ''' ModelColumn instances. One table's column fields cannot stand in for another's.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
            ''' <summary>
            ''' VALUE here is the text that FZDIFF_DESC returns on the parent row.
            ''' </summary>
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            ''' <summary>
            ''' VALUEDB here is the code that FZDIFF reads and writes.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

            ''' <summary>
            ''' Protected, so only Clone or a subclass can create an FZDIFFIDBERTable without a
            ''' parent.
            ''' </summary>
            Protected Sub New()
                MyBase.New("FZDIFFIDBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' "FZDIFFIDBER" must match the relation name target, the GetSafeChildTableProperties
            ''' key and the CreateColumns key.
            ''' </summary>
            Public Sub New(parentTable As BV_AKTIONBERTable)
                MyBase.New("FZDIFFIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Returns a parentless copy built through the protected constructor.
                Return InitClone(New FZDIFFIDBERTable())
            End Function

            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Rows created through BV_AKTIONBERRow.FZDIFFIDBER_Row get their PKEY replaced by a
            ''' GUID after this runs.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return MyBase.InitRow(result)
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' FZDIFFIDBERRow is created with Me as its container, which the row's casts rely
                ' on.
                Return InitRow(New FZDIFFIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(FZDIFFIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    ' Same table kind as the other child tables.
                    Return PatConstants.enumTableKind.Readonly
                End Get
            End Property
            ''' <summary>
            ''' Each of the eight properties casts _container to FZDIFFIDBERTable, so the row throws
            ''' InvalidCastException inside any other table type.
            ''' </summary>
            Public Class FZDIFFIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As FZDIFFIDBERTable)
                    MyBase.New(table)
                End Sub
                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, FZDIFFIDBERTable).PKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, FZDIFFIDBERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        ' The parent's FZDIFFIDBER_Row writes REFPKEY once, before AddRow.
                        ' Changing it afterwards takes the row out of that parent's lookup.
                        Return Me.Get(Of String)(CType(_container, FZDIFFIDBERTable).REFPKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, FZDIFFIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, FZDIFFIDBERTable).IDXColumn)
                    End Get
                    Set
                        Me.Set(Of Integer)(CType(_container, FZDIFFIDBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The parent shows this value as FZDIFF_DESC; the row view shows it as
                ''' "FZDIFFIDBER_DESC".
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, FZDIFFIDBERTable).VALUEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, FZDIFFIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(CType(_container, FZDIFFIDBERTable).VALUEFICColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, FZDIFFIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, FZDIFFIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, FZDIFFIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(CType(_container, FZDIFFIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, FZDIFFIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Setting VALUEDB here leaves VALUE alone; only the parent's FZDIFF setter writes
                ''' both.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(CType(_container, FZDIFFIDBERTable).VALUEDBColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, FZDIFFIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class


        End Class

        ''' <summary>
        ''' Child of BV_AKTIONBERTable with the same eight columns as AKTIONBERTable. It backs
        ''' FZDIFFBER and FZDIFFBER_DESC on BV_AKTIONBERRow.
        ''' </summary>
        Public Class FZDIFFBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY carries IsPKey; REFPKEY below holds the parent row's PKEY.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
            ''' <summary>
            ''' VALUE holds the text that FZDIFFBER_DESC returns.
            ''' </summary>
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            ''' <summary>
            ''' VALUEDB holds the code that the parent's FZDIFFBER property reads and writes.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

            Protected Sub New()
                ' Clone's constructor keeps the table name "FZDIFFBER" but gives no parent.
                MyBase.New("FZDIFFBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' "FZDIFFBER" must match the relation target, the GetSafeChildTableProperties key and
            ''' the CreateColumns key.
            ''' </summary>
            Public Sub New(parentTable As BV_AKTIONBERTable)
                ' In BV_AKTIONBERRow, "FZDIFFBER" as a bare name is the string property, not this
                ' table. Only the quoted name passed here is used for table lookups.
                MyBase.New("FZDIFFBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The clone has no parent table; whatever else it carries comes from InitClone.
                Return InitClone(New FZDIFFBERTable())
            End Function

            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' The key is set before MyBase.InitRow, so the base sees a row that already has a key.
            ''' The parent's FZDIFFBER_Row later replaces it with a GUID.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return MyBase.InitRow(result)
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' InitRow's result is the row returned to the caller, still outside the table
                ' until AddRow.
                Return InitRow(New FZDIFFBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(FZDIFFBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    ' Readonly, as in every child table here.
                    Return PatConstants.enumTableKind.Readonly
                End Get
            End Property
            ''' <summary>
            ''' Typed row of FZDIFFBER with one property per column, the same eight as the other
            ''' child rows.
            ''' </summary>
            Public Class FZDIFFBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As FZDIFFBERTable)
                    MyBase.New(table)
                End Sub
                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, FZDIFFBERTable).PKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, FZDIFFBERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        ' The parent's FZDIFFBER_Row sets this to the parent's PKEY before it adds
                        ' the row.
                        Return Me.Get(Of String)(CType(_container, FZDIFFBERTable).REFPKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, FZDIFFBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, FZDIFFBERTable).IDXColumn)
                    End Get
                    Set
                        Me.Set(Of Integer)(CType(_container, FZDIFFBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, FZDIFFBERTable).VALUEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, FZDIFFBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(CType(_container, FZDIFFBERTable).VALUEFICColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, FZDIFFBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, FZDIFFBERTable).VALUEQMODEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, FZDIFFBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(CType(_container, FZDIFFBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, FZDIFFBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        ' The parent's FZDIFFBER property reads this column; its setter writes
                        ' here and into VALUE.
                        Return Me.Get(Of String)(CType(_container, FZDIFFBERTable).VALUEDBColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, FZDIFFBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class


        End Class

        ''' <summary>
        ''' Child of BV_AKTIONBERTable with the same eight columns as AKTIONBERTable. It backs
        ''' FZDIFFEINH and FZDIFFEINH_DESC on BV_AKTIONBERRow.
        ''' </summary>
        Public Class FZDIFFEINHBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Key columns of FZDIFFEINHBER. As in the other child tables, PKEY alone carries
            ''' IsPKey.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
            ''' <summary>
            ''' VALUE holds the text FZDIFFEINH_DESC returns; VALUEDB, below, holds the code
            ''' FZDIFFEINH uses.
            ''' </summary>
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

            Protected Sub New()
                ' Clone's constructor: same name, no parent.
                MyBase.New("FZDIFFEINHBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' "FZDIFFEINHBER" must match the relation target, the GetSafeChildTableProperties key
            ''' and the CreateColumns key.
            ''' </summary>
            Public Sub New(parentTable As BV_AKTIONBERTable)
                ' The parent passes Me here from CreateChildTables; this constructor adds the
                ' eight columns and calls InitClass.
                MyBase.New("FZDIFFEINHBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' A clone starts without a parent.
                Return InitClone(New FZDIFFEINHBERTable())
            End Function

            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Same keying as the other child tables: RowIdentifier first, then the base's
                ' InitRow.
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return MyBase.InitRow(result)
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' The FZDIFFEINHBERRow's container is this table, which its casts depend on.
                Return InitRow(New FZDIFFEINHBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(FZDIFFEINHBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    ' Readonly, as for every child table.
                    Return PatConstants.enumTableKind.Readonly
                End Get
            End Property
            ''' <summary>
            ''' Typed row of FZDIFFEINHBER; every property casts _container to FZDIFFEINHBERTable.
            ''' </summary>
            Public Class FZDIFFEINHBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As FZDIFFEINHBERTable)
                    MyBase.New(table)
                End Sub
                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, FZDIFFEINHBERTable).PKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, FZDIFFEINHBERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        ' REFPKEY holds the parent's PKEY, set by FZDIFFEINHBER_Row before AddRow.
                        Return Me.Get(Of String)(CType(_container, FZDIFFEINHBERTable).REFPKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, FZDIFFEINHBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, FZDIFFEINHBERTable).IDXColumn)
                    End Get
                    Set
                        Me.Set(Of Integer)(CType(_container, FZDIFFEINHBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        ' The parent exposes this VALUE as FZDIFFEINH_DESC.
                        Return Me.Get(Of String)(CType(_container, FZDIFFEINHBERTable).VALUEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, FZDIFFEINHBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(CType(_container, FZDIFFEINHBERTable).VALUEFICColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, FZDIFFEINHBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, FZDIFFEINHBERTable).VALUEQMODEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, FZDIFFEINHBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(CType(_container, FZDIFFEINHBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, FZDIFFEINHBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        ' The parent exposes this VALUEDB as FZDIFFEINH. Writing it here does not
                        ' copy it into VALUE.
                        Return Me.Get(Of String)(CType(_container, FZDIFFEINHBERTable).VALUEDBColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, FZDIFFEINHBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class


        End Class

        ''' <summary>
        ''' Child of BV_AKTIONBERTable with the same eight columns as AKTIONBERTable. It backs
        ''' FRNDSL and FRNDSL_DESC on BV_AKTIONBERRow.
        ''' </summary>
        Public Class FRNDSLBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Key columns of FRNDSLBER, declared like those of the other child tables.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
            ''' <summary>
            ''' FRNDSL_DESC and FRNDSL read VALUE and VALUEDB of this table through the parent's
            ''' FRNDSLBER_Row.
            ''' </summary>
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

            Protected Sub New()
                ' Clone's constructor: name "FRNDSLBER", no parent.
                MyBase.New("FRNDSLBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' "FRNDSLBER" must match the relation target, the GetSafeChildTableProperties key and
            ''' the CreateColumns key.
            ''' </summary>
            Public Sub New(parentTable As BV_AKTIONBERTable)
                ' Called only from CreateChildTables, with the owning BV_AKTIONBERTable.
                MyBase.New("FRNDSLBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The copy has no parent; everything beyond the columns comes from InitClone.
                Return InitClone(New FRNDSLBERTable())
            End Function

            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                ' RowIdentifier becomes PKEY before the base runs. Rows made through FRNDSLBER_Row
                ' then get a GUID instead.
                Return MyBase.InitRow(result)
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' The row is returned keyed but not yet added.
                Return InitRow(New FRNDSLBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(FRNDSLBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    ' Readonly, as for every child table.
                    Return PatConstants.enumTableKind.Readonly
                End Get
            End Property
            ''' <summary>
            ''' Typed row of FRNDSLBER; each property casts _container to FRNDSLBERTable.
            ''' </summary>
            Public Class FRNDSLBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As FRNDSLBERTable)
                    MyBase.New(table)
                End Sub
                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, FRNDSLBERTable).PKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, FRNDSLBERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        ' Set to the parent's PKEY by FRNDSLBER_Row; the parent finds the row only
                        ' while this value matches.
                        Return Me.Get(Of String)(CType(_container, FRNDSLBERTable).REFPKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, FRNDSLBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, FRNDSLBERTable).IDXColumn)
                    End Get
                    Set
                        Me.Set(Of Integer)(CType(_container, FRNDSLBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, FRNDSLBERTable).VALUEColumn)
                    End Get
                    Set
                        ' Writing VALUE here changes what FRNDSL_DESC shows without touching the
                        ' code.
                        Me.Set(Of String)(CType(_container, FRNDSLBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(CType(_container, FRNDSLBERTable).VALUEFICColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, FRNDSLBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, FRNDSLBERTable).VALUEQMODEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, FRNDSLBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(CType(_container, FRNDSLBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, FRNDSLBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        ' The code that FRNDSL returns on the parent row.
                        Return Me.Get(Of String)(CType(_container, FRNDSLBERTable).VALUEDBColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, FRNDSLBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class


        End Class

        ''' <summary>
        ''' Child of BV_AKTIONBERTable with the same eight columns as AKTIONBERTable. It backs
        ''' LZDIFF and LZDIFF_DESC on BV_AKTIONBERRow.
        ''' </summary>
        Public Class LZDIFFIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Key columns of LZDIFFIDBER, matching those of FZDIFFIDBER.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
            ''' <summary>
            ''' VALUE holds the text LZDIFF_DESC returns; VALUEDB holds the code LZDIFF uses.
            ''' </summary>
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

            Protected Sub New()
                ' Clone's constructor: name "LZDIFFIDBER", no parent.
                MyBase.New("LZDIFFIDBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' "LZDIFFIDBER" must match the relation target, the GetSafeChildTableProperties key
            ''' and the CreateColumns key.
            ''' </summary>
            Public Sub New(parentTable As BV_AKTIONBERTable)
                ' Created by CreateChildTables with the owning BV_AKTIONBERTable as parent.
                MyBase.New("LZDIFFIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The clone has no parent.
                Return InitClone(New LZDIFFIDBERTable())
            End Function

            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                ' Keyed with RowIdentifier, then passed to the base. The parent's LZDIFFIDBER_Row
                ' replaces the key with a GUID.
                Return MyBase.InitRow(result)
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' Returns the keyed row; it joins the table only through AddRow.
                Return InitRow(New LZDIFFIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(LZDIFFIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    ' Readonly, as for every child table.
                    Return PatConstants.enumTableKind.Readonly
                End Get
            End Property
            ''' <summary>
            ''' Typed row of LZDIFFIDBER; each accessor casts _container to LZDIFFIDBERTable.
            ''' </summary>
            Public Class LZDIFFIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As LZDIFFIDBERTable)
                    MyBase.New(table)
                End Sub
                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, LZDIFFIDBERTable).PKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, LZDIFFIDBERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        ' Holds the parent's PKEY; changing it takes the row out of that parent's
                        ' LZDIFFIDBER_Row lookup.
                        Return Me.Get(Of String)(CType(_container, LZDIFFIDBERTable).REFPKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, LZDIFFIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, LZDIFFIDBERTable).IDXColumn)
                    End Get
                    Set
                        Me.Set(Of Integer)(CType(_container, LZDIFFIDBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Text shown on the parent as LZDIFF_DESC.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, LZDIFFIDBERTable).VALUEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, LZDIFFIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(CType(_container, LZDIFFIDBERTable).VALUEFICColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, LZDIFFIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, LZDIFFIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, LZDIFFIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(CType(_container, LZDIFFIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, LZDIFFIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        ' The code behind LZDIFF. Writing it here leaves VALUE unchanged.
                        Return Me.Get(Of String)(CType(_container, LZDIFFIDBERTable).VALUEDBColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, LZDIFFIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class


        End Class

        ''' <summary>
        ''' Child of BV_AKTIONBERTable with the same eight columns as AKTIONBERTable. It backs
        ''' LZDIFFBER and LZDIFFBER_DESC on BV_AKTIONBERRow.
        ''' </summary>
        Public Class LZDIFFBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Key columns of LZDIFFBER.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
            ''' <summary>
            ''' VALUE holds the text LZDIFFBER_DESC returns; VALUEDB holds the code of the parent's
            ''' LZDIFFBER property.
            ''' </summary>
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

            Protected Sub New()
                ' Clone's constructor: name "LZDIFFBER", no parent.
                MyBase.New("LZDIFFBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' "LZDIFFBER" must match the relation target, the GetSafeChildTableProperties key and
            ''' the CreateColumns key.
            ''' </summary>
            Public Sub New(parentTable As BV_AKTIONBERTable)
                ' Like FZDIFFBER, this table name is also the name of a string property on
                ' BV_AKTIONBERRow.
                MyBase.New("LZDIFFBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The clone has no parent.
                Return InitClone(New LZDIFFBERTable())
            End Function

            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                ' The row goes through the base InitRow after its key is set.
                Return MyBase.InitRow(result)
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' The row comes back keyed but not yet in the table.
                Return InitRow(New LZDIFFBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(LZDIFFBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    ' Readonly, as for every child table.
                    Return PatConstants.enumTableKind.Readonly
                End Get
            End Property
            ''' <summary>
            ''' Typed row of LZDIFFBER; each accessor casts _container to LZDIFFBERTable.
            ''' </summary>
            Public Class LZDIFFBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As LZDIFFBERTable)
                    MyBase.New(table)
                End Sub
                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, LZDIFFBERTable).PKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, LZDIFFBERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        ' Written once by LZDIFFBER_Row with the parent's PKEY.
                        Return Me.Get(Of String)(CType(_container, LZDIFFBERTable).REFPKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, LZDIFFBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, LZDIFFBERTable).IDXColumn)
                    End Get
                    Set
                        Me.Set(Of Integer)(CType(_container, LZDIFFBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, LZDIFFBERTable).VALUEColumn)
                    End Get
                    Set
                        ' Writing VALUE here changes what LZDIFFBER_DESC shows; the code stays as
                        ' it was.
                        Me.Set(Of String)(CType(_container, LZDIFFBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(CType(_container, LZDIFFBERTable).VALUEFICColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, LZDIFFBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, LZDIFFBERTable).VALUEQMODEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, LZDIFFBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(CType(_container, LZDIFFBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, LZDIFFBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        ' The code behind the parent's LZDIFFBER property.
                        Return Me.Get(Of String)(CType(_container, LZDIFFBERTable).VALUEDBColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, LZDIFFBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class


        End Class

        ''' <summary>
        ''' Child of BV_AKTIONBERTable with the same eight columns as AKTIONBERTable. It backs
        ''' LZDIFFEINH and LZDIFFEINH_DESC on BV_AKTIONBERRow.
        ''' </summary>
        Public Class LZDIFFEINHBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Key columns of LZDIFFEINHBER.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
            ''' <summary>
            ''' VALUE holds the text LZDIFFEINH_DESC returns; VALUEDB holds the code LZDIFFEINH
            ''' uses.
            ''' </summary>
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

            Protected Sub New()
                ' Clone's constructor: name "LZDIFFEINHBER", no parent.
                MyBase.New("LZDIFFEINHBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' "LZDIFFEINHBER" must match the relation target, the GetSafeChildTableProperties key
            ''' and the CreateColumns key.
            ''' </summary>
            Public Sub New(parentTable As BV_AKTIONBERTable)
                ' Created from CreateChildTables with the owning BV_AKTIONBERTable.
                MyBase.New("LZDIFFEINHBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The clone has no parent.
                Return InitClone(New LZDIFFEINHBERTable())
            End Function

            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                ' Same two-step keying as the other child tables.
                Return MyBase.InitRow(result)
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' Returns the keyed row; LZDIFFEINHBER_Row then swaps its key for a GUID and adds
                ' it.
                Return InitRow(New LZDIFFEINHBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(LZDIFFEINHBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    ' Readonly, as for every child table.
                    Return PatConstants.enumTableKind.Readonly
                End Get
            End Property
            ''' <summary>
            ''' Typed row of LZDIFFEINHBER; each accessor casts _container to LZDIFFEINHBERTable.
            ''' </summary>
            Public Class LZDIFFEINHBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As LZDIFFEINHBERTable)
                    MyBase.New(table)
                End Sub
                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, LZDIFFEINHBERTable).PKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, LZDIFFEINHBERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        ' Set by LZDIFFEINHBER_Row to the parent's PKEY before AddRow.
                        Return Me.Get(Of String)(CType(_container, LZDIFFEINHBERTable).REFPKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, LZDIFFEINHBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, LZDIFFEINHBERTable).IDXColumn)
                    End Get
                    Set
                        Me.Set(Of Integer)(CType(_container, LZDIFFEINHBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, LZDIFFEINHBERTable).VALUEColumn)
                    End Get
                    Set
                        ' Writing VALUE here changes what LZDIFFEINH_DESC shows; the code stays as
                        ' it was.
                        Me.Set(Of String)(CType(_container, LZDIFFEINHBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(CType(_container, LZDIFFEINHBERTable).VALUEFICColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, LZDIFFEINHBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, LZDIFFEINHBERTable).VALUEQMODEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, LZDIFFEINHBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(CType(_container, LZDIFFEINHBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, LZDIFFEINHBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        ' The code behind LZDIFFEINH on the parent row.
                        Return Me.Get(Of String)(CType(_container, LZDIFFEINHBERTable).VALUEDBColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, LZDIFFEINHBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class


        End Class

        ''' <summary>
        ''' Child of BV_AKTIONBERTable with the same eight columns as AKTIONBERTable. It backs
        ''' LRNDSL and LRNDSL_DESC on BV_AKTIONBERRow.
        ''' </summary>
        Public Class LRNDSLBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Key columns of LRNDSLBER, the last child table.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
            ''' <summary>
            ''' VALUE holds the text LRNDSL_DESC returns; VALUEDB holds the code LRNDSL uses.
            ''' </summary>
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

            Protected Sub New()
                ' Clone's constructor: name "LRNDSLBER", no parent.
                MyBase.New("LRNDSLBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' "LRNDSLBER" must match the relation target, the GetSafeChildTableProperties key and
            ''' the CreateColumns key.
            ''' </summary>
            Public Sub New(parentTable As BV_AKTIONBERTable)
                ' Created last by CreateChildTables, with the owning BV_AKTIONBERTable as parent.
                MyBase.New("LRNDSLBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The clone has no parent.
                Return InitClone(New LRNDSLBERTable())
            End Function

            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                ' RowIdentifier becomes the key first; the base InitRow then runs on the keyed
                ' row.
                Return MyBase.InitRow(result)
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' Returns the keyed row, not yet added to the table.
                Return InitRow(New LRNDSLBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(LRNDSLBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    ' Readonly, as for every child table.
                    Return PatConstants.enumTableKind.Readonly
                End Get
            End Property
            ''' <summary>
            ''' Typed row of LRNDSLBER; each accessor casts _container to LRNDSLBERTable.
            ''' </summary>
            Public Class LRNDSLBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As LRNDSLBERTable)
                    MyBase.New(table)
                End Sub
                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, LRNDSLBERTable).PKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, LRNDSLBERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        ' Holds the parent's PKEY, written by LRNDSLBER_Row before AddRow.
                        Return Me.Get(Of String)(CType(_container, LRNDSLBERTable).REFPKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, LRNDSLBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, LRNDSLBERTable).IDXColumn)
                    End Get
                    Set
                        Me.Set(Of Integer)(CType(_container, LRNDSLBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, LRNDSLBERTable).VALUEColumn)
                    End Get
                    Set
                        ' Writing VALUE here changes what LRNDSL_DESC shows; the code stays as it
                        ' was.
                        Me.Set(Of String)(CType(_container, LRNDSLBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(CType(_container, LRNDSLBERTable).VALUEFICColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, LRNDSLBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, LRNDSLBERTable).VALUEQMODEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, LRNDSLBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(CType(_container, LRNDSLBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, LRNDSLBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        ' The code behind LRNDSL on the parent row.
                        Return Me.Get(Of String)(CType(_container, LRNDSLBERTable).VALUEDBColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, LRNDSLBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class


        End Class

        Partial Public Class BV_AKTIONBERRowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' DisplayName puts the description column (VALUE) under "&lt;table&gt;_DESC" and the
            ''' code column (VALUEDB) under the bare table name. This matches the AKTION /
            ''' AKTION_DESC pair on BV_AKTIONBERRow. These setters call Set on their own column
            ''' only. They lack the compare-and-copy step of BV_AKTIONBERRow.AKTION, so assigning
            ''' AKTIONBER_VALUEDB here leaves AKTIONBER_VALUE as it was.
            ''' </summary>
            <System.ComponentModel.DisplayName("AKTIONBER_DESC")> Public Property AKTIONBER_VALUE() As String
                Get
                    ' _container is cast to BV_AKTIONBERView. A row view held by any other
                    ' container type throws InvalidCastException on every accessor in this class.
                    Return Me.Get(Of String)(CType(_container, BV_AKTIONBERView).AKTIONBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    ' The value goes into the view column built on AKTIONBER's VALUE column, the
                    ' same text that BV_AKTIONBERRow.AKTION_DESC reads.
                    Me.Set(Of String)(CType(_container, BV_AKTIONBERView).AKTIONBER_VALUEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' For VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM the display name equals the property
            ''' name. In every group only VALUE and VALUEDB are renamed, to "_DESC" and to the bare
            ''' table name.
            ''' </summary>
            <System.ComponentModel.DisplayName("AKTIONBER_VALUEFIC")> Public Property AKTIONBER_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_AKTIONBERView).AKTIONBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_AKTIONBERView).AKTIONBER_VALUEFICColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The display name only affects components that read DisplayNameAttribute. Code that
            ''' binds by property name still uses AKTIONBER_VALUEQMODE.
            ''' </summary>
            <System.ComponentModel.DisplayName("AKTIONBER_VALUEQMODE")> Public Property AKTIONBER_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_AKTIONBERView).AKTIONBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_AKTIONBERView).AKTIONBER_VALUEQMODEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The typed row has no counterpart for this column; the row view and AKTIONBERRow are
            ''' the only ways to reach it.
            ''' </summary>
            <System.ComponentModel.DisplayName("AKTIONBER_VALUEINFOCONDPARAM")> Public Property AKTIONBER_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_AKTIONBERView).AKTIONBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_AKTIONBERView).AKTIONBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Shown as "AKTIONBER". This is the code column that BV_AKTIONBERRow.AKTION reads and
            ''' writes.
            ''' </summary>
            <System.ComponentModel.DisplayName("AKTIONBER")> Public Property AKTIONBER_VALUEDB() As String
                Get
                    ' Reads through the view column set in CreateColumns. Before that method has
                    ' run, Get receives Nothing as the column.
                    Return Me.Get(Of String)(CType(_container, BV_AKTIONBERView).AKTIONBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    ' Writes only the code. AKTIONBER_VALUE, shown as "AKTIONBER_DESC", keeps its
                    ' old text until set separately.
                    Me.Set(Of String)(CType(_container, BV_AKTIONBERView).AKTIONBER_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Shown as "FZDIFFIDBER_DESC"; the matching row properties are FZDIFF_DESC for this
            ''' column and FZDIFF for FZDIFFIDBER_VALUEDB.
            ''' </summary>
            <System.ComponentModel.DisplayName("FZDIFFIDBER_DESC")> Public Property FZDIFFIDBER_VALUE() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_AKTIONBERView).FZDIFFIDBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    ' Setting the description here does not touch FZDIFFIDBER_VALUEDB, so the code
                    ' and its text can differ.
                    Me.Set(Of String)(CType(_container, BV_AKTIONBERView).FZDIFFIDBER_VALUEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The FZDIFFIDBER columns keep the table name in both property and display name. Only
            ''' the typed row shortens it to FZDIFF.
            ''' </summary>
            <System.ComponentModel.DisplayName("FZDIFFIDBER_VALUEFIC")> Public Property FZDIFFIDBER_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_AKTIONBERView).FZDIFFIDBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_AKTIONBERView).FZDIFFIDBER_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("FZDIFFIDBER_VALUEQMODE")> Public Property FZDIFFIDBER_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_AKTIONBERView).FZDIFFIDBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_AKTIONBERView).FZDIFFIDBER_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("FZDIFFIDBER_VALUEINFOCONDPARAM")> Public Property FZDIFFIDBER_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_AKTIONBERView).FZDIFFIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_AKTIONBERView).FZDIFFIDBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Shown as "FZDIFFIDBER". On the typed row, FZDIFF's setter also copies the code into
            ''' VALUE; this setter writes the code alone.
            ''' </summary>
            <System.ComponentModel.DisplayName("FZDIFFIDBER")> Public Property FZDIFFIDBER_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_AKTIONBERView).FZDIFFIDBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_AKTIONBERView).FZDIFFIDBER_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Shown as "FZDIFFBER_DESC"; the matching row properties are FZDIFFBER_DESC and
            ''' FZDIFFBER.
            ''' </summary>
            <System.ComponentModel.DisplayName("FZDIFFBER_DESC")> Public Property FZDIFFBER_VALUE() As String
                Get
                    ' The text column of FZDIFFBER, read on the typed row as FZDIFFBER_DESC.
                    Return Me.Get(Of String)(CType(_container, BV_AKTIONBERView).FZDIFFBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_AKTIONBERView).FZDIFFBER_VALUEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The FZDIFFBER middle columns have no typed-row property on BV_AKTIONBERRow.
            ''' </summary>
            <System.ComponentModel.DisplayName("FZDIFFBER_VALUEFIC")> Public Property FZDIFFBER_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_AKTIONBERView).FZDIFFBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_AKTIONBERView).FZDIFFBER_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("FZDIFFBER_VALUEQMODE")> Public Property FZDIFFBER_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_AKTIONBERView).FZDIFFBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_AKTIONBERView).FZDIFFBER_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("FZDIFFBER_VALUEINFOCONDPARAM")> Public Property FZDIFFBER_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_AKTIONBERView).FZDIFFBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_AKTIONBERView).FZDIFFBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Shown as "FZDIFFBER", the same text as the property name FZDIFFBER on the typed row.
            ''' </summary>
            <System.ComponentModel.DisplayName("FZDIFFBER")> Public Property FZDIFFBER_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_AKTIONBERView).FZDIFFBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_AKTIONBERView).FZDIFFBER_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Shown as "FZDIFFEINHBER_DESC"; the matching row properties are FZDIFFEINH_DESC and
            ''' FZDIFFEINH.
            ''' </summary>
            <System.ComponentModel.DisplayName("FZDIFFEINHBER_DESC")> Public Property FZDIFFEINHBER_VALUE() As String
                Get
                    ' The text column of FZDIFFEINHBER, read on the typed row as FZDIFFEINH_DESC.
                    Return Me.Get(Of String)(CType(_container, BV_AKTIONBERView).FZDIFFEINHBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_AKTIONBERView).FZDIFFEINHBER_VALUEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' FZDIFFEINHBER's middle columns are reachable here and on FZDIFFEINHBERRow only.
            ''' </summary>
            <System.ComponentModel.DisplayName("FZDIFFEINHBER_VALUEFIC")> Public Property FZDIFFEINHBER_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_AKTIONBERView).FZDIFFEINHBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_AKTIONBERView).FZDIFFEINHBER_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("FZDIFFEINHBER_VALUEQMODE")> Public Property FZDIFFEINHBER_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_AKTIONBERView).FZDIFFEINHBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_AKTIONBERView).FZDIFFEINHBER_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("FZDIFFEINHBER_VALUEINFOCONDPARAM")> Public Property FZDIFFEINHBER_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_AKTIONBERView).FZDIFFEINHBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_AKTIONBERView).FZDIFFEINHBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Shown as "FZDIFFEINHBER". Assigning it leaves FZDIFFEINHBER_VALUE as it was.
            ''' </summary>
            <System.ComponentModel.DisplayName("FZDIFFEINHBER")> Public Property FZDIFFEINHBER_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_AKTIONBERView).FZDIFFEINHBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_AKTIONBERView).FZDIFFEINHBER_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Shown as "FRNDSLBER_DESC"; the matching row properties are FRNDSL_DESC and FRNDSL.
            ''' </summary>
            <System.ComponentModel.DisplayName("FRNDSLBER_DESC")> Public Property FRNDSLBER_VALUE() As String
                Get
                    ' The text column of FRNDSLBER, read on the typed row as FRNDSL_DESC.
                    Return Me.Get(Of String)(CType(_container, BV_AKTIONBERView).FRNDSLBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_AKTIONBERView).FRNDSLBER_VALUEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' FRNDSLBER's middle columns are reachable here and on FRNDSLBERRow only.
            ''' </summary>
            <System.ComponentModel.DisplayName("FRNDSLBER_VALUEFIC")> Public Property FRNDSLBER_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_AKTIONBERView).FRNDSLBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_AKTIONBERView).FRNDSLBER_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("FRNDSLBER_VALUEQMODE")> Public Property FRNDSLBER_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_AKTIONBERView).FRNDSLBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_AKTIONBERView).FRNDSLBER_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("FRNDSLBER_VALUEINFOCONDPARAM")> Public Property FRNDSLBER_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_AKTIONBERView).FRNDSLBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_AKTIONBERView).FRNDSLBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Shown as "FRNDSLBER". Unlike the FRNDSL setter on the typed row, this writes the
            ''' code alone.
            ''' </summary>
            <System.ComponentModel.DisplayName("FRNDSLBER")> Public Property FRNDSLBER_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_AKTIONBERView).FRNDSLBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_AKTIONBERView).FRNDSLBER_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Shown as "LZDIFFIDBER_DESC"; the matching row properties are LZDIFF_DESC and LZDIFF.
            ''' </summary>
            <System.ComponentModel.DisplayName("LZDIFFIDBER_DESC")> Public Property LZDIFFIDBER_VALUE() As String
                Get
                    ' The text column of LZDIFFIDBER, read on the typed row as LZDIFF_DESC.
                    Return Me.Get(Of String)(CType(_container, BV_AKTIONBERView).LZDIFFIDBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_AKTIONBERView).LZDIFFIDBER_VALUEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The LZDIFFIDBER columns keep the table name here; only the typed row shortens it to
            ''' LZDIFF.
            ''' </summary>
            <System.ComponentModel.DisplayName("LZDIFFIDBER_VALUEFIC")> Public Property LZDIFFIDBER_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_AKTIONBERView).LZDIFFIDBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_AKTIONBERView).LZDIFFIDBER_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("LZDIFFIDBER_VALUEQMODE")> Public Property LZDIFFIDBER_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_AKTIONBERView).LZDIFFIDBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_AKTIONBERView).LZDIFFIDBER_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("LZDIFFIDBER_VALUEINFOCONDPARAM")> Public Property LZDIFFIDBER_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_AKTIONBERView).LZDIFFIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_AKTIONBERView).LZDIFFIDBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Shown as "LZDIFFIDBER". Assigning it leaves LZDIFFIDBER_VALUE unchanged.
            ''' </summary>
            <System.ComponentModel.DisplayName("LZDIFFIDBER")> Public Property LZDIFFIDBER_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_AKTIONBERView).LZDIFFIDBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_AKTIONBERView).LZDIFFIDBER_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Shown as "LZDIFFBER_DESC"; the matching row properties are LZDIFFBER_DESC and
            ''' LZDIFFBER.
            ''' </summary>
            <System.ComponentModel.DisplayName("LZDIFFBER_DESC")> Public Property LZDIFFBER_VALUE() As String
                Get
                    ' The text column of LZDIFFBER, read on the typed row as LZDIFFBER_DESC.
                    Return Me.Get(Of String)(CType(_container, BV_AKTIONBERView).LZDIFFBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_AKTIONBERView).LZDIFFBER_VALUEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' LZDIFFBER's middle columns are reachable here and on LZDIFFBERRow only.
            ''' </summary>
            <System.ComponentModel.DisplayName("LZDIFFBER_VALUEFIC")> Public Property LZDIFFBER_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_AKTIONBERView).LZDIFFBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_AKTIONBERView).LZDIFFBER_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("LZDIFFBER_VALUEQMODE")> Public Property LZDIFFBER_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_AKTIONBERView).LZDIFFBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_AKTIONBERView).LZDIFFBER_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("LZDIFFBER_VALUEINFOCONDPARAM")> Public Property LZDIFFBER_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_AKTIONBERView).LZDIFFBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_AKTIONBERView).LZDIFFBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Shown as "LZDIFFBER", the same as the typed row's property name. Only that
            ''' property's setter also copies the code into VALUE.
            ''' </summary>
            <System.ComponentModel.DisplayName("LZDIFFBER")> Public Property LZDIFFBER_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_AKTIONBERView).LZDIFFBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_AKTIONBERView).LZDIFFBER_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Shown as "LZDIFFEINHBER_DESC"; the matching row properties are LZDIFFEINH_DESC and
            ''' LZDIFFEINH.
            ''' </summary>
            <System.ComponentModel.DisplayName("LZDIFFEINHBER_DESC")> Public Property LZDIFFEINHBER_VALUE() As String
                Get
                    ' The text column of LZDIFFEINHBER, read on the typed row as LZDIFFEINH_DESC.
                    Return Me.Get(Of String)(CType(_container, BV_AKTIONBERView).LZDIFFEINHBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_AKTIONBERView).LZDIFFEINHBER_VALUEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' LZDIFFEINHBER's middle columns are reachable here and on LZDIFFEINHBERRow only.
            ''' </summary>
            <System.ComponentModel.DisplayName("LZDIFFEINHBER_VALUEFIC")> Public Property LZDIFFEINHBER_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_AKTIONBERView).LZDIFFEINHBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_AKTIONBERView).LZDIFFEINHBER_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("LZDIFFEINHBER_VALUEQMODE")> Public Property LZDIFFEINHBER_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_AKTIONBERView).LZDIFFEINHBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_AKTIONBERView).LZDIFFEINHBER_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("LZDIFFEINHBER_VALUEINFOCONDPARAM")> Public Property LZDIFFEINHBER_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_AKTIONBERView).LZDIFFEINHBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_AKTIONBERView).LZDIFFEINHBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Shown as "LZDIFFEINHBER". Assigning it leaves LZDIFFEINHBER_VALUE unchanged.
            ''' </summary>
            <System.ComponentModel.DisplayName("LZDIFFEINHBER")> Public Property LZDIFFEINHBER_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_AKTIONBERView).LZDIFFEINHBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_AKTIONBERView).LZDIFFEINHBER_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Shown as "LRNDSLBER_DESC"; the matching row properties are LRNDSL_DESC and LRNDSL.
            ''' </summary>
            <System.ComponentModel.DisplayName("LRNDSLBER_DESC")> Public Property LRNDSLBER_VALUE() As String
                Get
                    ' The text column of LRNDSLBER, read on the typed row as LRNDSL_DESC.
                    Return Me.Get(Of String)(CType(_container, BV_AKTIONBERView).LRNDSLBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_AKTIONBERView).LRNDSLBER_VALUEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' LRNDSLBER's middle columns are the last of the 27 that only the row view and the
            ''' child rows expose.
            ''' </summary>
            <System.ComponentModel.DisplayName("LRNDSLBER_VALUEFIC")> Public Property LRNDSLBER_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_AKTIONBERView).LRNDSLBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_AKTIONBERView).LRNDSLBER_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("LRNDSLBER_VALUEQMODE")> Public Property LRNDSLBER_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_AKTIONBERView).LRNDSLBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_AKTIONBERView).LRNDSLBER_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("LRNDSLBER_VALUEINFOCONDPARAM")> Public Property LRNDSLBER_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_AKTIONBERView).LRNDSLBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_AKTIONBERView).LRNDSLBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Shown as "LRNDSLBER". Like every setter in this class, it writes its own column
            ''' only.
            ''' </summary>
            <System.ComponentModel.DisplayName("LRNDSLBER")> Public Property LRNDSLBER_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_AKTIONBERView).LRNDSLBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    ' The last of the 45 setters; each casts _container to BV_AKTIONBERView before
                    ' writing.
                    Me.Set(Of String)(CType(_container, BV_AKTIONBERView).LRNDSLBER_VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class


End Namespace
