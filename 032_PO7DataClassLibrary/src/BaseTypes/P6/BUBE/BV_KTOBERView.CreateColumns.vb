' Builds the column set of a view by letting the base class add its own columns and then fetching
' ten tables by key from the shared _Tables collection. For each table it wraps the same five
' source columns (VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB) into string-typed
' ModelColumn objects, giving 50 view columns in all. Each wrapped column is kept in a backing
' field and also appended to Columns, so it can be reached both by position in the collection and
' through a typed read-only property. The properties only return what CreateColumns stored in
' those fields, so CreateColumns has to run before the properties are read.
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.BUBE
    Partial Public Class BV_KTOBERView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Erstellt die Spalten der View
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' The base implementation runs first, so any columns it adds come before the 50
            ' columns added here. Code that addresses Columns by index depends on this order.
            MyBase.CreateColumns()

            ' All ten tables are fetched up front, so each block below can read its source column
            ' straight from a local variable. Each key string is the name under which the table
            ' sits in _Tables and must match it exactly. The result is assigned to a specific
            ' table type, because the blocks below use the typed column properties of that type.
            Dim KTOSOLLBER As KTOSOLLBERTable = _Tables.Value("KTOSOLLBER")
            Dim KTOHABENBER As KTOHABENBERTable = _Tables.Value("KTOHABENBER")
            Dim BUBRUTTOBER As BUBRUTTOBERTable = _Tables.Value("BUBRUTTOBER")
            Dim USTSLBER As USTSLBERTable = _Tables.Value("USTSLBER")
            Dim USTBETRAGBER As USTBETRAGBERTable = _Tables.Value("USTBETRAGBER")
            Dim USTKENSHBER As USTKENSHBERTable = _Tables.Value("USTKENSHBER")
            Dim USTKTONRBER As USTKTONRBERTable = _Tables.Value("USTKTONRBER")
            Dim KSTSOLLBER As KSTSOLLBERTable = _Tables.Value("KSTSOLLBER")
            Dim KSTHABENBER As KSTHABENBERTable = _Tables.Value("KSTHABENBER")
            Dim BUNETTOBER As BUNETTOBERTable = _Tables.Value("BUNETTOBER")

            ' Every block follows one pattern: the view column's name is the table key, an
            ' underscore and the source column's name without its "Column" suffix, for example
            ' "KTOSOLLBER" with VALUEColumn gives "KTOSOLLBER_VALUE". The source column is cast to
            ' the non-generic ModelColumn, the two optional arguments are passed as Nothing, and
            ' an empty filter array is passed instead of Nothing. Both type arguments are String,
            ' so the view exposes these values as strings.
            _KTOSOLLBER_VALUEColumn = New ModelColumn(Of String, String)("KTOSOLLBER_VALUE", CType(KTOSOLLBER.VALUEColumn, ModelColumn), Nothing, Nothing, New ModelColumnFilter() {})
            ' Assigning the field before adding it makes the field and the entry in Columns the
            ' same object. The order of the Add calls sets the position of each column in the
            ' collection.
            Columns.Add(_KTOSOLLBER_VALUEColumn)

            ' The remaining four columns of the first table follow the same pattern. A new source
            ' column would need its own backing field, a block here and, if it should be reachable
            ' directly, a property below.
            _KTOSOLLBER_VALUEFICColumn = New ModelColumn(Of String, String)("KTOSOLLBER_VALUEFIC", CType(KTOSOLLBER.VALUEFICColumn, ModelColumn), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_KTOSOLLBER_VALUEFICColumn)

            _KTOSOLLBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("KTOSOLLBER_VALUEQMODE", CType(KTOSOLLBER.VALUEQMODEColumn, ModelColumn), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_KTOSOLLBER_VALUEQMODEColumn)

            _KTOSOLLBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("KTOSOLLBER_VALUEINFOCONDPARAM", CType(KTOSOLLBER.VALUEINFOCONDPARAMColumn, ModelColumn), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_KTOSOLLBER_VALUEINFOCONDPARAMColumn)

            _KTOSOLLBER_VALUEDBColumn = New ModelColumn(Of String, String)("KTOSOLLBER_VALUEDB", CType(KTOSOLLBER.VALUEDBColumn, ModelColumn), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_KTOSOLLBER_VALUEDBColumn)

            ' The five columns of the second table follow. The names keep the table-key prefix, so
            ' VALUE from this table becomes "KTOHABENBER_VALUE" and never collides with
            ' "KTOSOLLBER_VALUE", even though both wrap a column called VALUE.
            _KTOHABENBER_VALUEColumn = New ModelColumn(Of String, String)("KTOHABENBER_VALUE", CType(KTOHABENBER.VALUEColumn, ModelColumn), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_KTOHABENBER_VALUEColumn)

            _KTOHABENBER_VALUEFICColumn = New ModelColumn(Of String, String)("KTOHABENBER_VALUEFIC", CType(KTOHABENBER.VALUEFICColumn, ModelColumn), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_KTOHABENBER_VALUEFICColumn)

            _KTOHABENBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("KTOHABENBER_VALUEQMODE", CType(KTOHABENBER.VALUEQMODEColumn, ModelColumn), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_KTOHABENBER_VALUEQMODEColumn)

            _KTOHABENBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("KTOHABENBER_VALUEINFOCONDPARAM", CType(KTOHABENBER.VALUEINFOCONDPARAMColumn, ModelColumn), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_KTOHABENBER_VALUEINFOCONDPARAMColumn)

            _KTOHABENBER_VALUEDBColumn = New ModelColumn(Of String, String)("KTOHABENBER_VALUEDB", CType(KTOHABENBER.VALUEDBColumn, ModelColumn), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_KTOHABENBER_VALUEDBColumn)

            ' The BUBRUTTOBER block is the third in the sequence. With five columns per table, its
            ' first column lands at offset 10 after the base columns.
            _BUBRUTTOBER_VALUEColumn = New ModelColumn(Of String, String)("BUBRUTTOBER_VALUE", CType(BUBRUTTOBER.VALUEColumn, ModelColumn), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_BUBRUTTOBER_VALUEColumn)

            _BUBRUTTOBER_VALUEFICColumn = New ModelColumn(Of String, String)("BUBRUTTOBER_VALUEFIC", CType(BUBRUTTOBER.VALUEFICColumn, ModelColumn), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_BUBRUTTOBER_VALUEFICColumn)

            _BUBRUTTOBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("BUBRUTTOBER_VALUEQMODE", CType(BUBRUTTOBER.VALUEQMODEColumn, ModelColumn), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_BUBRUTTOBER_VALUEQMODEColumn)

            _BUBRUTTOBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BUBRUTTOBER_VALUEINFOCONDPARAM", CType(BUBRUTTOBER.VALUEINFOCONDPARAMColumn, ModelColumn), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_BUBRUTTOBER_VALUEINFOCONDPARAMColumn)

            _BUBRUTTOBER_VALUEDBColumn = New ModelColumn(Of String, String)("BUBRUTTOBER_VALUEDB", CType(BUBRUTTOBER.VALUEDBColumn, ModelColumn), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_BUBRUTTOBER_VALUEDBColumn)

            ' The USTSLBER columns follow at offset 15 after the base columns. Only the table
            ' variable and the name prefix change from the blocks above.
            _USTSLBER_VALUEColumn = New ModelColumn(Of String, String)("USTSLBER_VALUE", CType(USTSLBER.VALUEColumn, ModelColumn), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_USTSLBER_VALUEColumn)

            _USTSLBER_VALUEFICColumn = New ModelColumn(Of String, String)("USTSLBER_VALUEFIC", CType(USTSLBER.VALUEFICColumn, ModelColumn), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_USTSLBER_VALUEFICColumn)

            _USTSLBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("USTSLBER_VALUEQMODE", CType(USTSLBER.VALUEQMODEColumn, ModelColumn), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_USTSLBER_VALUEQMODEColumn)

            _USTSLBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("USTSLBER_VALUEINFOCONDPARAM", CType(USTSLBER.VALUEINFOCONDPARAMColumn, ModelColumn), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_USTSLBER_VALUEINFOCONDPARAMColumn)

            _USTSLBER_VALUEDBColumn = New ModelColumn(Of String, String)("USTSLBER_VALUEDB", CType(USTSLBER.VALUEDBColumn, ModelColumn), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_USTSLBER_VALUEDBColumn)

            ' The USTBETRAGBER columns occupy offsets 20 to 24 after the base columns.
            _USTBETRAGBER_VALUEColumn = New ModelColumn(Of String, String)("USTBETRAGBER_VALUE", CType(USTBETRAGBER.VALUEColumn, ModelColumn), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_USTBETRAGBER_VALUEColumn)

            _USTBETRAGBER_VALUEFICColumn = New ModelColumn(Of String, String)("USTBETRAGBER_VALUEFIC", CType(USTBETRAGBER.VALUEFICColumn, ModelColumn), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_USTBETRAGBER_VALUEFICColumn)

            _USTBETRAGBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("USTBETRAGBER_VALUEQMODE", CType(USTBETRAGBER.VALUEQMODEColumn, ModelColumn), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_USTBETRAGBER_VALUEQMODEColumn)

            _USTBETRAGBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("USTBETRAGBER_VALUEINFOCONDPARAM", CType(USTBETRAGBER.VALUEINFOCONDPARAMColumn, ModelColumn), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_USTBETRAGBER_VALUEINFOCONDPARAMColumn)

            _USTBETRAGBER_VALUEDBColumn = New ModelColumn(Of String, String)("USTBETRAGBER_VALUEDB", CType(USTBETRAGBER.VALUEDBColumn, ModelColumn), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_USTBETRAGBER_VALUEDBColumn)

            ' The USTKENSHBER columns occupy offsets 25 to 29. The name passed to the constructor
            ' and the table variable must name the same table, or a column ends up under another
            ' table's prefix.
            _USTKENSHBER_VALUEColumn = New ModelColumn(Of String, String)("USTKENSHBER_VALUE", CType(USTKENSHBER.VALUEColumn, ModelColumn), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_USTKENSHBER_VALUEColumn)

            _USTKENSHBER_VALUEFICColumn = New ModelColumn(Of String, String)("USTKENSHBER_VALUEFIC", CType(USTKENSHBER.VALUEFICColumn, ModelColumn), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_USTKENSHBER_VALUEFICColumn)

            _USTKENSHBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("USTKENSHBER_VALUEQMODE", CType(USTKENSHBER.VALUEQMODEColumn, ModelColumn), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_USTKENSHBER_VALUEQMODEColumn)

            _USTKENSHBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("USTKENSHBER_VALUEINFOCONDPARAM", CType(USTKENSHBER.VALUEINFOCONDPARAMColumn, ModelColumn), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_USTKENSHBER_VALUEINFOCONDPARAMColumn)

            _USTKENSHBER_VALUEDBColumn = New ModelColumn(Of String, String)("USTKENSHBER_VALUEDB", CType(USTKENSHBER.VALUEDBColumn, ModelColumn), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_USTKENSHBER_VALUEDBColumn)

            ' The USTKTONRBER columns occupy offsets 30 to 34 after the base columns.
            _USTKTONRBER_VALUEColumn = New ModelColumn(Of String, String)("USTKTONRBER_VALUE", CType(USTKTONRBER.VALUEColumn, ModelColumn), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_USTKTONRBER_VALUEColumn)

            _USTKTONRBER_VALUEFICColumn = New ModelColumn(Of String, String)("USTKTONRBER_VALUEFIC", CType(USTKTONRBER.VALUEFICColumn, ModelColumn), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_USTKTONRBER_VALUEFICColumn)

            _USTKTONRBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("USTKTONRBER_VALUEQMODE", CType(USTKTONRBER.VALUEQMODEColumn, ModelColumn), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_USTKTONRBER_VALUEQMODEColumn)

            _USTKTONRBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("USTKTONRBER_VALUEINFOCONDPARAM", CType(USTKTONRBER.VALUEINFOCONDPARAMColumn, ModelColumn), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_USTKTONRBER_VALUEINFOCONDPARAMColumn)

            _USTKTONRBER_VALUEDBColumn = New ModelColumn(Of String, String)("USTKTONRBER_VALUEDB", CType(USTKTONRBER.VALUEDBColumn, ModelColumn), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_USTKTONRBER_VALUEDBColumn)

            ' The KSTSOLLBER columns occupy offsets 35 to 39. This is the first of the last three
            ' blocks, which read from tables whose keys begin with KST and BUNETTO.
            _KSTSOLLBER_VALUEColumn = New ModelColumn(Of String, String)("KSTSOLLBER_VALUE", CType(KSTSOLLBER.VALUEColumn, ModelColumn), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_KSTSOLLBER_VALUEColumn)

            _KSTSOLLBER_VALUEFICColumn = New ModelColumn(Of String, String)("KSTSOLLBER_VALUEFIC", CType(KSTSOLLBER.VALUEFICColumn, ModelColumn), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_KSTSOLLBER_VALUEFICColumn)

            _KSTSOLLBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("KSTSOLLBER_VALUEQMODE", CType(KSTSOLLBER.VALUEQMODEColumn, ModelColumn), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_KSTSOLLBER_VALUEQMODEColumn)

            _KSTSOLLBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("KSTSOLLBER_VALUEINFOCONDPARAM", CType(KSTSOLLBER.VALUEINFOCONDPARAMColumn, ModelColumn), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_KSTSOLLBER_VALUEINFOCONDPARAMColumn)

            _KSTSOLLBER_VALUEDBColumn = New ModelColumn(Of String, String)("KSTSOLLBER_VALUEDB", CType(KSTSOLLBER.VALUEDBColumn, ModelColumn), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_KSTSOLLBER_VALUEDBColumn)

            ' The KSTHABENBER columns occupy offsets 40 to 44 after the base columns.
            _KSTHABENBER_VALUEColumn = New ModelColumn(Of String, String)("KSTHABENBER_VALUE", CType(KSTHABENBER.VALUEColumn, ModelColumn), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_KSTHABENBER_VALUEColumn)

            _KSTHABENBER_VALUEFICColumn = New ModelColumn(Of String, String)("KSTHABENBER_VALUEFIC", CType(KSTHABENBER.VALUEFICColumn, ModelColumn), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_KSTHABENBER_VALUEFICColumn)

            _KSTHABENBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("KSTHABENBER_VALUEQMODE", CType(KSTHABENBER.VALUEQMODEColumn, ModelColumn), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_KSTHABENBER_VALUEQMODEColumn)

            _KSTHABENBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("KSTHABENBER_VALUEINFOCONDPARAM", CType(KSTHABENBER.VALUEINFOCONDPARAMColumn, ModelColumn), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_KSTHABENBER_VALUEINFOCONDPARAMColumn)

            _KSTHABENBER_VALUEDBColumn = New ModelColumn(Of String, String)("KSTHABENBER_VALUEDB", CType(KSTHABENBER.VALUEDBColumn, ModelColumn), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_KSTHABENBER_VALUEDBColumn)

            ' The last table, BUNETTOBER, supplies offsets 45 to 49. After this block, Columns
            ' holds the base columns plus exactly 50 more.
            _BUNETTOBER_VALUEColumn = New ModelColumn(Of String, String)("BUNETTOBER_VALUE", CType(BUNETTOBER.VALUEColumn, ModelColumn), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_BUNETTOBER_VALUEColumn)

            _BUNETTOBER_VALUEFICColumn = New ModelColumn(Of String, String)("BUNETTOBER_VALUEFIC", CType(BUNETTOBER.VALUEFICColumn, ModelColumn), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_BUNETTOBER_VALUEFICColumn)

            _BUNETTOBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("BUNETTOBER_VALUEQMODE", CType(BUNETTOBER.VALUEQMODEColumn, ModelColumn), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_BUNETTOBER_VALUEQMODEColumn)

            _BUNETTOBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BUNETTOBER_VALUEINFOCONDPARAM", CType(BUNETTOBER.VALUEINFOCONDPARAMColumn, ModelColumn), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_BUNETTOBER_VALUEINFOCONDPARAMColumn)

            _BUNETTOBER_VALUEDBColumn = New ModelColumn(Of String, String)("BUNETTOBER_VALUEDB", CType(BUNETTOBER.VALUEDBColumn, ModelColumn), Nothing, Nothing, New ModelColumnFilter() {})
            ' VALUEDB of BUNETTOBER is the last column added, so it is the final entry in Columns
            ' when the method returns.
            Columns.Add(_BUNETTOBER_VALUEDBColumn)

        End Sub

        ''' <summary>
        ''' The property returns the field that CreateColumns assigned, not a new column. Before
        ''' CreateColumns runs it yields whatever the field held at that time, and every read
        ''' afterwards returns the same instance that sits in Columns.
        ''' </summary>
        Public ReadOnly Property KTOSOLLBER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _KTOSOLLBER_VALUEColumn
            End Get
        End Property

        ''' <summary>
        ''' This property gives typed access to the VALUEFIC view column of the first table without
        ''' looking it up by name or position in Columns.
        ''' </summary>
        Public ReadOnly Property KTOSOLLBER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _KTOSOLLBER_VALUEFICColumn
            End Get
        End Property

        ''' <summary>
        ''' This property works the same way for VALUEQMODE. Each property is tied to one backing
        ''' field, so renaming a field means changing both the assignment in CreateColumns and the
        ''' matching Return here.
        ''' </summary>
        Public ReadOnly Property KTOSOLLBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _KTOSOLLBER_VALUEQMODEColumn
            End Get
        End Property

    End Class
End Namespace
